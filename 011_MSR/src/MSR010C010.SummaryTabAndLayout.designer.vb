Partial Class MSR010C010
    Inherits MSR000C020

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.cmb493MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb493MSR010C010.DropDownWidth = 235
        Me.cmb493MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb493MSR010C010.LinkControl = "lbl494MSR010C010"
        Me.cmb493MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.cmb493MSR010C010.MaxLength = 8
        Me.cmb493MSR010C010.Name = "cmb493MSR010C010"
        Me.cmb493MSR010C010.Size = New System.Drawing.Size(93, 23)
        Me.cmb493MSR010C010.StaffCombo = True
        Me.cmb493MSR010C010.TabIndex = 15
        Me.cmb493MSR010C010.ValueMember = "STAFF_CD"
        '
        'chk491MSR010C010
        '
        Me.chk491MSR010C010.Comment = "職員コード"
        Me.chk491MSR010C010.LinkControls = New String() {"cmb493MSR010C010", "btn492MSR010C010"}
        Me.chk491MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk491MSR010C010.Name = "chk491MSR010C010"
        Me.chk491MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk491MSR010C010.TabIndex = 13
        Me.chk491MSR010C010.Tag = "　"
        Me.chk491MSR010C010.UseVisualStyleBackColor = True
        '
        'chk487MSR010C010
        '
        Me.chk487MSR010C010.Comment = "保管場所コード"
        Me.chk487MSR010C010.LinkControls = New String() {"cmb488MSR010C010", "cmb490MSR010C010"}
        Me.chk487MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk487MSR010C010.Name = "chk487MSR010C010"
        Me.chk487MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk487MSR010C010.TabIndex = 9
        Me.chk487MSR010C010.Text = "保管場所"
        Me.chk487MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb490MSR010C010
        '
        Me.cmb490MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb490MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb490MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb490MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb490MSR010C010.DropDownWidth = 40
        Me.cmb490MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb490MSR010C010.Location = New System.Drawing.Point(391, 62)
        Me.cmb490MSR010C010.MaxLength = 3
        Me.cmb490MSR010C010.Name = "cmb490MSR010C010"
        Me.cmb490MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb490MSR010C010.TabIndex = 12
        Me.cmb490MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb488MSR010C010
        '
        Me.cmb488MSR010C010.ColWidths = New String() {"3", "20"}
        Me.cmb488MSR010C010.DisplayMember = "KEEPLCT_CD"
        Me.cmb488MSR010C010.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb488MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb488MSR010C010.DropDownWidth = 196
        Me.cmb488MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb488MSR010C010.LinkControl = "lbl489MSR010C010"
        Me.cmb488MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.cmb488MSR010C010.MaxLength = 3
        Me.cmb488MSR010C010.Name = "cmb488MSR010C010"
        Me.cmb488MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb488MSR010C010.TabIndex = 10
        Me.cmb488MSR010C010.ValueMember = "KEEPLCT_CD"
        '
        'lbl489MSR010C010
        '
        Me.lbl489MSR010C010.AutoEllipsis = True
        Me.lbl489MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl489MSR010C010.Location = New System.Drawing.Point(218, 63)
        Me.lbl489MSR010C010.Name = "lbl489MSR010C010"
        Me.lbl489MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl489MSR010C010.TabIndex = 11
        Me.lbl489MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk483MSR010C010
        '
        Me.chk483MSR010C010.Comment = "管理状況コード"
        Me.chk483MSR010C010.LinkControls = New String() {"cmb484MSR010C010", "cmb486MSR010C010"}
        Me.chk483MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk483MSR010C010.Name = "chk483MSR010C010"
        Me.chk483MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk483MSR010C010.TabIndex = 5
        Me.chk483MSR010C010.Text = "管理状況"
        Me.chk483MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb486MSR010C010
        '
        Me.cmb486MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb486MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb486MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb486MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb486MSR010C010.DropDownWidth = 40
        Me.cmb486MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb486MSR010C010.Location = New System.Drawing.Point(391, 35)
        Me.cmb486MSR010C010.MaxLength = 3
        Me.cmb486MSR010C010.Name = "cmb486MSR010C010"
        Me.cmb486MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb486MSR010C010.TabIndex = 8
        Me.cmb486MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb484MSR010C010
        '
        Me.cmb484MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb484MSR010C010.DisplayMember = "MNGSTATUS_CD"
        Me.cmb484MSR010C010.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb484MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb484MSR010C010.DropDownWidth = 188
        Me.cmb484MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb484MSR010C010.LinkControl = "lbl485MSR010C010"
        Me.cmb484MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.cmb484MSR010C010.MaxLength = 2
        Me.cmb484MSR010C010.Name = "cmb484MSR010C010"
        Me.cmb484MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb484MSR010C010.TabIndex = 6
        Me.cmb484MSR010C010.ValueMember = "MNGSTATUS_CD"
        '
        'lbl485MSR010C010
        '
        Me.lbl485MSR010C010.AutoEllipsis = True
        Me.lbl485MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl485MSR010C010.Location = New System.Drawing.Point(218, 36)
        Me.lbl485MSR010C010.Name = "lbl485MSR010C010"
        Me.lbl485MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl485MSR010C010.TabIndex = 7
        Me.lbl485MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte482MSR010C010
        '
        Me.dte482MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte482MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte482MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte482MSR010C010.Location = New System.Drawing.Point(298, 8)
        Me.dte482MSR010C010.Name = "dte482MSR010C010"
        Me.dte482MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte482MSR010C010.TabIndex = 4
        '
        'dte480MSR010C010
        '
        Me.dte480MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte480MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte480MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte480MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.dte480MSR010C010.Name = "dte480MSR010C010"
        Me.dte480MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte480MSR010C010.TabIndex = 2
        Me.dte480MSR010C010.ToDateLinkControl = "dte482MSR010C010"
        '
        'lbl481MSR010C010
        '
        Me.lbl481MSR010C010.Location = New System.Drawing.Point(272, 13)
        Me.lbl481MSR010C010.Name = "lbl481MSR010C010"
        Me.lbl481MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl481MSR010C010.TabIndex = 3
        Me.lbl481MSR010C010.Text = "～"
        '
        'chk479MSR010C010
        '
        Me.chk479MSR010C010.Comment = "受領日"
        Me.chk479MSR010C010.LinkControls = New String() {"dte480MSR010C010", "dte482MSR010C010"}
        Me.chk479MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk479MSR010C010.Name = "chk479MSR010C010"
        Me.chk479MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk479MSR010C010.TabIndex = 1
        Me.chk479MSR010C010.Text = "受領日"
        Me.chk479MSR010C010.UseVisualStyleBackColor = True
        '
        'MSR010C010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = "標準"
        Me.Name = "MSR010C010"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C010.ResumeLayout(False)
        Me.tpg001MSR010C010.PerformLayout()
        Me.tpg023MSR010C010.ResumeLayout(False)
        Me.tpg023MSR010C010.PerformLayout()
        Me.tpg085MSR010C010.ResumeLayout(False)
        Me.tpg085MSR010C010.PerformLayout()
        Me.tpg183MSR010C010.ResumeLayout(False)
        Me.tpg198MSR010C010.ResumeLayout(False)
        Me.tpg198MSR010C010.PerformLayout()
        Me.tpg252MSR010C010.ResumeLayout(False)
        Me.tpg252MSR010C010.PerformLayout()
        Me.tpg301MSR010C010.ResumeLayout(False)
        Me.tpg301MSR010C010.PerformLayout()
        Me.tpg321MSR010C010.ResumeLayout(False)
        Me.tpg321MSR010C010.PerformLayout()
        Me.tpg341MSR010C010.ResumeLayout(False)
        Me.tpg341MSR010C010.PerformLayout()
        Me.tpg391MSR010C010.ResumeLayout(False)
        Me.tpg391MSR010C010.PerformLayout()
        Me.tpg423MSR010C010.ResumeLayout(False)
        Me.tpg423MSR010C010.PerformLayout()
        Me.tpg478MSR010C010.ResumeLayout(False)
        Me.tpg478MSR010C010.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
