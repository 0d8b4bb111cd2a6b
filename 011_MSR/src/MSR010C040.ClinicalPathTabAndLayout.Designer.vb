Partial Class MSR010C040
    Inherits MSR000C030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        '
        'lbl335MSR010C040
        '
        Me.lbl335MSR010C040.TabIndex = 18
        Me.lbl335MSR010C040.Text = "～"
        '
        'chk333MSR010C040
        '
        Me.chk333MSR010C040.Comment = "バリアンス日"
        Me.chk333MSR010C040.LinkControls = New String() {"dte334MSR010C040", "dte336MSR010C040"}
        Me.chk333MSR010C040.Location = New System.Drawing.Point(20, 118)
        Me.chk333MSR010C040.Name = "chk333MSR010C040"
        Me.chk333MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk333MSR010C040.TabIndex = 16
        Me.chk333MSR010C040.Text = "バリアンス日"
        Me.chk333MSR010C040.UseVisualStyleBackColor = True
        '
        'btn330MSR010C040
        '
        Me.btn330MSR010C040.Location = New System.Drawing.Point(37, 89)
        Me.btn330MSR010C040.Name = "btn330MSR010C040"
        Me.btn330MSR010C040.Size = New System.Drawing.Size(84, 23)
        Me.btn330MSR010C040.TabIndex = 13
        Me.btn330MSR010C040.TabStop = False
        Me.btn330MSR010C040.Text = "指示医"
        Me.btn330MSR010C040.UseVisualStyleBackColor = True
        '
        'lbl332MSR010C040
        '
        Me.lbl332MSR010C040.AutoEllipsis = True
        Me.lbl332MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl332MSR010C040.Location = New System.Drawing.Point(256, 90)
        Me.lbl332MSR010C040.Name = "lbl332MSR010C040"
        Me.lbl332MSR010C040.Size = New System.Drawing.Size(135, 20)
        Me.lbl332MSR010C040.TabIndex = 15
        Me.lbl332MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb331MSR010C040
        '
        Me.cmb331MSR010C040.ColWidths = New String() {"8", "20"}
        Me.cmb331MSR010C040.DisplayMember = "STAFF_CD"
        Me.cmb331MSR010C040.DisplayMemberEx = "STAFF_NM"
        Me.cmb331MSR010C040.DoctorFlg = True
        Me.cmb331MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb331MSR010C040.DropDownWidth = 235
        Me.cmb331MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb331MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb331MSR010C040.LinkControl = "lbl332MSR010C040"
        Me.cmb331MSR010C040.Location = New System.Drawing.Point(160, 89)
        Me.cmb331MSR010C040.MaxLength = 8
        Me.cmb331MSR010C040.Name = "cmb331MSR010C040"
        Me.cmb331MSR010C040.Size = New System.Drawing.Size(93, 23)
        Me.cmb331MSR010C040.StaffCombo = True
        Me.cmb331MSR010C040.TabIndex = 14
        Me.cmb331MSR010C040.ValueMember = "STAFF_CD"
        '
        'chk329MSR010C040
        '
        Me.chk329MSR010C040.Comment = "職員コード"
        Me.chk329MSR010C040.LinkControls = New String() {"cmb331MSR010C040", "btn330MSR010C040"}
        Me.chk329MSR010C040.Location = New System.Drawing.Point(20, 91)
        Me.chk329MSR010C040.Name = "chk329MSR010C040"
        Me.chk329MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk329MSR010C040.TabIndex = 12
        Me.chk329MSR010C040.Tag = "　"
        Me.chk329MSR010C040.UseVisualStyleBackColor = True
        '
        'dte328MSR010C040
        '
        Me.dte328MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte328MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte328MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte328MSR010C040.Location = New System.Drawing.Point(298, 62)
        Me.dte328MSR010C040.Name = "dte328MSR010C040"
        Me.dte328MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte328MSR010C040.TabIndex = 11
        '
        'dte326MSR010C040
        '
        Me.dte326MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte326MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte326MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte326MSR010C040.Location = New System.Drawing.Point(160, 62)
        Me.dte326MSR010C040.Name = "dte326MSR010C040"
        Me.dte326MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte326MSR010C040.TabIndex = 9
        Me.dte326MSR010C040.ToDateLinkControl = "dte328MSR010C040"
        '
        'lbl327MSR010C040
        '
        Me.lbl327MSR010C040.Location = New System.Drawing.Point(272, 66)
        Me.lbl327MSR010C040.Name = "lbl327MSR010C040"
        Me.lbl327MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl327MSR010C040.TabIndex = 10
        Me.lbl327MSR010C040.Text = "～"
        '
        'chk325MSR010C040
        '
        Me.chk325MSR010C040.Comment = "適用終了日"
        Me.chk325MSR010C040.LinkControls = New String() {"dte326MSR010C040", "dte328MSR010C040"}
        Me.chk325MSR010C040.Location = New System.Drawing.Point(20, 64)
        Me.chk325MSR010C040.Name = "chk325MSR010C040"
        Me.chk325MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk325MSR010C040.TabIndex = 8
        Me.chk325MSR010C040.Text = "適用終了日"
        Me.chk325MSR010C040.UseVisualStyleBackColor = True
        '
        'dte324MSR010C040
        '
        Me.dte324MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte324MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte324MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte324MSR010C040.Location = New System.Drawing.Point(298, 35)
        Me.dte324MSR010C040.Name = "dte324MSR010C040"
        Me.dte324MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte324MSR010C040.TabIndex = 7
        '
        'dte322MSR010C040
        '
        Me.dte322MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte322MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte322MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte322MSR010C040.Location = New System.Drawing.Point(160, 35)
        Me.dte322MSR010C040.Name = "dte322MSR010C040"
        Me.dte322MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte322MSR010C040.TabIndex = 5
        Me.dte322MSR010C040.ToDateLinkControl = "dte324MSR010C040"
        '
        'lbl323MSR010C040
        '
        Me.lbl323MSR010C040.Location = New System.Drawing.Point(272, 39)
        Me.lbl323MSR010C040.Name = "lbl323MSR010C040"
        Me.lbl323MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl323MSR010C040.TabIndex = 6
        Me.lbl323MSR010C040.Text = "～"
        '
        'chk321MSR010C040
        '
        Me.chk321MSR010C040.Comment = "適用開始日"
        Me.chk321MSR010C040.LinkControls = New String() {"dte322MSR010C040", "dte324MSR010C040"}
        Me.chk321MSR010C040.Location = New System.Drawing.Point(20, 37)
        Me.chk321MSR010C040.Name = "chk321MSR010C040"
        Me.chk321MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk321MSR010C040.TabIndex = 4
        Me.chk321MSR010C040.Text = "適用開始日"
        Me.chk321MSR010C040.UseVisualStyleBackColor = True
        '
        'chk318MSR010C040
        '
        Me.chk318MSR010C040.Comment = "パスコード"
        Me.chk318MSR010C040.LinkControls = New String() {"cmb319MSR010C040"}
        Me.chk318MSR010C040.Location = New System.Drawing.Point(20, 10)
        Me.chk318MSR010C040.Name = "chk318MSR010C040"
        Me.chk318MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk318MSR010C040.TabIndex = 1
        Me.chk318MSR010C040.Text = "クリニカルパス"
        Me.chk318MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb319MSR010C040
        '
        Me.cmb319MSR010C040.ColWidths = New String() {"10", "100"}
        Me.cmb319MSR010C040.DisplayMember = "PATH_CD"
        Me.cmb319MSR010C040.DisplayMemberEx = "PATH_NM"
        Me.cmb319MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb319MSR010C040.DropDownWidth = 869
        Me.cmb319MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb319MSR010C040.FormattingEnabled = True
        Me.cmb319MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb319MSR010C040.LinkControl = "lbl320MSR010C040"
        Me.cmb319MSR010C040.Location = New System.Drawing.Point(160, 8)
        Me.cmb319MSR010C040.MaxLength = 10
        Me.cmb319MSR010C040.Name = "cmb319MSR010C040"
        Me.cmb319MSR010C040.Size = New System.Drawing.Size(110, 23)
        Me.cmb319MSR010C040.TabIndex = 2
        Me.cmb319MSR010C040.ValueMember = "PATH_CD"
        '
        'lbl320MSR010C040
        '
        Me.lbl320MSR010C040.AutoEllipsis = True
        Me.lbl320MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl320MSR010C040.Location = New System.Drawing.Point(273, 9)
        Me.lbl320MSR010C040.Name = "lbl320MSR010C040"
        Me.lbl320MSR010C040.Size = New System.Drawing.Size(810, 20)
        Me.lbl320MSR010C040.TabIndex = 3
        Me.lbl320MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSR010C040
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = "詳細３"
        Me.Name = "MSR010C040"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C040.ResumeLayout(False)
        Me.tpg001MSR010C040.PerformLayout()
        Me.tpg063MSR010C040.ResumeLayout(False)
        Me.tpg063MSR010C040.PerformLayout()
        Me.tpg125MSR010C040.ResumeLayout(False)
        Me.tpg125MSR010C040.PerformLayout()
        Me.tpg193MSR010C040.ResumeLayout(False)
        Me.tpg193MSR010C040.PerformLayout()
        Me.tpg263MSR010C040.ResumeLayout(False)
        Me.tpg263MSR010C040.PerformLayout()
        Me.tpg317MSR010C040.ResumeLayout(False)
        Me.tpg317MSR010C040.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
