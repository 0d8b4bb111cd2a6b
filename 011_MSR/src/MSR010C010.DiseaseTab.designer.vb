Partial Class MSR010C010
    Inherits MSR.MSR000C020

    '''<summary>
    '''InitializeComponent コール メソッドです。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        '
        'chk243MSR010C010
        '
        Me.chk243MSR010C010.LinkControls = New String() {"cmb244MSR010C010"}
        Me.chk243MSR010C010.Location = New System.Drawing.Point(566, 226)
        Me.chk243MSR010C010.Name = "chk243MSR010C010"
        Me.chk243MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk243MSR010C010.TabIndex = 45
        Me.chk243MSR010C010.Text = "直接死因病名"
        Me.chk243MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb242MSR010C010
        '
        Me.cmb242MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb242MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb242MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb242MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb242MSR010C010.DropDownWidth = 55
        Me.cmb242MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb242MSR010C010.Location = New System.Drawing.Point(706, 197)
        Me.cmb242MSR010C010.MaxLength = 3
        Me.cmb242MSR010C010.Name = "cmb242MSR010C010"
        Me.cmb242MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb242MSR010C010.TabIndex = 44
        Me.cmb242MSR010C010.ValueMember = "CHK_CD"
        '
        'chk241MSR010C010
        '
        Me.chk241MSR010C010.Comment = "原死因外因"
        Me.chk241MSR010C010.LinkControls = New String() {"cmb242MSR010C010"}
        Me.chk241MSR010C010.Location = New System.Drawing.Point(566, 199)
        Me.chk241MSR010C010.Name = "chk241MSR010C010"
        Me.chk241MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk241MSR010C010.TabIndex = 43
        Me.chk241MSR010C010.Text = "原死因外因"
        Me.chk241MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb240MSR010C010
        '
        Me.cmb240MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb240MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb240MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb240MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb240MSR010C010.DropDownWidth = 55
        Me.cmb240MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb240MSR010C010.Location = New System.Drawing.Point(706, 170)
        Me.cmb240MSR010C010.MaxLength = 3
        Me.cmb240MSR010C010.Name = "cmb240MSR010C010"
        Me.cmb240MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb240MSR010C010.TabIndex = 42
        Me.cmb240MSR010C010.ValueMember = "CHK_CD"
        '
        'chk239MSR010C010
        '
        Me.chk239MSR010C010.Comment = "原死因病名"
        Me.chk239MSR010C010.LinkControls = New String() {"cmb240MSR010C010"}
        Me.chk239MSR010C010.Location = New System.Drawing.Point(566, 172)
        Me.chk239MSR010C010.Name = "chk239MSR010C010"
        Me.chk239MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk239MSR010C010.TabIndex = 41
        Me.chk239MSR010C010.Text = "原死因病名"
        Me.chk239MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb238MSR010C010
        '
        Me.cmb238MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb238MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb238MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb238MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb238MSR010C010.DropDownWidth = 55
        Me.cmb238MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb238MSR010C010.Location = New System.Drawing.Point(706, 143)
        Me.cmb238MSR010C010.MaxLength = 3
        Me.cmb238MSR010C010.Name = "cmb238MSR010C010"
        Me.cmb238MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb238MSR010C010.TabIndex = 40
        Me.cmb238MSR010C010.ValueMember = "CHK_CD"
        '
        'chk237MSR010C010
        '
        Me.chk237MSR010C010.Comment = "医療資源２"
        Me.chk237MSR010C010.LinkControls = New String() {"cmb238MSR010C010"}
        Me.chk237MSR010C010.Location = New System.Drawing.Point(566, 145)
        Me.chk237MSR010C010.Name = "chk237MSR010C010"
        Me.chk237MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk237MSR010C010.TabIndex = 39
        Me.chk237MSR010C010.Text = "医療資源２"
        Me.chk237MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb236MSR010C010
        '
        Me.cmb236MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb236MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb236MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb236MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb236MSR010C010.DropDownWidth = 55
        Me.cmb236MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb236MSR010C010.Location = New System.Drawing.Point(706, 116)
        Me.cmb236MSR010C010.MaxLength = 3
        Me.cmb236MSR010C010.Name = "cmb236MSR010C010"
        Me.cmb236MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb236MSR010C010.TabIndex = 38
        Me.cmb236MSR010C010.ValueMember = "CHK_CD"
        '
        'chk235MSR010C010
        '
        Me.chk235MSR010C010.Comment = "医療資源１"
        Me.chk235MSR010C010.LinkControls = New String() {"cmb236MSR010C010"}
        Me.chk235MSR010C010.Location = New System.Drawing.Point(566, 118)
        Me.chk235MSR010C010.Name = "chk235MSR010C010"
        Me.chk235MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk235MSR010C010.TabIndex = 37
        Me.chk235MSR010C010.Text = "医療資源１"
        Me.chk235MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb234MSR010C010
        '
        Me.cmb234MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb234MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb234MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb234MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb234MSR010C010.DropDownWidth = 55
        Me.cmb234MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb234MSR010C010.Location = New System.Drawing.Point(706, 89)
        Me.cmb234MSR010C010.MaxLength = 3
        Me.cmb234MSR010C010.Name = "cmb234MSR010C010"
        Me.cmb234MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb234MSR010C010.TabIndex = 36
        Me.cmb234MSR010C010.ValueMember = "CHK_CD"
        '
        'chk233MSR010C010
        '
        Me.chk233MSR010C010.Comment = "入院契機"
        Me.chk233MSR010C010.LinkControls = New String() {"cmb234MSR010C010"}
        Me.chk233MSR010C010.Location = New System.Drawing.Point(566, 91)
        Me.chk233MSR010C010.Name = "chk233MSR010C010"
        Me.chk233MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk233MSR010C010.TabIndex = 35
        Me.chk233MSR010C010.Text = "入院契機"
        Me.chk233MSR010C010.UseVisualStyleBackColor = True
        '
        'msk232MSR010C010
        '
        Me.msk232MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk232MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk232MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk232MSR010C010.Location = New System.Drawing.Point(818, 62)
        Me.msk232MSR010C010.Mask = "MCCCCCCCCC"
        Me.msk232MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.ICD_O_M
        Me.msk232MSR010C010.Name = "msk232MSR010C010"
        Me.msk232MSR010C010.ResetOnSpace = False
        Me.msk232MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk232MSR010C010.TabIndex = 34
        '
        'msk230MSR010C010
        '
        Me.msk230MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk230MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk230MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk230MSR010C010.Location = New System.Drawing.Point(706, 62)
        Me.msk230MSR010C010.Mask = "MCCCCCCCCC"
        Me.msk230MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.ICD_O_M
        Me.msk230MSR010C010.Name = "msk230MSR010C010"
        Me.msk230MSR010C010.ResetOnSpace = False
        Me.msk230MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk230MSR010C010.TabIndex = 32
        '
        'lbl231MSR010C010
        '
        Me.lbl231MSR010C010.Location = New System.Drawing.Point(795, 65)
        Me.lbl231MSR010C010.Name = "lbl231MSR010C010"
        Me.lbl231MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl231MSR010C010.TabIndex = 33
        Me.lbl231MSR010C010.Text = "～"
        '
        'chk229MSR010C010
        '
        Me.chk229MSR010C010.Comment = "ＩＣＤ－Ｏ－Ｍ"
        Me.chk229MSR010C010.LinkControls = New String() {"msk230MSR010C010", "msk232MSR010C010"}
        Me.chk229MSR010C010.Location = New System.Drawing.Point(566, 64)
        Me.chk229MSR010C010.Name = "chk229MSR010C010"
        Me.chk229MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk229MSR010C010.TabIndex = 31
        Me.chk229MSR010C010.Text = "ＩＣＤ－Ｏ－Ｍ"
        Me.chk229MSR010C010.UseVisualStyleBackColor = True
        '
        'txt228MSR010C010
        '
        Me.txt228MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt228MSR010C010.Location = New System.Drawing.Point(818, 35)
        Me.txt228MSR010C010.MaxLength = 3
        Me.txt228MSR010C010.Name = "txt228MSR010C010"
        Me.txt228MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt228MSR010C010.TabIndex = 30
        '
        'txt226MSR010C010
        '
        Me.txt226MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt226MSR010C010.Location = New System.Drawing.Point(706, 35)
        Me.txt226MSR010C010.MaxLength = 3
        Me.txt226MSR010C010.Name = "txt226MSR010C010"
        Me.txt226MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt226MSR010C010.TabIndex = 28
        '
        'lbl227MSR010C010
        '
        Me.lbl227MSR010C010.Location = New System.Drawing.Point(795, 38)
        Me.lbl227MSR010C010.Name = "lbl227MSR010C010"
        Me.lbl227MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl227MSR010C010.TabIndex = 29
        Me.lbl227MSR010C010.Text = "～"
        '
        'chk225MSR010C010
        '
        Me.chk225MSR010C010.Comment = "外因分類"
        Me.chk225MSR010C010.LinkControls = New String() {"txt226MSR010C010", "txt228MSR010C010"}
        Me.chk225MSR010C010.Location = New System.Drawing.Point(566, 37)
        Me.chk225MSR010C010.Name = "chk225MSR010C010"
        Me.chk225MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk225MSR010C010.TabIndex = 27
        Me.chk225MSR010C010.Text = "外因分類"
        Me.chk225MSR010C010.UseVisualStyleBackColor = True
        '
        'txt224MSR010C010
        '
        Me.txt224MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt224MSR010C010.Location = New System.Drawing.Point(818, 8)
        Me.txt224MSR010C010.MaxLength = 6
        Me.txt224MSR010C010.Name = "txt224MSR010C010"
        Me.txt224MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt224MSR010C010.TabIndex = 26
        '
        'txt222MSR010C010
        '
        Me.txt222MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt222MSR010C010.Location = New System.Drawing.Point(706, 8)
        Me.txt222MSR010C010.MaxLength = 6
        Me.txt222MSR010C010.Name = "txt222MSR010C010"
        Me.txt222MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt222MSR010C010.TabIndex = 24
        '
        'lbl223MSR010C010
        '
        Me.lbl223MSR010C010.Location = New System.Drawing.Point(795, 11)
        Me.lbl223MSR010C010.Name = "lbl223MSR010C010"
        Me.lbl223MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl223MSR010C010.TabIndex = 25
        Me.lbl223MSR010C010.Text = "～"
        '
        'chk221MSR010C010
        '
        Me.chk221MSR010C010.Comment = "複数分類"
        Me.chk221MSR010C010.LinkControls = New String() {"txt222MSR010C010", "txt224MSR010C010"}
        Me.chk221MSR010C010.Location = New System.Drawing.Point(566, 10)
        Me.chk221MSR010C010.Name = "chk221MSR010C010"
        Me.chk221MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk221MSR010C010.TabIndex = 23
        Me.chk221MSR010C010.Text = "複数分類"
        Me.chk221MSR010C010.UseVisualStyleBackColor = True
        '
        'txt220MSR010C010
        '
        Me.txt220MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt220MSR010C010.Location = New System.Drawing.Point(272, 170)
        Me.txt220MSR010C010.MaxLength = 2
        Me.txt220MSR010C010.Name = "txt220MSR010C010"
        Me.txt220MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt220MSR010C010.TabIndex = 22
        '
        'txt218MSR010C010
        '
        Me.txt218MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt218MSR010C010.Location = New System.Drawing.Point(160, 170)
        Me.txt218MSR010C010.MaxLength = 2
        Me.txt218MSR010C010.Name = "txt218MSR010C010"
        Me.txt218MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt218MSR010C010.TabIndex = 20
        '
        'lbl219MSR010C010
        '
        Me.lbl219MSR010C010.Location = New System.Drawing.Point(249, 173)
        Me.lbl219MSR010C010.Name = "lbl219MSR010C010"
        Me.lbl219MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl219MSR010C010.TabIndex = 21
        Me.lbl219MSR010C010.Text = "～"
        '
        'chk217MSR010C010
        '
        Me.chk217MSR010C010.Comment = "大分類"
        Me.chk217MSR010C010.LinkControls = New String() {"txt218MSR010C010", "txt220MSR010C010"}
        Me.chk217MSR010C010.Location = New System.Drawing.Point(20, 172)
        Me.chk217MSR010C010.Name = "chk217MSR010C010"
        Me.chk217MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk217MSR010C010.TabIndex = 19
        Me.chk217MSR010C010.Text = "大分類"
        Me.chk217MSR010C010.UseVisualStyleBackColor = True
        '
        'txt210MSR010C010
        '
        Me.txt210MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt210MSR010C010.Location = New System.Drawing.Point(274, 62)
        Me.txt210MSR010C010.MaxLength = 9
        Me.txt210MSR010C010.Name = "txt210MSR010C010"
        Me.txt210MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt210MSR010C010.TabIndex = 12
        '
        'txt208MSR010C010
        '
        Me.txt208MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt208MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.txt208MSR010C010.MaxLength = 9
        Me.txt208MSR010C010.Name = "txt208MSR010C010"
        Me.txt208MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt208MSR010C010.TabIndex = 10
        '
        'lbl209MSR010C010
        '
        Me.lbl209MSR010C010.Location = New System.Drawing.Point(248, 65)
        Me.lbl209MSR010C010.Name = "lbl209MSR010C010"
        Me.lbl209MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl209MSR010C010.TabIndex = 11
        Me.lbl209MSR010C010.Text = "～"
        '
        'chk207MSR010C010
        '
        Me.chk207MSR010C010.Comment = "ＩＣＤ９"
        Me.chk207MSR010C010.LinkControls = New String() {"txt208MSR010C010", "txt210MSR010C010"}
        Me.chk207MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk207MSR010C010.Name = "chk207MSR010C010"
        Me.chk207MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk207MSR010C010.TabIndex = 9
        Me.chk207MSR010C010.Text = "ＩＣＤ９"
        Me.chk207MSR010C010.UseVisualStyleBackColor = True
        '
        'lik213MSR010C010
        '
        Me.lik213MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik213MSR010C010.LinkNextFocusControl = "txt212MSR010C010"
        Me.lik213MSR010C010.Location = New System.Drawing.Point(160, 112)
        Me.lik213MSR010C010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik213MSR010C010.Name = "lik213MSR010C010"
        Me.lik213MSR010C010.Size = New System.Drawing.Size(195, 22)
        Me.lik213MSR010C010.TabIndex = 15
        '
        'txt212MSR010C010
        '
        Me.txt212MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt212MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.txt212MSR010C010.MaxLength = 50
        Me.txt212MSR010C010.Name = "txt212MSR010C010"
        Me.txt212MSR010C010.Size = New System.Drawing.Size(280, 22)
        Me.txt212MSR010C010.TabIndex = 14
        '
        'chk211MSR010C010
        '
        Me.chk211MSR010C010.Comment = "病名"
        Me.chk211MSR010C010.LinkControls = New String() {"txt212MSR010C010", "lik213MSR010C010"}
        Me.chk211MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk211MSR010C010.Name = "chk211MSR010C010"
        Me.chk211MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk211MSR010C010.TabIndex = 13
        Me.chk211MSR010C010.Text = "病名"
        Me.chk211MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb202MSR010C010
        '
        Me.cmb202MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb202MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb202MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb202MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb202MSR010C010.DropDownWidth = 48
        Me.cmb202MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb202MSR010C010.Location = New System.Drawing.Point(391, 8)
        Me.cmb202MSR010C010.MaxLength = 3
        Me.cmb202MSR010C010.Name = "cmb202MSR010C010"
        Me.cmb202MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb202MSR010C010.TabIndex = 4
        Me.cmb202MSR010C010.ValueMember = "NOT_CD"
        '
        'chk214MSR010C010
        '
        Me.chk214MSR010C010.Comment = "病名転帰コード"
        Me.chk214MSR010C010.LinkControls = New String() {"cmb215MSR010C010"}
        Me.chk214MSR010C010.Location = New System.Drawing.Point(20, 145)
        Me.chk214MSR010C010.Name = "chk214MSR010C010"
        Me.chk214MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk214MSR010C010.TabIndex = 16
        Me.chk214MSR010C010.Text = "病名転帰"
        Me.chk214MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb215MSR010C010
        '
        Me.cmb215MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb215MSR010C010.DisplayMember = "DISEASE_OUTCOME_CD"
        Me.cmb215MSR010C010.DisplayMemberEx = "DISEASE_OUTCOME_NM"
        Me.cmb215MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb215MSR010C010.DropDownWidth = 188
        Me.cmb215MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb215MSR010C010.LinkControl = "lbl216MSR010C010"
        Me.cmb215MSR010C010.Location = New System.Drawing.Point(160, 143)
        Me.cmb215MSR010C010.MaxLength = 2
        Me.cmb215MSR010C010.Name = "cmb215MSR010C010"
        Me.cmb215MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb215MSR010C010.TabIndex = 17
        Me.cmb215MSR010C010.ValueMember = "DISEASE_OUTCOME_CD"
        '
        'lbl216MSR010C010
        '
        Me.lbl216MSR010C010.AutoEllipsis = True
        Me.lbl216MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl216MSR010C010.Location = New System.Drawing.Point(218, 144)
        Me.lbl216MSR010C010.Name = "lbl216MSR010C010"
        Me.lbl216MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl216MSR010C010.TabIndex = 18
        Me.lbl216MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk199MSR010C010
        '
        Me.chk199MSR010C010.Comment = "診療科コード"
        Me.chk199MSR010C010.LinkControls = New String() {"cmb200MSR010C010", "cmb202MSR010C010"}
        Me.chk199MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk199MSR010C010.Name = "chk199MSR010C010"
        Me.chk199MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk199MSR010C010.TabIndex = 1
        Me.chk199MSR010C010.Text = "病名区分"
        Me.chk199MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb200MSR010C010
        '
        Me.cmb200MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb200MSR010C010.DisplayMember = "DISEASE_DIV_CD"
        Me.cmb200MSR010C010.DisplayMemberEx = "DISEASE_DIV_NM"
        Me.cmb200MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb200MSR010C010.DropDownWidth = 188
        Me.cmb200MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb200MSR010C010.LinkControl = "lbl201MSR010C010"
        Me.cmb200MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.cmb200MSR010C010.MaxLength = 2
        Me.cmb200MSR010C010.Name = "cmb200MSR010C010"
        Me.cmb200MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb200MSR010C010.TabIndex = 2
        Me.cmb200MSR010C010.ValueMember = "DISEASE_DIV_CD"
        '
        'lbl201MSR010C010
        '
        Me.lbl201MSR010C010.AutoEllipsis = True
        Me.lbl201MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl201MSR010C010.Location = New System.Drawing.Point(218, 9)
        Me.lbl201MSR010C010.Name = "lbl201MSR010C010"
        Me.lbl201MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl201MSR010C010.TabIndex = 3
        Me.lbl201MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt206MSR010C010
        '
        Me.txt206MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt206MSR010C010.Location = New System.Drawing.Point(274, 35)
        Me.txt206MSR010C010.MaxLength = 6
        Me.txt206MSR010C010.Name = "txt206MSR010C010"
        Me.txt206MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt206MSR010C010.TabIndex = 8
        '
        'txt204MSR010C010
        '
        Me.txt204MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt204MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.txt204MSR010C010.MaxLength = 6
        Me.txt204MSR010C010.Name = "txt204MSR010C010"
        Me.txt204MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt204MSR010C010.TabIndex = 6
        '
        'lbl205MSR010C010
        '
        Me.lbl205MSR010C010.Location = New System.Drawing.Point(248, 38)
        Me.lbl205MSR010C010.Name = "lbl205MSR010C010"
        Me.lbl205MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl205MSR010C010.TabIndex = 7
        Me.lbl205MSR010C010.Text = "～"
        '
        'chk203MSR010C010
        '
        Me.chk203MSR010C010.Comment = "ＩＣＤ１０"
        Me.chk203MSR010C010.LinkControls = New String() {"txt204MSR010C010", "txt206MSR010C010"}
        Me.chk203MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk203MSR010C010.Name = "chk203MSR010C010"
        Me.chk203MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk203MSR010C010.TabIndex = 5
        Me.chk203MSR010C010.Text = "ＩＣＤ１０"
        Me.chk203MSR010C010.UseVisualStyleBackColor = True
        '
        'tpg252MSR010C010
        '
        Me.tpg252MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg252MSR010C010.Controls.Add(Me.lik300MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.txt299MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk298MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.txt297MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.txt295MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl296MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk294MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.btn291MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl293MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.cmb292MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk290MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk287MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.cmb288MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl289MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.num286MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl285MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.num284MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk283MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.num282MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl281MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.num280MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk279MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk276MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.cmb277MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl278MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.dte275MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.dte273MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl274MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk272MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.txt271MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.txt269MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl270MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk268MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.txt264MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.txt262MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl263MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk261MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lik267MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.txt266MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk265MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.cmb256MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk253MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.cmb254MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl255MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.txt260MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.txt258MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.lbl259MSR010C010)
        Me.tpg252MSR010C010.Controls.Add(Me.chk257MSR010C010)
        Me.tpg252MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg252MSR010C010.Name = "tpg252MSR010C010"
        Me.tpg252MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg252MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg252MSR010C010.TabIndex = 5
        Me.tpg252MSR010C010.Text = "手術"
        '
        'lik300MSR010C010
        '
        Me.lik300MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik300MSR010C010.LinkNextFocusControl = "txt299MSR010C010"
        Me.lik300MSR010C010.Location = New System.Drawing.Point(706, 220)
        Me.lik300MSR010C010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik300MSR010C010.Name = "lik300MSR010C010"
        Me.lik300MSR010C010.Size = New System.Drawing.Size(195, 22)
        Me.lik300MSR010C010.TabIndex = 48
        '
        'txt299MSR010C010
        '
        Me.txt299MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt299MSR010C010.Location = New System.Drawing.Point(706, 197)
        Me.txt299MSR010C010.MaxLength = 50
        Me.txt299MSR010C010.Name = "txt299MSR010C010"
        Me.txt299MSR010C010.Size = New System.Drawing.Size(280, 22)
        Me.txt299MSR010C010.TabIndex = 47
        '
        'chk298MSR010C010
        '
        Me.chk298MSR010C010.Comment = "対応病名"
        Me.chk298MSR010C010.LinkControls = New String() {"txt299MSR010C010", "lik300MSR010C010"}
        Me.chk298MSR010C010.Location = New System.Drawing.Point(566, 199)
        Me.chk298MSR010C010.Name = "chk298MSR010C010"
        Me.chk298MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk298MSR010C010.TabIndex = 46
        Me.chk298MSR010C010.Text = "対応病名"
        Me.chk298MSR010C010.UseVisualStyleBackColor = True
        '
        'txt297MSR010C010
        '
        Me.txt297MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt297MSR010C010.Location = New System.Drawing.Point(820, 170)
        Me.txt297MSR010C010.MaxLength = 6
        Me.txt297MSR010C010.Name = "txt297MSR010C010"
        Me.txt297MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt297MSR010C010.TabIndex = 45
        '
        'txt295MSR010C010
        '
        Me.txt295MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt295MSR010C010.Location = New System.Drawing.Point(706, 170)
        Me.txt295MSR010C010.MaxLength = 6
        Me.txt295MSR010C010.Name = "txt295MSR010C010"
        Me.txt295MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt295MSR010C010.TabIndex = 43
        '
        'lbl296MSR010C010
        '
        Me.lbl296MSR010C010.Location = New System.Drawing.Point(794, 173)
        Me.lbl296MSR010C010.Name = "lbl296MSR010C010"
        Me.lbl296MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl296MSR010C010.TabIndex = 44
        Me.lbl296MSR010C010.Text = "～"
        '
        'chk294MSR010C010
        '
        Me.chk294MSR010C010.Comment = "対応ＩＣＤ１０"
        Me.chk294MSR010C010.LinkControls = New String() {"txt295MSR010C010", "txt297MSR010C010"}
        Me.chk294MSR010C010.Location = New System.Drawing.Point(566, 172)
        Me.chk294MSR010C010.Name = "chk294MSR010C010"
        Me.chk294MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk294MSR010C010.TabIndex = 42
        Me.chk294MSR010C010.Text = "対応ＩＣＤ１０"
        Me.chk294MSR010C010.UseVisualStyleBackColor = True
        '
        'btn291MSR010C010
        '
        Me.btn291MSR010C010.Location = New System.Drawing.Point(582, 143)
        Me.btn291MSR010C010.Name = "btn291MSR010C010"
        Me.btn291MSR010C010.Size = New System.Drawing.Size(103, 23)
        Me.btn291MSR010C010.TabIndex = 39
        Me.btn291MSR010C010.TabStop = False
        Me.btn291MSR010C010.Text = "医師"
        Me.btn291MSR010C010.UseVisualStyleBackColor = True
        '
        'lbl293MSR010C010
        '
        Me.lbl293MSR010C010.AutoEllipsis = True
        Me.lbl293MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl293MSR010C010.Location = New System.Drawing.Point(802, 144)
        Me.lbl293MSR010C010.Name = "lbl293MSR010C010"
        Me.lbl293MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl293MSR010C010.TabIndex = 41
        Me.lbl293MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb292MSR010C010
        '
        Me.cmb292MSR010C010.ColWidths = New String() {"8", "20"}
        Me.cmb292MSR010C010.DisplayMember = "STAFF_CD"
        Me.cmb292MSR010C010.DisplayMemberEx = "STAFF_NM"
        Me.cmb292MSR010C010.DoctorFlg = True
        Me.cmb292MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb292MSR010C010.DropDownWidth = 235
        Me.cmb292MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb292MSR010C010.LinkControl = "lbl293MSR010C010"
        Me.cmb292MSR010C010.Location = New System.Drawing.Point(706, 143)
        Me.cmb292MSR010C010.MaxLength = 8
        Me.cmb292MSR010C010.Name = "cmb292MSR010C010"
        Me.cmb292MSR010C010.Size = New System.Drawing.Size(93, 23)
        Me.cmb292MSR010C010.StaffCombo = True
        Me.cmb292MSR010C010.TabIndex = 40
        Me.cmb292MSR010C010.ValueMember = "STAFF_CD"
        '
        'chk290MSR010C010
        '
        Me.chk290MSR010C010.Comment = "職員コード"
        Me.chk290MSR010C010.LinkControls = New String() {"cmb292MSR010C010", "btn291MSR010C010"}
        Me.chk290MSR010C010.Location = New System.Drawing.Point(566, 145)
        Me.chk290MSR010C010.Name = "chk290MSR010C010"
        Me.chk290MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk290MSR010C010.TabIndex = 38
        Me.chk290MSR010C010.Tag = "　"
        Me.chk290MSR010C010.UseVisualStyleBackColor = True
        '
        'chk287MSR010C010
        '
        Me.chk287MSR010C010.Comment = ""
        Me.chk287MSR010C010.LinkControls = New String() {"cmb288MSR010C010"}
        Me.chk287MSR010C010.Location = New System.Drawing.Point(566, 118)
        Me.chk287MSR010C010.Name = "chk287MSR010C010"
        Me.chk287MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk287MSR010C010.TabIndex = 35
        Me.chk287MSR010C010.Text = "手術医師区分"
        Me.chk287MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb288MSR010C010
        '
        Me.cmb288MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb288MSR010C010.DisplayMember = "OPE_DOCTOR_DIV_CD"
        Me.cmb288MSR010C010.DisplayMemberEx = "OPE_DOCTOR_DIV_NM"
        Me.cmb288MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb288MSR010C010.DropDownWidth = 188
        Me.cmb288MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb288MSR010C010.LinkControl = "lbl289MSR010C010"
        Me.cmb288MSR010C010.Location = New System.Drawing.Point(706, 116)
        Me.cmb288MSR010C010.MaxLength = 2
        Me.cmb288MSR010C010.Name = "cmb288MSR010C010"
        Me.cmb288MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb288MSR010C010.TabIndex = 36
        Me.cmb288MSR010C010.ValueMember = "OPE_DOCTOR_DIV_CD"
        '
        'lbl289MSR010C010
        '
        Me.lbl289MSR010C010.AutoEllipsis = True
        Me.lbl289MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl289MSR010C010.Location = New System.Drawing.Point(764, 117)
        Me.lbl289MSR010C010.Name = "lbl289MSR010C010"
        Me.lbl289MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl289MSR010C010.TabIndex = 37
        Me.lbl289MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num286MSR010C010
        '
        Me.num286MSR010C010.CommaFormat = True
        Me.num286MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num286MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num286MSR010C010.Location = New System.Drawing.Point(864, 89)
        Me.num286MSR010C010.Maximum = "99999999999"
        Me.num286MSR010C010.MaxLength = 14
        Me.num286MSR010C010.Minimum = "0"
        Me.num286MSR010C010.Name = "num286MSR010C010"
        Me.num286MSR010C010.Size = New System.Drawing.Size(135, 22)
        Me.num286MSR010C010.TabIndex = 34
        Me.num286MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl285MSR010C010
        '
        Me.lbl285MSR010C010.Location = New System.Drawing.Point(841, 93)
        Me.lbl285MSR010C010.Name = "lbl285MSR010C010"
        Me.lbl285MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl285MSR010C010.TabIndex = 33
        Me.lbl285MSR010C010.Text = "～"
        '
        'num284MSR010C010
        '
        Me.num284MSR010C010.CommaFormat = True
        Me.num284MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num284MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num284MSR010C010.Location = New System.Drawing.Point(706, 89)
        Me.num284MSR010C010.Maximum = "99999999999"
        Me.num284MSR010C010.MaxLength = 14
        Me.num284MSR010C010.Minimum = "0"
        Me.num284MSR010C010.Name = "num284MSR010C010"
        Me.num284MSR010C010.Size = New System.Drawing.Size(135, 22)
        Me.num284MSR010C010.TabIndex = 32
        Me.num284MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk283MSR010C010
        '
        Me.chk283MSR010C010.Comment = "術後日数"
        Me.chk283MSR010C010.LinkControls = New String() {"num284MSR010C010", "num286MSR010C010"}
        Me.chk283MSR010C010.Location = New System.Drawing.Point(566, 91)
        Me.chk283MSR010C010.Name = "chk283MSR010C010"
        Me.chk283MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk283MSR010C010.TabIndex = 31
        Me.chk283MSR010C010.Text = "術後日数"
        Me.chk283MSR010C010.UseVisualStyleBackColor = True
        '
        'num282MSR010C010
        '
        Me.num282MSR010C010.CommaFormat = True
        Me.num282MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num282MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num282MSR010C010.Location = New System.Drawing.Point(864, 62)
        Me.num282MSR010C010.Maximum = "99999999999"
        Me.num282MSR010C010.MaxLength = 14
        Me.num282MSR010C010.Minimum = "0"
        Me.num282MSR010C010.Name = "num282MSR010C010"
        Me.num282MSR010C010.Size = New System.Drawing.Size(135, 22)
        Me.num282MSR010C010.TabIndex = 30
        Me.num282MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl281MSR010C010
        '
        Me.lbl281MSR010C010.Location = New System.Drawing.Point(841, 66)
        Me.lbl281MSR010C010.Name = "lbl281MSR010C010"
        Me.lbl281MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl281MSR010C010.TabIndex = 29
        Me.lbl281MSR010C010.Text = "～"
        '
        'num280MSR010C010
        '
        Me.num280MSR010C010.CommaFormat = True
        Me.num280MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    End Sub

End Class
