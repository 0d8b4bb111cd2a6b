Partial Class MSR010C040
    Inherits MSR.MSR000C030

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.chk285MSR010C040.LinkControls = New String() {"cmb286MSR010C040"}
        Me.chk285MSR010C040.Location = New System.Drawing.Point(20, 118)
        Me.chk285MSR010C040.Name = "chk285MSR010C040"
        Me.chk285MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk285MSR010C040.TabIndex = 22
        Me.chk285MSR010C040.Text = "出法"
        Me.chk285MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb286MSR010C040
        '
        Me.cmb286MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb286MSR010C040.DisplayMember = "OUT_METHOD_CD"
        Me.cmb286MSR010C040.DisplayMemberEx = "OUT_METHOD_NM"
        Me.cmb286MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb286MSR010C040.DropDownWidth = 188
        Me.cmb286MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb286MSR010C040.FormattingEnabled = True
        Me.cmb286MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb286MSR010C040.LinkControl = "lbl287MSR010C040"
        Me.cmb286MSR010C040.Location = New System.Drawing.Point(160, 116)
        Me.cmb286MSR010C040.MaxLength = 2
        Me.cmb286MSR010C040.Name = "cmb286MSR010C040"
        Me.cmb286MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb286MSR010C040.TabIndex = 23
        Me.cmb286MSR010C040.ValueMember = "OUT_METHOD_CD"
        '
        'lbl287MSR010C040
        '
        Me.lbl287MSR010C040.AutoEllipsis = True
        Me.lbl287MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl287MSR010C040.Location = New System.Drawing.Point(218, 117)
        Me.lbl287MSR010C040.Name = "lbl287MSR010C040"
        Me.lbl287MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl287MSR010C040.TabIndex = 24
        Me.lbl287MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl301MSR010C040
        '
        Me.lbl301MSR010C040.Location = New System.Drawing.Point(491, 174)
        Me.lbl301MSR010C040.Name = "lbl301MSR010C040"
        Me.lbl301MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl301MSR010C040.TabIndex = 38
        Me.lbl301MSR010C040.Text = "月"
        '
        'num300MSR010C040
        '
        Me.num300MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num300MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num300MSR010C040.Location = New System.Drawing.Point(434, 170)
        Me.num300MSR010C040.Maximum = "99"
        Me.num300MSR010C040.MaxLength = 2
        Me.num300MSR010C040.Minimum = "0"
        Me.num300MSR010C040.Name = "num300MSR010C040"
        Me.num300MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num300MSR010C040.TabIndex = 37
        Me.num300MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl299MSR010C040
        '
        Me.lbl299MSR010C040.Location = New System.Drawing.Point(408, 174)
        Me.lbl299MSR010C040.Name = "lbl299MSR010C040"
        Me.lbl299MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl299MSR010C040.TabIndex = 36
        Me.lbl299MSR010C040.Text = "歳"
        '
        'num298MSR010C040
        '
        Me.num298MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num298MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num298MSR010C040.Location = New System.Drawing.Point(351, 170)
        Me.num298MSR010C040.Maximum = "999"
        Me.num298MSR010C040.MaxLength = 3
        Me.num298MSR010C040.Minimum = "0"
        Me.num298MSR010C040.Name = "num298MSR010C040"
        Me.num298MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num298MSR010C040.TabIndex = 35
        Me.num298MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl297MSR010C040
        '
        Me.lbl297MSR010C040.Location = New System.Drawing.Point(325, 174)
        Me.lbl297MSR010C040.Name = "lbl297MSR010C040"
        Me.lbl297MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl297MSR010C040.TabIndex = 34
        Me.lbl297MSR010C040.Text = "～"
        '
        'lbl296MSR010C040
        '
        Me.lbl296MSR010C040.Location = New System.Drawing.Point(300, 174)
        Me.lbl296MSR010C040.Name = "lbl296MSR010C040"
        Me.lbl296MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl296MSR010C040.TabIndex = 33
        Me.lbl296MSR010C040.Text = "月"
        '
        'num295MSR010C040
        '
        Me.num295MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num295MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num295MSR010C040.Location = New System.Drawing.Point(243, 170)
        Me.num295MSR010C040.Maximum = "99"
        Me.num295MSR010C040.MaxLength = 2
        Me.num295MSR010C040.Minimum = "0"
        Me.num295MSR010C040.Name = "num295MSR010C040"
        Me.num295MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num295MSR010C040.TabIndex = 32
        Me.num295MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl294MSR010C040
        '
        Me.lbl294MSR010C040.Location = New System.Drawing.Point(217, 174)
        Me.lbl294MSR010C040.Name = "lbl294MSR010C040"
        Me.lbl294MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl294MSR010C040.TabIndex = 31
        Me.lbl294MSR010C040.Text = "歳"
        '
        'num293MSR010C040
        '
        Me.num293MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num293MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num293MSR010C040.Location = New System.Drawing.Point(160, 170)
        Me.num293MSR010C040.Maximum = "999"
        Me.num293MSR010C040.MaxLength = 3
        Me.num293MSR010C040.Minimum = "0"
        Me.num293MSR010C040.Name = "num293MSR010C040"
        Me.num293MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num293MSR010C040.TabIndex = 30
        Me.num293MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk292MSR010C040
        '
        Me.chk292MSR010C040.Comment = "退室時年齢"
        Me.chk292MSR010C040.LinkControls = New String() {"num293MSR010C040", "num295MSR010C040", "num298MSR010C040", "num300MSR010C040"}
        Me.chk292MSR010C040.Location = New System.Drawing.Point(20, 172)
        Me.chk292MSR010C040.Name = "chk292MSR010C040"
        Me.chk292MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk292MSR010C040.TabIndex = 29
        Me.chk292MSR010C040.Text = "退室時年齢"
        Me.chk292MSR010C040.UseVisualStyleBackColor = True
        '
        'dte291MSR010C040
        '
        Me.dte291MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte291MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte291MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte291MSR010C040.Location = New System.Drawing.Point(298, 143)
        Me.dte291MSR010C040.Name = "dte291MSR010C040"
        Me.dte291MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte291MSR010C040.TabIndex = 28
        '
        'dte289MSR010C040
        '
        Me.dte289MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte289MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte289MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte289MSR010C040.Location = New System.Drawing.Point(160, 143)
        Me.dte289MSR010C040.Name = "dte289MSR010C040"
        Me.dte289MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte289MSR010C040.TabIndex = 26
        Me.dte289MSR010C040.ToDateLinkControl = "dte291MSR010C040"
        '
        'lbl290MSR010C040
        '
        Me.lbl290MSR010C040.AutoSize = True
        Me.lbl290MSR010C040.Location = New System.Drawing.Point(272, 147)
        Me.lbl290MSR010C040.Name = "lbl290MSR010C040"
        Me.lbl290MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl290MSR010C040.TabIndex = 27
        Me.lbl290MSR010C040.Text = "～"
        '
        'chk288MSR010C040
        '
        Me.chk288MSR010C040.Comment = "退室日"
        Me.chk288MSR010C040.LinkControls = New String() {"dte289MSR010C040", "dte291MSR010C040"}
        Me.chk288MSR010C040.Location = New System.Drawing.Point(20, 145)
        Me.chk288MSR010C040.Name = "chk288MSR010C040"
        Me.chk288MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk288MSR010C040.TabIndex = 25
        Me.chk288MSR010C040.Text = "退室日"
        Me.chk288MSR010C040.UseVisualStyleBackColor = True
        '
        'num284MSR010C040
        '
        Me.num284MSR010C040.CommaFormat = True
        Me.num284MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num284MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num284MSR010C040.Location = New System.Drawing.Point(243, 89)
        Me.num284MSR010C040.Maximum = "999"
        Me.num284MSR010C040.MaxLength = 3
        Me.num284MSR010C040.Minimum = "0"
        Me.num284MSR010C040.Name = "num284MSR010C040"
        Me.num284MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num284MSR010C040.TabIndex = 21
        Me.num284MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl283MSR010C040
        '
        Me.lbl283MSR010C040.Location = New System.Drawing.Point(217, 93)
        Me.lbl283MSR010C040.Name = "lbl283MSR010C040"
        Me.lbl283MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl283MSR010C040.TabIndex = 20
        Me.lbl283MSR010C040.Text = "～"
        '
        'num282MSR010C040
        '
        Me.num282MSR010C040.CommaFormat = True
        Me.num282MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num282MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num282MSR010C040.Location = New System.Drawing.Point(160, 89)
        Me.num282MSR010C040.Maximum = "999"
        Me.num282MSR010C040.MaxLength = 3
        Me.num282MSR010C040.Minimum = "0"
        Me.num282MSR010C040.Name = "num282MSR010C040"
        Me.num282MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num282MSR010C040.TabIndex = 19
        Me.num282MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk281MSR010C040
        '
        Me.chk281MSR010C040.Comment = "入室時日齢"
        Me.chk281MSR010C040.LinkControls = New String() {"num282MSR010C040", "num284MSR010C040"}
        Me.chk281MSR010C040.Location = New System.Drawing.Point(20, 91)
        Me.chk281MSR010C040.Name = "chk281MSR010C040"
        Me.chk281MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk281MSR010C040.TabIndex = 18
        Me.chk281MSR010C040.Text = "入室時日齢"
        Me.chk281MSR010C040.UseVisualStyleBackColor = True
        '
        'chk264MSR010C040
        '
        Me.chk264MSR010C040.Comment = "入法コード"
        Me.chk264MSR010C040.LinkControls = New String() {"cmb265MSR010C040"}
        Me.chk264MSR010C040.Location = New System.Drawing.Point(20, 10)
        Me.chk264MSR010C040.Name = "chk264MSR010C040"
        Me.chk264MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk264MSR010C040.TabIndex = 1
        Me.chk264MSR010C040.Text = "入法"
        Me.chk264MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb265MSR010C040
        '
        Me.cmb265MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb265MSR010C040.DisplayMember = "IN_METHOD_CD"
        Me.cmb265MSR010C040.DisplayMemberEx = "IN_METHOD_NM"
        Me.cmb265MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb265MSR010C040.DropDownWidth = 188
        Me.cmb265MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb265MSR010C040.FormattingEnabled = True
        Me.cmb265MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb265MSR010C040.LinkControl = "lbl266MSR010C040"
        Me.cmb265MSR010C040.Location = New System.Drawing.Point(160, 8)
        Me.cmb265MSR010C040.MaxLength = 2
        Me.cmb265MSR010C040.Name = "cmb265MSR010C040"
        Me.cmb265MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb265MSR010C040.TabIndex = 2
        Me.cmb265MSR010C040.ValueMember = "IN_METHOD_CD"
        '
        'lbl266MSR010C040
        '
        Me.lbl266MSR010C040.AutoEllipsis = True
        Me.lbl266MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl266MSR010C040.Location = New System.Drawing.Point(218, 9)
        Me.lbl266MSR010C040.Name = "lbl266MSR010C040"
        Me.lbl266MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl266MSR010C040.TabIndex = 3
        Me.lbl266MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl280MSR010C040
        '
        Me.lbl280MSR010C040.Location = New System.Drawing.Point(491, 66)
        Me.lbl280MSR010C040.Name = "lbl280MSR010C040"
        Me.lbl280MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl280MSR010C040.TabIndex = 17
        Me.lbl280MSR010C040.Text = "月"
        '
        'num279MSR010C040
        '
        Me.num279MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num279MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num279MSR010C040.Location = New System.Drawing.Point(434, 62)
        Me.num279MSR010C040.Maximum = "99"
        Me.num279MSR010C040.MaxLength = 2
        Me.num279MSR010C040.Minimum = "0"
        Me.num279MSR010C040.Name = "num279MSR010C040"
        Me.num279MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num279MSR010C040.TabIndex = 16
        Me.num279MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl278MSR010C040
        '
        Me.lbl278MSR010C040.Location = New System.Drawing.Point(408, 66)
        Me.lbl278MSR010C040.Name = "lbl278MSR010C040"
        Me.lbl278MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl278MSR010C040.TabIndex = 15
        Me.lbl278MSR010C040.Text = "歳"
        '
        'num277MSR010C040
        '
        Me.num277MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num277MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num277MSR010C040.Location = New System.Drawing.Point(351, 62)
        Me.num277MSR010C040.Maximum = "999"
        Me.num277MSR010C040.MaxLength = 3
        Me.num277MSR010C040.Minimum = "0"
        Me.num277MSR010C040.Name = "num277MSR010C040"
        Me.num277MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num277MSR010C040.TabIndex = 14
        Me.num277MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl276MSR010C040
        '
        Me.lbl276MSR010C040.Location = New System.Drawing.Point(325, 66)
        Me.lbl276MSR010C040.Name = "lbl276MSR010C040"
        Me.lbl276MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl276MSR010C040.TabIndex = 13
        Me.lbl276MSR010C040.Text = "～"
        '
        'lbl275MSR010C040
        '
        Me.lbl275MSR010C040.Location = New System.Drawing.Point(300, 66)
        Me.lbl275MSR010C040.Name = "lbl275MSR010C040"
        Me.lbl275MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl275MSR010C040.TabIndex = 12
        Me.lbl275MSR010C040.Text = "月"
        '
        'num274MSR010C040
        '
        Me.num274MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num274MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num274MSR010C040.Location = New System.Drawing.Point(243, 62)
        Me.num274MSR010C040.Maximum = "99"
        Me.num274MSR010C040.MaxLength = 2
        Me.num274MSR010C040.Minimum = "0"
        Me.num274MSR010C040.Name = "num274MSR010C040"
        Me.num274MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num274MSR010C040.TabIndex = 11
        Me.num274MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl273MSR010C040
        '
        Me.lbl273MSR010C040.Location = New System.Drawing.Point(217, 66)
        Me.lbl273MSR010C040.Name = "lbl273MSR010C040"
        Me.lbl273MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl273MSR010C040.TabIndex = 10
        Me.lbl273MSR010C040.Text = "歳"
        '
        'num272MSR010C040
        '
        Me.num272MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num272MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num272MSR010C040.Location = New System.Drawing.Point(160, 62)
        Me.num272MSR010C040.Maximum = "999"
        Me.num272MSR010C040.MaxLength = 3
        Me.num272MSR010C040.Minimum = "0"
        Me.num272MSR010C040.Name = "num272MSR010C040"
        Me.num272MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num272MSR010C040.TabIndex = 9
        Me.num272MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk271MSR010C040
        '
        Me.chk271MSR010C040.Comment = "入室時年齢"
        Me.chk271MSR010C040.LinkControls = New String() {"num272MSR010C040", "num274MSR010C040", "num277MSR010C040", "num279MSR010C040"}
        Me.chk271MSR010C040.Location = New System.Drawing.Point(20, 64)
        Me.chk271MSR010C040.Name = "chk271MSR010C040"
        Me.chk271MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk271MSR010C040.TabIndex = 8
        Me.chk271MSR010C040.Text = "入室時年齢"
        Me.chk271MSR010C040.UseVisualStyleBackColor = True
        '
        'dte270MSR010C040
        '
        Me.dte270MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte270MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte270MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte270MSR010C040.Location = New System.Drawing.Point(298, 35)
        Me.dte270MSR010C040.Name = "dte270MSR010C040"
        Me.dte270MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte270MSR010C040.TabIndex = 7
        '
        'dte268MSR010C040
        '
        Me.dte268MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte268MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte268MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte268MSR010C040.Location = New System.Drawing.Point(160, 35)
        Me.dte268MSR010C040.Name = "dte268MSR010C040"
        Me.dte268MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte268MSR010C040.TabIndex = 5
        Me.dte268MSR010C040.ToDateLinkControl = "dte270MSR010C040"
        '
        'lbl269MSR010C040
        '
        Me.lbl269MSR010C040.AutoSize = True
        Me.lbl269MSR010C040.Location = New System.Drawing.Point(272, 39)
        Me.lbl269MSR010C040.Name = "lbl269MSR010C040"
        Me.lbl269MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl269MSR010C040.TabIndex = 6
        Me.lbl269MSR010C040.Text = "～"
        '
        'chk267MSR010C040
        '
        Me.chk267MSR010C040.Comment = "入室日"
        Me.chk267MSR010C040.LinkControls = New String() {"dte268MSR010C040", "dte270MSR010C040"}
        Me.chk267MSR010C040.Location = New System.Drawing.Point(20, 37)
        Me.chk267MSR010C040.Name = "chk267MSR010C040"
        Me.chk267MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk267MSR010C040.TabIndex = 4
        Me.chk267MSR010C040.Text = "入室日"
        Me.chk267MSR010C040.UseVisualStyleBackColor = True
        '
        'tpg317MSR010C040
        '
        Me.tpg317MSR010C040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg317MSR010C040.Controls.Add(Me.dte352MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.dte350MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.lbl351MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.chk349MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.lik348MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.txt347MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.chk346MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.chk343MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.cmb344MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.lbl345MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.chk340MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.cmb341MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.lbl342MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.chk337MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.cmb338MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.lbl339MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.dte336MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.dte334MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.lbl335MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.chk333MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.btn330MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.lbl332MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.cmb331MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.chk329MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.dte328MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.dte326MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.lbl327MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.chk325MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.dte324MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.dte322MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.lbl323MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.chk321MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.chk318MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.cmb319MSR010C040)
        Me.tpg317MSR010C040.Controls.Add(Me.lbl320MSR010C040)
        Me.tpg317MSR010C040.Location = New System.Drawing.Point(4, 25)
        Me.tpg317MSR010C040.Name = "tpg317MSR010C040"
        Me.tpg317MSR010C040.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg317MSR010C040.Size = New System.Drawing.Size(1132, 411)
        Me.tpg317MSR010C040.TabIndex = 8
        Me.tpg317MSR010C040.Text = "ｸﾘﾆｶﾙﾊﾟｽ"
        '
        'dte352MSR010C040
        '
        Me.dte352MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte352MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte352MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte352MSR010C040.Location = New System.Drawing.Point(844, 278)
        Me.dte352MSR010C040.Name = "dte352MSR010C040"
        Me.dte352MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte352MSR010C040.TabIndex = 35
        '
        'dte350MSR010C040
        '
        Me.dte350MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte350MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte350MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte350MSR010C040.Location = New System.Drawing.Point(706, 278)
        Me.dte350MSR010C040.Name = "dte350MSR010C040"
        Me.dte350MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte350MSR010C040.TabIndex = 33
        Me.dte350MSR010C040.ToDateLinkControl = "dte352MSR010C040"
        '
        'lbl351MSR010C040
        '
        Me.lbl351MSR010C040.Location = New System.Drawing.Point(818, 283)
        Me.lbl351MSR010C040.Name = "lbl351MSR010C040"
        Me.lbl351MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl351MSR010C040.TabIndex = 34
        Me.lbl351MSR010C040.Text = "～"
        '
        'chk349MSR010C040
        '
        Me.chk349MSR010C040.Comment = "最終更新日"
        Me.chk349MSR010C040.LinkControls = New String() {"dte350MSR010C040", "dte352MSR010C040"}
        Me.chk349MSR010C040.Location = New System.Drawing.Point(566, 280)
        Me.chk349MSR010C040.Name = "chk349MSR010C040"
        Me.chk349MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk349MSR010C040.TabIndex = 32
        Me.chk349MSR010C040.Text = "最終更新日"
        Me.chk349MSR010C040.UseVisualStyleBackColor = True
        '
        'lik348MSR010C040
        '
        Me.lik348MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik348MSR010C040.LinkNextFocusControl = "txt347MSR010C040"
        Me.lik348MSR010C040.Location = New System.Drawing.Point(160, 247)
        Me.lik348MSR010C040.Margin = New System.Windows.Forms.Padding(4)
        Me.lik348MSR010C040.Name = "lik348MSR010C040"
        Me.lik348MSR010C040.Size = New System.Drawing.Size(195, 22)
        Me.lik348MSR010C040.TabIndex = 31
        '
        'txt347MSR010C040
        '
        Me.txt347MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt347MSR010C040.Location = New System.Drawing.Point(160, 224)
        Me.txt347MSR010C040.MaxLength = 200
        Me.txt347MSR010C040.Name = "txt347MSR010C040"
        Me.txt347MSR010C040.Size = New System.Drawing.Size(230, 22)
        Me.txt347MSR010C040.TabIndex = 30
        '
        'chk346MSR010C040
        '
        Me.chk346MSR010C040.Comment = "コメント"
        Me.chk346MSR010C040.LinkControls = New String() {"txt347MSR010C040", "lik348MSR010C040"}
        Me.chk346MSR010C040.Location = New System.Drawing.Point(20, 226)
        Me.chk346MSR010C040.Name = "chk346MSR010C040"
        Me.chk346MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk346MSR010C040.TabIndex = 29
        Me.chk346MSR010C040.Text = "コメント"
        Me.chk346MSR010C040.UseVisualStyleBackColor = True
        '
        'chk343MSR010C040
        '
        Me.chk343MSR010C040.Comment = "理由コード"
        Me.chk343MSR010C040.LinkControls = New String() {"cmb344MSR010C040"}
        Me.chk343MSR010C040.Location = New System.Drawing.Point(20, 199)
        Me.chk343MSR010C040.Name = "chk343MSR010C040"
        Me.chk343MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk343MSR010C040.TabIndex = 26
        Me.chk343MSR010C040.Text = "バリアンス理由"
        Me.chk343MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb344MSR010C040
        '
        Me.cmb344MSR010C040.ColWidths = New String() {"5", "30"}
        Me.cmb344MSR010C040.DisplayMember = "REASON_CD"
        Me.cmb344MSR010C040.DisplayMemberEx = "REASON_NM"
        Me.cmb344MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb344MSR010C040.DropDownWidth = 289
        Me.cmb344MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb344MSR010C040.FormattingEnabled = True
        Me.cmb344MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb344MSR010C040.LinkControl = "lbl345MSR010C040"
        Me.cmb344MSR010C040.Location = New System.Drawing.Point(160, 197)
        Me.cmb344MSR010C040.MaxLength = 5
        Me.cmb344MSR010C040.Name = "cmb344MSR010C040"
        Me.cmb344MSR010C040.Size = New System.Drawing.Size(66, 23)
        Me.cmb344MSR010C040.TabIndex = 27
        Me.cmb344MSR010C040.ValueMember = "REASON_CD"
        '
        'lbl345MSR010C040
        '
        Me.lbl345MSR010C040.AutoEllipsis = True
        Me.lbl345MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl345MSR010C040.Location = New System.Drawing.Point(229, 198)
        Me.lbl345MSR010C040.Name = "lbl345MSR010C040"
        Me.lbl345MSR010C040.Size = New System.Drawing.Size(250, 20)
        Me.lbl345MSR010C040.TabIndex = 28
        Me.lbl345MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk340MSR010C040
        '
        Me.chk340MSR010C040.Comment = "バリアンス種類コード"
        Me.chk340MSR010C040.LinkControls = New String() {"cmb341MSR010C040"}
        Me.chk340MSR010C040.Location = New System.Drawing.Point(20, 172)
        Me.chk340MSR010C040.Name = "chk340MSR010C040"
        Me.chk340MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk340MSR010C040.TabIndex = 23
        Me.chk340MSR010C040.Text = "バリアンス種類"
        Me.chk340MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb341MSR010C040
        '
        Me.cmb341MSR010C040.ColWidths = New String() {"2", "10"}
        Me.cmb341MSR010C040.DisplayMember = "VARIANCE_TYPE_CD"
        Me.cmb341MSR010C040.DisplayMemberEx = "VARIANCE_TYPE_NM"
        Me.cmb341MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb341MSR010C040.DropDownWidth = 111
        Me.cmb341MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb341MSR010C040.FormattingEnabled = True
        Me.cmb341MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb341MSR010C040.LinkControl = "lbl342MSR010C040"
        Me.cmb341MSR010C040.Location = New System.Drawing.Point(160, 170)
        Me.cmb341MSR010C040.MaxLength = 2
        Me.cmb341MSR010C040.Name = "cmb341MSR010C040"
        Me.cmb341MSR010C040.Size = New System.Drawing.Size(66, 23)
        Me.cmb341MSR010C040.TabIndex = 24
        Me.cmb341MSR010C040.ValueMember = "VARIANCE_TYPE_CD"
        '
        'lbl342MSR010C040
        '
        Me.lbl342MSR010C040.AutoEllipsis = True
        Me.lbl342MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl342MSR010C040.Location = New System.Drawing.Point(229, 171)
        Me.lbl342MSR010C040.Name = "lbl342MSR010C040"
        Me.lbl342MSR010C040.Size = New System.Drawing.Size(90, 20)
        Me.lbl342MSR010C040.TabIndex = 25
        Me.lbl342MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk337MSR010C040
        '
        Me.chk337MSR010C040.Comment = "バリアンス有無コード"
        Me.chk337MSR010C040.LinkControls = New String() {"cmb338MSR010C040"}
        Me.chk337MSR010C040.Location = New System.Drawing.Point(20, 145)
        Me.chk337MSR010C040.Name = "chk337MSR010C040"
        Me.chk337MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk337MSR010C040.TabIndex = 20
        Me.chk337MSR010C040.Text = "バリアンス有無"
        Me.chk337MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb338MSR010C040
        '
        Me.cmb338MSR010C040.ColWidths = New String() {"2", "10"}
        Me.cmb338MSR010C040.DisplayMember = "VARIANCE_CHK_CD"
        Me.cmb338MSR010C040.DisplayMemberEx = "VARIANCE_CHK_NM"
        Me.cmb338MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb338MSR010C040.DropDownWidth = 111
        Me.cmb338MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb338MSR010C040.FormattingEnabled = True
        Me.cmb338MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb338MSR010C040.LinkControl = "lbl339MSR010C040"
        Me.cmb338MSR010C040.Location = New System.Drawing.Point(160, 143)
        Me.cmb338MSR010C040.MaxLength = 2
        Me.cmb338MSR010C040.Name = "cmb338MSR010C040"
        Me.cmb338MSR010C040.Size = New System.Drawing.Size(66, 23)
        Me.cmb338MSR010C040.TabIndex = 21
        Me.cmb338MSR010C040.ValueMember = "VARIANCE_CHK_CD"
        '
        'lbl339MSR010C040
        '
        Me.lbl339MSR010C040.AutoEllipsis = True
        Me.lbl339MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl339MSR010C040.Location = New System.Drawing.Point(229, 144)
        Me.lbl339MSR010C040.Name = "lbl339MSR010C040"
        Me.lbl339MSR010C040.Size = New System.Drawing.Size(90, 20)
        Me.lbl339MSR010C040.TabIndex = 22
        Me.lbl339MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte336MSR010C040
        '
        Me.dte336MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte336MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte336MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte336MSR010C040.Location = New System.Drawing.Point(298, 116)
        Me.dte336MSR010C040.Name = "dte336MSR010C040"
        Me.dte336MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte336MSR010C040.TabIndex = 19
        '
        'dte334MSR010C040
        '
        Me.dte334MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte334MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte334MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte334MSR010C040.Location = New System.Drawing.Point(160, 116)
        Me.dte334MSR010C040.Name = "dte334MSR010C040"
        Me.dte334MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte334MSR010C040.TabIndex = 17
        Me.dte334MSR010C040.ToDateLinkControl = "dte336MSR010C040"
        '
        'lbl335MSR010C040
        '
        Me.lbl335MSR010C040.Location = New System.Drawing.Point(272, 120)
        Me.lbl335MSR010C040.Name = "lbl335MSR010C040"
        Me.lbl335MSR010C040.Size = New System.Drawing.Size(23, 15)
    End Sub

End Class
