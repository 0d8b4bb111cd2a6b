Partial Public Class MSR010C090
    Inherits MSR000C030

    '''<summary>
    ''' デザイナ サポートに必要なメソッドです。
    ''' コード エディタでこのメソッドの内容を変更しないでください。
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        CType(Me.cmb177MSR010C090, System.Windows.Forms.ListControl).ValueMember = "KEEPLCT_CD"
        '
        'lbl178MSR010C090
        '
        Me.lbl178MSR010C090.AutoEllipsis = True
        Me.lbl178MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl178MSR010C090.Location = New System.Drawing.Point(218, 90)
        Me.lbl178MSR010C090.Name = "lbl178MSR010C090"
        Me.lbl178MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl178MSR010C090.TabIndex = 15
        Me.lbl178MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb179MSR010C090
        '
        Me.cmb179MSR010C090.ColWidths = New String() {"0", "4"}
        CType(Me.cmb179MSR010C090, System.Windows.Forms.ListControl).DisplayMember = "NOT_NM"
        Me.cmb179MSR010C090.DisplayMemberEx = "NOT_NM"
        Me.cmb179MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb179MSR010C090.DropDownWidth = 40
        Me.cmb179MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb179MSR010C090.FormattingEnabled = True
        Me.cmb179MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb179MSR010C090.Location = New System.Drawing.Point(391, 89)
        Me.cmb179MSR010C090.MaxLength = 3
        Me.cmb179MSR010C090.Name = "cmb179MSR010C090"
        Me.cmb179MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb179MSR010C090.TabIndex = 16
        CType(Me.cmb179MSR010C090, System.Windows.Forms.ListControl).ValueMember = "NOT_CD"
        '
        'chk176MSR010C090
        '
        Me.chk176MSR010C090.Comment = ""
        Me.chk176MSR010C090.LinkControls = New String() {"cmb177MSR010C090", "cmb179MSR010C090"}
        Me.chk176MSR010C090.Location = New System.Drawing.Point(20, 91)
        Me.chk176MSR010C090.Name = "chk176MSR010C090"
        Me.chk176MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk176MSR010C090.TabIndex = 13
        Me.chk176MSR010C090.Text = "保管場所"
        Me.chk176MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb173MSR010C090
        '
        Me.cmb173MSR010C090.ColWidths = New String() {"2", "20"}
        CType(Me.cmb173MSR010C090, System.Windows.Forms.ListControl).DisplayMember = "MNGSTATUS_CD"
        Me.cmb173MSR010C090.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb173MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb173MSR010C090.DropDownWidth = 188
        Me.cmb173MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb173MSR010C090.FormattingEnabled = True
        Me.cmb173MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb173MSR010C090.LinkControl = "lbl174MSR010C090"
        Me.cmb173MSR010C090.Location = New System.Drawing.Point(160, 62)
        Me.cmb173MSR010C090.MaxLength = 2
        Me.cmb173MSR010C090.Name = "cmb173MSR010C090"
        Me.cmb173MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb173MSR010C090.TabIndex = 10
        CType(Me.cmb173MSR010C090, System.Windows.Forms.ListControl).ValueMember = "MNGSTATUS_CD"
        '
        'lbl174MSR010C090
        '
        Me.lbl174MSR010C090.AutoEllipsis = True
        Me.lbl174MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl174MSR010C090.Location = New System.Drawing.Point(218, 63)
        Me.lbl174MSR010C090.Name = "lbl174MSR010C090"
        Me.lbl174MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl174MSR010C090.TabIndex = 11
        Me.lbl174MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb175MSR010C090
        '
        Me.cmb175MSR010C090.ColWidths = New String() {"0", "4"}
        CType(Me.cmb175MSR010C090, System.Windows.Forms.ListControl).DisplayMember = "NOT_NM"
        Me.cmb175MSR010C090.DisplayMemberEx = "NOT_NM"
        Me.cmb175MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb175MSR010C090.DropDownWidth = 40
        Me.cmb175MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb175MSR010C090.FormattingEnabled = True
        Me.cmb175MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb175MSR010C090.Location = New System.Drawing.Point(391, 62)
        Me.cmb175MSR010C090.MaxLength = 3
        Me.cmb175MSR010C090.Name = "cmb175MSR010C090"
        Me.cmb175MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb175MSR010C090.TabIndex = 12
        CType(Me.cmb175MSR010C090, System.Windows.Forms.ListControl).ValueMember = "NOT_CD"
        '
        'chk172MSR010C090
        '
        Me.chk172MSR010C090.Comment = ""
        Me.chk172MSR010C090.LinkControls = New String() {"cmb173MSR010C090", "cmb175MSR010C090"}
        Me.chk172MSR010C090.Location = New System.Drawing.Point(20, 64)
        Me.chk172MSR010C090.Name = "chk172MSR010C090"
        Me.chk172MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk172MSR010C090.TabIndex = 9
        Me.chk172MSR010C090.Text = "管理状況"
        Me.chk172MSR010C090.UseVisualStyleBackColor = True
        '
        'num171MSR010C090
        '
        Me.num171MSR010C090.CommaFormat = True
        Me.num171MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num171MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num171MSR010C090.Location = New System.Drawing.Point(243, 35)
        Me.num171MSR010C090.Maximum = "999"
        Me.num171MSR010C090.MaxLength = 3
        Me.num171MSR010C090.Minimum = "0"
        Me.num171MSR010C090.Name = "num171MSR010C090"
        Me.num171MSR010C090.Size = New System.Drawing.Size(55, 22)
        Me.num171MSR010C090.TabIndex = 8
        Me.num171MSR010C090.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl170MSR010C090
        '
        Me.lbl170MSR010C090.Location = New System.Drawing.Point(217, 39)
        Me.lbl170MSR010C090.Name = "lbl170MSR010C090"
        Me.lbl170MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl170MSR010C090.TabIndex = 7
        Me.lbl170MSR010C090.Text = "～"
        '
        'num169MSR010C090
        '
        Me.num169MSR010C090.CommaFormat = True
        Me.num169MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num169MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num169MSR010C090.Location = New System.Drawing.Point(160, 35)
        Me.num169MSR010C090.Maximum = "999"
        Me.num169MSR010C090.MaxLength = 3
        Me.num169MSR010C090.Minimum = "0"
        Me.num169MSR010C090.Name = "num169MSR010C090"
        Me.num169MSR010C090.Size = New System.Drawing.Size(55, 22)
        Me.num169MSR010C090.TabIndex = 6
        Me.num169MSR010C090.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk168MSR010C090
        '
        Me.chk168MSR010C090.Comment = ""
        Me.chk168MSR010C090.LinkControls = New String() {"num169MSR010C090", "num171MSR010C090"}
        Me.chk168MSR010C090.Location = New System.Drawing.Point(20, 37)
        Me.chk168MSR010C090.Name = "chk168MSR010C090"
        Me.chk168MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk168MSR010C090.TabIndex = 5
        Me.chk168MSR010C090.Text = "数"
        Me.chk168MSR010C090.UseVisualStyleBackColor = True
        '
        'dte167MSR010C090
        '
        Me.dte167MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte167MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte167MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte167MSR010C090.Location = New System.Drawing.Point(298, 8)
        Me.dte167MSR010C090.Name = "dte167MSR010C090"
        Me.dte167MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte167MSR010C090.TabIndex = 4
        '
        'dte165MSR010C090
        '
        Me.dte165MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte165MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte165MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte165MSR010C090.Location = New System.Drawing.Point(160, 8)
        Me.dte165MSR010C090.Name = "dte165MSR010C090"
        Me.dte165MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte165MSR010C090.TabIndex = 2
        Me.dte165MSR010C090.ToDateLinkControl = "dte167MSR010C090"
        '
        'lbl166MSR010C090
        '
        Me.lbl166MSR010C090.Location = New System.Drawing.Point(272, 13)
        Me.lbl166MSR010C090.Name = "lbl166MSR010C090"
        Me.lbl166MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl166MSR010C090.TabIndex = 3
        Me.lbl166MSR010C090.Text = "～"
        '
        'chk164MSR010C090
        '
        Me.chk164MSR010C090.Comment = ""
        Me.chk164MSR010C090.LinkControls = New String() {"dte165MSR010C090", "dte167MSR010C090"}
        Me.chk164MSR010C090.Location = New System.Drawing.Point(20, 10)
        Me.chk164MSR010C090.Name = "chk164MSR010C090"
        Me.chk164MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk164MSR010C090.TabIndex = 1
        Me.chk164MSR010C090.Text = "受領日"
        Me.chk164MSR010C090.UseVisualStyleBackColor = True
        '
        'MSR010C090
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = "管理２"
        Me.Name = "MSR010C090"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C090.ResumeLayout(False)
        Me.tpg001MSR010C090.PerformLayout()
        Me.tpg082MSR010C090.ResumeLayout(False)
        Me.tpg082MSR010C090.PerformLayout()
        Me.tpg163MSR010C090.ResumeLayout(False)
        Me.tpg163MSR010C090.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
