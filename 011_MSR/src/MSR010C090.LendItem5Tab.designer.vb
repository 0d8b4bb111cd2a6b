Partial Class MSR010C090
    Inherits MSR000C030

    'メモ: 以下のプロシージャは Windows Form デザイナーで必要です。
    'Windows Form デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        tpg163MSR010C090.Controls.Add(chk172MSR010C090)
        tpg163MSR010C090.Controls.Add(num171MSR010C090)
        tpg163MSR010C090.Controls.Add(lbl170MSR010C090)
        tpg163MSR010C090.Controls.Add(num169MSR010C090)
        tpg163MSR010C090.Controls.Add(chk168MSR010C090)
        tpg163MSR010C090.Controls.Add(dte167MSR010C090)
        tpg163MSR010C090.Controls.Add(dte165MSR010C090)
        tpg163MSR010C090.Controls.Add(lbl166MSR010C090)
        tpg163MSR010C090.Controls.Add(chk164MSR010C090)
        Me.tpg163MSR010C090.Location = New System.Drawing.Point(4, 25)
        Me.tpg163MSR010C090.Name = "tpg163MSR010C090"
        Me.tpg163MSR010C090.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg163MSR010C090.Size = New System.Drawing.Size(1132, 411)
        Me.tpg163MSR010C090.TabIndex = 2
        Me.tpg163MSR010C090.Text = "※貸出物５"
        '
        'dte243MSR010C090
        '
        Me.dte243MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte243MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte243MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte243MSR010C090.Location = New System.Drawing.Point(844, 359)
        Me.dte243MSR010C090.Name = "dte243MSR010C090"
        Me.dte243MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte243MSR010C090.TabIndex = 78
        '
        'dte241MSR010C090
        '
        Me.dte241MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte241MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte241MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte241MSR010C090.Location = New System.Drawing.Point(706, 359)
        Me.dte241MSR010C090.Name = "dte241MSR010C090"
        Me.dte241MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte241MSR010C090.TabIndex = 76
        Me.dte241MSR010C090.ToDateLinkControl = "dte243MSR010C090"
        '
        'lbl242MSR010C090
        '
        Me.lbl242MSR010C090.Location = New System.Drawing.Point(818, 364)
        Me.lbl242MSR010C090.Name = "lbl242MSR010C090"
        Me.lbl242MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl242MSR010C090.TabIndex = 77
        Me.lbl242MSR010C090.Text = "～"
        '
        'chk240MSR010C090
        '
        Me.chk240MSR010C090.Comment = ""
        Me.chk240MSR010C090.LinkControls = New String() {"dte241MSR010C090", "dte243MSR010C090"}
        Me.chk240MSR010C090.Location = New System.Drawing.Point(566, 361)
        Me.chk240MSR010C090.Name = "chk240MSR010C090"
        Me.chk240MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk240MSR010C090.TabIndex = 75
        Me.chk240MSR010C090.Text = "最終更新日"
        Me.chk240MSR010C090.UseVisualStyleBackColor = True
        '
        'lik239MSR010C090
        '
        Me.lik239MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik239MSR010C090.LinkNextFocusControl = "txt238MSR010C090"
        Me.lik239MSR010C090.Location = New System.Drawing.Point(706, 328)
        Me.lik239MSR010C090.Margin = New System.Windows.Forms.Padding(4)
        Me.lik239MSR010C090.Name = "lik239MSR010C090"
        Me.lik239MSR010C090.Size = New System.Drawing.Size(195, 22)
        Me.lik239MSR010C090.TabIndex = 74
        '
        'txt238MSR010C090
        '
        Me.txt238MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt238MSR010C090.Location = New System.Drawing.Point(706, 305)
        Me.txt238MSR010C090.MaxLength = 100
        Me.txt238MSR010C090.Name = "txt238MSR010C090"
        Me.txt238MSR010C090.Size = New System.Drawing.Size(280, 22)
        Me.txt238MSR010C090.TabIndex = 73
        '
        'chk237MSR010C090
        '
        Me.chk237MSR010C090.Comment = ""
        Me.chk237MSR010C090.LinkControls = New String() {"txt238MSR010C090", "lik239MSR010C090"}
        Me.chk237MSR010C090.Location = New System.Drawing.Point(566, 307)
        Me.chk237MSR010C090.Name = "chk237MSR010C090"
        Me.chk237MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk237MSR010C090.TabIndex = 72
        Me.chk237MSR010C090.Text = "備考"
        Me.chk237MSR010C090.UseVisualStyleBackColor = True
        '
        'btn234MSR010C090
        '
        Me.btn234MSR010C090.Location = New System.Drawing.Point(582, 278)
        Me.btn234MSR010C090.Name = "btn234MSR010C090"
        Me.btn234MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn234MSR010C090.TabIndex = 69
        Me.btn234MSR010C090.TabStop = False
        Me.btn234MSR010C090.Text = "返却取扱者"
        Me.btn234MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl236MSR010C090
        '
        Me.lbl236MSR010C090.AutoEllipsis = True
        Me.lbl236MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl236MSR010C090.Location = New System.Drawing.Point(802, 279)
        Me.lbl236MSR010C090.Name = "lbl236MSR010C090"
        Me.lbl236MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl236MSR010C090.TabIndex = 71
        Me.lbl236MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb235MSR010C090
        '
        Me.cmb235MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb235MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb235MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb235MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb235MSR010C090.DropDownWidth = 204
        Me.cmb235MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb235MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb235MSR010C090.LinkControl = "lbl236MSR010C090"
        Me.cmb235MSR010C090.Location = New System.Drawing.Point(706, 278)
        Me.cmb235MSR010C090.MaxLength = 8
        Me.cmb235MSR010C090.Name = "cmb235MSR010C090"
        Me.cmb235MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb235MSR010C090.StaffCombo = True
        Me.cmb235MSR010C090.TabIndex = 70
        Me.cmb235MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk233MSR010C090
        '
        Me.chk233MSR010C090.Comment = "職員コード"
        Me.chk233MSR010C090.LinkControls = New String() {"cmb235MSR010C090", "btn234MSR010C090"}
        Me.chk233MSR010C090.Location = New System.Drawing.Point(566, 280)
        Me.chk233MSR010C090.Name = "chk233MSR010C090"
        Me.chk233MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk233MSR010C090.TabIndex = 68
        Me.chk233MSR010C090.Tag = "　"
        Me.chk233MSR010C090.UseVisualStyleBackColor = True
        '
        'btn230MSR010C090
        '
        Me.btn230MSR010C090.Location = New System.Drawing.Point(582, 251)
        Me.btn230MSR010C090.Name = "btn230MSR010C090"
        Me.btn230MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn230MSR010C090.TabIndex = 65
        Me.btn230MSR010C090.TabStop = False
        Me.btn230MSR010C090.Text = "貸出取扱者"
        Me.btn230MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl232MSR010C090
        '
        Me.lbl232MSR010C090.AutoEllipsis = True
        Me.lbl232MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl232MSR010C090.Location = New System.Drawing.Point(802, 252)
        Me.lbl232MSR010C090.Name = "lbl232MSR010C090"
        Me.lbl232MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl232MSR010C090.TabIndex = 67
        Me.lbl232MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb231MSR010C090
        '
        Me.cmb231MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb231MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb231MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb231MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb231MSR010C090.DropDownWidth = 235
        Me.cmb231MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb231MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb231MSR010C090.LinkControl = "lbl232MSR010C090"
        Me.cmb231MSR010C090.Location = New System.Drawing.Point(706, 251)
        Me.cmb231MSR010C090.MaxLength = 8
        Me.cmb231MSR010C090.Name = "cmb231MSR010C090"
        Me.cmb231MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb231MSR010C090.StaffCombo = True
        Me.cmb231MSR010C090.TabIndex = 66
        Me.cmb231MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk229MSR010C090
        '
        Me.chk229MSR010C090.Comment = "職員コード"
        Me.chk229MSR010C090.LinkControls = New String() {"cmb231MSR010C090", "btn230MSR010C090"}
        Me.chk229MSR010C090.Location = New System.Drawing.Point(566, 253)
        Me.chk229MSR010C090.Name = "chk229MSR010C090"
        Me.chk229MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk229MSR010C090.TabIndex = 64
        Me.chk229MSR010C090.Tag = "　"
        Me.chk229MSR010C090.UseVisualStyleBackColor = True
        '
        'msk228MSR010C090
        '
        Me.msk228MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk228MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk228MSR010C090.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk228MSR010C090.Location = New System.Drawing.Point(820, 224)
        Me.msk228MSR010C090.Mask = "D0000-0000"
        Me.msk228MSR010C090.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk228MSR010C090.Name = "msk228MSR010C090"
        Me.msk228MSR010C090.ResetOnSpace = False
        Me.msk228MSR010C090.Size = New System.Drawing.Size(87, 22)
        Me.msk228MSR010C090.TabIndex = 63
        '
        'msk226MSR010C090
        '
        Me.msk226MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk226MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk226MSR010C090.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk226MSR010C090.Location = New System.Drawing.Point(706, 224)
        Me.msk226MSR010C090.Mask = "D0000-0000"
        Me.msk226MSR010C090.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk226MSR010C090.Name = "msk226MSR010C090"
        Me.msk226MSR010C090.ResetOnSpace = False
        Me.msk226MSR010C090.Size = New System.Drawing.Size(87, 22)
        Me.msk226MSR010C090.TabIndex = 61
        '
        'lbl227MSR010C090
        '
        Me.lbl227MSR010C090.Location = New System.Drawing.Point(794, 228)
        Me.lbl227MSR010C090.Name = "lbl227MSR010C090"
        Me.lbl227MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl227MSR010C090.TabIndex = 62
        Me.lbl227MSR010C090.Text = "～"
        '
        'chk225MSR010C090
        '
        Me.chk225MSR010C090.LinkControls = New String() {"msk226MSR010C090", "msk228MSR010C090"}
        Me.chk225MSR010C090.Location = New System.Drawing.Point(566, 226)
        Me.chk225MSR010C090.Name = "chk225MSR010C090"
        Me.chk225MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk225MSR010C090.TabIndex = 60
        Me.chk225MSR010C090.Text = "伝票番号"
        Me.chk225MSR010C090.UseVisualStyleBackColor = True
        '
        'lik224MSR010C090
        '
        Me.lik224MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik224MSR010C090.LinkNextFocusControl = "txt223MSR010C090"
        Me.lik224MSR010C090.Location = New System.Drawing.Point(706, 193)
        Me.lik224MSR010C090.Margin = New System.Windows.Forms.Padding(4)
        Me.lik224MSR010C090.Name = "lik224MSR010C090"
        Me.lik224MSR010C090.Size = New System.Drawing.Size(195, 22)
        Me.lik224MSR010C090.TabIndex = 59
        '
        'txt223MSR010C090
        '
        Me.txt223MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt223MSR010C090.Location = New System.Drawing.Point(706, 170)
        Me.txt223MSR010C090.MaxLength = 30
        Me.txt223MSR010C090.Name = "txt223MSR010C090"
        Me.txt223MSR010C090.Size = New System.Drawing.Size(280, 22)
        Me.txt223MSR010C090.TabIndex = 58
        '
        'chk222MSR010C090
        '
        Me.chk222MSR010C090.Comment = ""
        Me.chk222MSR010C090.LinkControls = New String() {"txt223MSR010C090", "lik224MSR010C090"}
        Me.chk222MSR010C090.Location = New System.Drawing.Point(566, 172)
        Me.chk222MSR010C090.Name = "chk222MSR010C090"
        Me.chk222MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk222MSR010C090.TabIndex = 57
        Me.chk222MSR010C090.Text = "帯出者名"
        Me.chk222MSR010C090.UseVisualStyleBackColor = True
        '
        'btn219MSR010C090
        '
        Me.btn219MSR010C090.Location = New System.Drawing.Point(582, 143)
        Me.btn219MSR010C090.Name = "btn219MSR010C090"
        Me.btn219MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn219MSR010C090.TabIndex = 54
        Me.btn219MSR010C090.TabStop = False
        Me.btn219MSR010C090.Text = "帯出者氏名"
        Me.btn219MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl221MSR010C090
        '
        Me.lbl221MSR010C090.AutoEllipsis = True
        Me.lbl221MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl221MSR010C090.Location = New System.Drawing.Point(802, 144)
        Me.lbl221MSR010C090.Name = "lbl221MSR010C090"
        Me.lbl221MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl221MSR010C090.TabIndex = 56
        Me.lbl221MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb220MSR010C090
        '
        Me.cmb220MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb220MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb220MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb220MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb220MSR010C090.DropDownWidth = 235
        Me.cmb220MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb220MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb220MSR010C090.LinkControl = "lbl221MSR010C090"
        Me.cmb220MSR010C090.Location = New System.Drawing.Point(706, 143)
        Me.cmb220MSR010C090.MaxLength = 8
        Me.cmb220MSR010C090.Name = "cmb220MSR010C090"
        Me.cmb220MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb220MSR010C090.StaffCombo = True
        Me.cmb220MSR010C090.TabIndex = 55
        Me.cmb220MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk218MSR010C090
        '
        Me.chk218MSR010C090.Comment = "職員コード"
        Me.chk218MSR010C090.LinkControls = New String() {"cmb220MSR010C090", "btn219MSR010C090"}
        Me.chk218MSR010C090.Location = New System.Drawing.Point(566, 145)
        Me.chk218MSR010C090.Name = "chk218MSR010C090"
        Me.chk218MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk218MSR010C090.TabIndex = 53
        Me.chk218MSR010C090.Tag = "　"
        Me.chk218MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb216MSR010C090
        '
        Me.cmb216MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb216MSR010C090.DisplayMember = "STAFFDIV_CD"
        Me.cmb216MSR010C090.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb216MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb216MSR010C090.DropDownWidth = 196
        Me.cmb216MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb216MSR010C090.FormattingEnabled = True
        Me.cmb216MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb216MSR010C090.LinkControl = "lbl217MSR010C090"
        Me.cmb216MSR010C090.Location = New System.Drawing.Point(706, 116)
        Me.cmb216MSR010C090.MaxLength = 3
        Me.cmb216MSR010C090.Name = "cmb216MSR010C090"
        Me.cmb216MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb216MSR010C090.TabIndex = 51
        Me.cmb216MSR010C090.ValueMember = "STAFFDIV_CD"
        '
        'lbl217MSR010C090
        '
        Me.lbl217MSR010C090.AutoEllipsis = True
        Me.lbl217MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl217MSR010C090.Location = New System.Drawing.Point(764, 117)
        Me.lbl217MSR010C090.Name = "lbl217MSR010C090"
        Me.lbl217MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl217MSR010C090.TabIndex = 52
        Me.lbl217MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk215MSR010C090
        '
        Me.chk215MSR010C090.Comment = ""
        Me.chk215MSR010C090.LinkControls = New String() {"cmb216MSR010C090"}
        Me.chk215MSR010C090.Location = New System.Drawing.Point(566, 118)
        Me.chk215MSR010C090.Name = "chk215MSR010C090"
        Me.chk215MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk215MSR010C090.TabIndex = 50
        Me.chk215MSR010C090.Text = "帯出者部門"
        Me.chk215MSR010C090.UseVisualStyleBackColor = True
        '
        'lik214MSR010C090
        '
        Me.lik214MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik214MSR010C090.LinkNextFocusControl = "txt213MSR010C090"
        Me.lik214MSR010C090.Location = New System.Drawing.Point(706, 85)
        Me.lik214MSR010C090.Margin = New System.Windows.Forms.Padding(4)
        Me.lik214MSR010C090.Name = "lik214MSR010C090"
        Me.lik214MSR010C090.Size = New System.Drawing.Size(195, 22)
        Me.lik214MSR010C090.TabIndex = 49
        '
        'txt213MSR010C090
        '
        Me.txt213MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt213MSR010C090.Location = New System.Drawing.Point(706, 62)
        Me.txt213MSR010C090.MaxLength = 20
        Me.txt213MSR010C090.Name = "txt213MSR010C090"
        Me.txt213MSR010C090.Size = New System.Drawing.Size(280, 22)
        Me.txt213MSR010C090.TabIndex = 48
        '
        'chk212MSR010C090
        '
        Me.chk212MSR010C090.Comment = "検査名"
        Me.chk212MSR010C090.LinkControls = New String() {"txt213MSR010C090", "lik214MSR010C090"}
        Me.chk212MSR010C090.Location = New System.Drawing.Point(566, 64)
        Me.chk212MSR010C090.Name = "chk212MSR010C090"
        Me.chk212MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk212MSR010C090.TabIndex = 47
        Me.chk212MSR010C090.Text = "借用者名"
        Me.chk212MSR010C090.UseVisualStyleBackColor = True
        '
        'btn209MSR010C090
        '
        Me.btn209MSR010C090.Location = New System.Drawing.Point(582, 35)
        Me.btn209MSR010C090.Name = "btn209MSR010C090"
        Me.btn209MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn209MSR010C090.TabIndex = 44
        Me.btn209MSR010C090.TabStop = False
        Me.btn209MSR010C090.Text = "借用者氏名"
        Me.btn209MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl211MSR010C090
        '
        Me.lbl211MSR010C090.AutoEllipsis = True
        Me.lbl211MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl211MSR010C090.Location = New System.Drawing.Point(802, 36)
        Me.lbl211MSR010C090.Name = "lbl211MSR010C090"
        Me.lbl211MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl211MSR010C090.TabIndex = 46
        Me.lbl211MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb210MSR010C090
        '
        Me.cmb210MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb210MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb210MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb210MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb210MSR010C090.DropDownWidth = 235
        Me.cmb210MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb210MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb210MSR010C090.LinkControl = "lbl211MSR010C090"
        Me.cmb210MSR010C090.Location = New System.Drawing.Point(706, 35)
        Me.cmb210MSR010C090.MaxLength = 8
        Me.cmb210MSR010C090.Name = "cmb210MSR010C090"
        Me.cmb210MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb210MSR010C090.StaffCombo = True
        Me.cmb210MSR010C090.TabIndex = 45
        Me.cmb210MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk208MSR010C090
        '
        Me.chk208MSR010C090.Comment = "職員コード"
        Me.chk208MSR010C090.LinkControls = New String() {"cmb210MSR010C090", "btn209MSR010C090"}
        Me.chk208MSR010C090.Location = New System.Drawing.Point(566, 37)
        Me.chk208MSR010C090.Name = "chk208MSR010C090"
        Me.chk208MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk208MSR010C090.TabIndex = 43
        Me.chk208MSR010C090.Tag = "　"
        Me.chk208MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb206MSR010C090
        '
        Me.cmb206MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb206MSR010C090.DisplayMember = "STAFFDIV_CD"
        Me.cmb206MSR010C090.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb206MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb206MSR010C090.DropDownWidth = 196
        Me.cmb206MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb206MSR010C090.FormattingEnabled = True
        Me.cmb206MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb206MSR010C090.LinkControl = "lbl207MSR010C090"
        Me.cmb206MSR010C090.Location = New System.Drawing.Point(706, 8)
        Me.cmb206MSR010C090.MaxLength = 3
        Me.cmb206MSR010C090.Name = "cmb206MSR010C090"
        Me.cmb206MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb206MSR010C090.TabIndex = 41
        Me.cmb206MSR010C090.ValueMember = "STAFFDIV_CD"
        '
        'lbl207MSR010C090
        '
        Me.lbl207MSR010C090.AutoEllipsis = True
        Me.lbl207MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl207MSR010C090.Location = New System.Drawing.Point(764, 9)
        Me.lbl207MSR010C090.Name = "lbl207MSR010C090"
        Me.lbl207MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl207MSR010C090.TabIndex = 42
        Me.lbl207MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk205MSR010C090
        '
        Me.chk205MSR010C090.Comment = ""
        Me.chk205MSR010C090.LinkControls = New String() {"cmb206MSR010C090"}
        Me.chk205MSR010C090.Location = New System.Drawing.Point(566, 10)
        Me.chk205MSR010C090.Name = "chk205MSR010C090"
        Me.chk205MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk205MSR010C090.TabIndex = 40
        Me.chk205MSR010C090.Text = "借用者部門"
        Me.chk205MSR010C090.UseVisualStyleBackColor = True
        '
        'dte204MSR010C090
        '
        Me.dte204MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte204MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte204MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte204MSR010C090.Location = New System.Drawing.Point(298, 278)
        Me.dte204MSR010C090.Name = "dte204MSR010C090"
        Me.dte204MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte204MSR010C090.TabIndex = 39
        '
        'dte202MSR010C090
        '
        Me.dte202MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte202MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte202MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte202MSR010C090.Location = New System.Drawing.Point(160, 278)
        Me.dte202MSR010C090.Name = "dte202MSR010C090"
        Me.dte202MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte202MSR010C090.TabIndex = 37
        Me.dte202MSR010C090.ToDateLinkControl = "dte204MSR010C090"
        '
        'lbl203MSR010C090
        '
        Me.lbl203MSR010C090.Location = New System.Drawing.Point(272, 283)
        Me.lbl203MSR010C090.Name = "lbl203MSR010C090"
        Me.lbl203MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl203MSR010C090.TabIndex = 38
        Me.lbl203MSR010C090.Text = "～"
        '
        'chk201MSR010C090
        '
        Me.chk201MSR010C090.Comment = ""
        Me.chk201MSR010C090.LinkControls = New String() {"dte202MSR010C090", "dte204MSR010C090"}
        Me.chk201MSR010C090.Location = New System.Drawing.Point(20, 280)
        Me.chk201MSR010C090.Name = "chk201MSR010C090"
        Me.chk201MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk201MSR010C090.TabIndex = 36
        Me.chk201MSR010C090.Text = "返却日"
        Me.chk201MSR010C090.UseVisualStyleBackColor = True
        '
        'dte200MSR010C090
        '
        Me.dte200MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte200MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte200MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte200MSR010C090.Location = New System.Drawing.Point(298, 251)
        Me.dte200MSR010C090.Name = "dte200MSR010C090"
        Me.dte200MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte200MSR010C090.TabIndex = 35
        '
        'dte198MSR010C090
        '
        Me.dte198MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte198MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte198MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte198MSR010C090.Location = New System.Drawing.Point(160, 251)
        Me.dte198MSR010C090.Name = "dte198MSR010C090"
        Me.dte198MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte198MSR010C090.TabIndex = 33
        Me.dte198MSR010C090.ToDateLinkControl = "dte200MSR010C090"
        '
        'lbl199MSR010C090
        '
        Me.lbl199MSR010C090.Location = New System.Drawing.Point(272, 256)
        Me.lbl199MSR010C090.Name = "lbl199MSR010C090"
        Me.lbl199MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl199MSR010C090.TabIndex = 34
        Me.lbl199MSR010C090.Text = "～"
        '
        'chk197MSR010C090
        '
        Me.chk197MSR010C090.Comment = ""
        Me.chk197MSR010C090.LinkControls = New String() {"dte198MSR010C090", "dte200MSR010C090"}
        Me.chk197MSR010C090.Location = New System.Drawing.Point(20, 253)
        Me.chk197MSR010C090.Name = "chk197MSR010C090"
        Me.chk197MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk197MSR010C090.TabIndex = 32
        Me.chk197MSR010C090.Text = "返却督促日"
        Me.chk197MSR010C090.UseVisualStyleBackColor = True
        '
        'dte196MSR010C090
        '
        Me.dte196MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte196MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte196MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte196MSR010C090.Location = New System.Drawing.Point(298, 224)
        Me.dte196MSR010C090.Name = "dte196MSR010C090"
        Me.dte196MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte196MSR010C090.TabIndex = 31
        '
        'dte194MSR010C090
        '
        Me.dte194MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte194MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte194MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte194MSR010C090.Location = New System.Drawing.Point(160, 224)
        Me.dte194MSR010C090.Name = "dte194MSR010C090"
        Me.dte194MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte194MSR010C090.TabIndex = 29
        Me.dte194MSR010C090.ToDateLinkControl = "dte196MSR010C090"
        '
        'lbl195MSR010C090
        '
        Me.lbl195MSR010C090.Location = New System.Drawing.Point(272, 229)
        Me.lbl195MSR010C090.Name = "lbl195MSR010C090"
        Me.lbl195MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl195MSR010C090.TabIndex = 30
        Me.lbl195MSR010C090.Text = "～"
        '
        'chk193MSR010C090
        '
        Me.chk193MSR010C090.Comment = ""
        Me.chk193MSR010C090.LinkControls = New String() {"dte194MSR010C090", "dte196MSR010C090"}
        Me.chk193MSR010C090.Location = New System.Drawing.Point(20, 226)
        Me.chk193MSR010C090.Name = "chk193MSR010C090"
        Me.chk193MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk193MSR010C090.TabIndex = 28
        Me.chk193MSR010C090.Text = "返却予定日"
        Me.chk193MSR010C090.UseVisualStyleBackColor = True
        '
        'dte192MSR010C090
        '
        Me.dte192MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte192MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte192MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte192MSR010C090.Location = New System.Drawing.Point(298, 197)
        Me.dte192MSR010C090.Name = "dte192MSR010C090"
        Me.dte192MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte192MSR010C090.TabIndex = 27
        '
        'dte190MSR010C090
        '
        Me.dte190MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte190MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte190MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte190MSR010C090.Location = New System.Drawing.Point(160, 197)
        Me.dte190MSR010C090.Name = "dte190MSR010C090"
        Me.dte190MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte190MSR010C090.TabIndex = 25
        Me.dte190MSR010C090.ToDateLinkControl = "dte192MSR010C090"
        '
        'lbl191MSR010C090
        '
        Me.lbl191MSR010C090.Location = New System.Drawing.Point(272, 202)
        Me.lbl191MSR010C090.Name = "lbl191MSR010C090"
        Me.lbl191MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl191MSR010C090.TabIndex = 26
        Me.lbl191MSR010C090.Text = "～"
        '
        'chk189MSR010C090
        '
        Me.chk189MSR010C090.Comment = ""
        Me.chk189MSR010C090.LinkControls = New String() {"dte190MSR010C090", "dte192MSR010C090"}
        Me.chk189MSR010C090.Location = New System.Drawing.Point(20, 199)
        Me.chk189MSR010C090.Name = "chk189MSR010C090"
        Me.chk189MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk189MSR010C090.TabIndex = 24
        Me.chk189MSR010C090.Text = "貸出日"
        Me.chk189MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb187MSR010C090
        '
        Me.cmb187MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb187MSR010C090.DisplayMember = "LCT_CD"
        Me.cmb187MSR010C090.DisplayMemberEx = "LCT_NM"
        Me.cmb187MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb187MSR010C090.DropDownWidth = 196
        Me.cmb187MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb187MSR010C090.FormattingEnabled = True
        Me.cmb187MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb187MSR010C090.LinkControl = "lbl188MSR010C090"
        Me.cmb187MSR010C090.Location = New System.Drawing.Point(160, 170)
        Me.cmb187MSR010C090.MaxLength = 3
        Me.cmb187MSR010C090.Name = "cmb187MSR010C090"
        Me.cmb187MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb187MSR010C090.TabIndex = 22
        Me.cmb187MSR010C090.ValueMember = "LCT_CD"
        '
        'lbl188MSR010C090
        '
        Me.lbl188MSR010C090.AutoEllipsis = True
        Me.lbl188MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl188MSR010C090.Location = New System.Drawing.Point(218, 171)
        Me.lbl188MSR010C090.Name = "lbl188MSR010C090"
        Me.lbl188MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl188MSR010C090.TabIndex = 23
        Me.lbl188MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk186MSR010C090
        '
        Me.chk186MSR010C090.Comment = ""
        Me.chk186MSR010C090.LinkControls = New String() {"cmb187MSR010C090"}
        Me.chk186MSR010C090.Location = New System.Drawing.Point(20, 172)
        Me.chk186MSR010C090.Name = "chk186MSR010C090"
        Me.chk186MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk186MSR010C090.TabIndex = 21
        Me.chk186MSR010C090.Text = "貸出場所"
        Me.chk186MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb183MSR010C090
        '
        Me.cmb183MSR010C090.ColWidths = New String() {"2", "20"}
        Me.cmb183MSR010C090.DisplayMember = "LENDAIM_CD"
        Me.cmb183MSR010C090.DisplayMemberEx = "LENDAIM_NM"
        Me.cmb183MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb183MSR010C090.DropDownWidth = 188
        Me.cmb183MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb183MSR010C090.FormattingEnabled = True
        Me.cmb183MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb183MSR010C090.LinkControl = "lbl184MSR010C090"
        Me.cmb183MSR010C090.Location = New System.Drawing.Point(160, 143)
        Me.cmb183MSR010C090.MaxLength = 2
        Me.cmb183MSR010C090.Name = "cmb183MSR010C090"
        Me.cmb183MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb183MSR010C090.TabIndex = 18
        Me.cmb183MSR010C090.ValueMember = "LENDAIM_CD"
        '
        'lbl184MSR010C090
        '
        Me.lbl184MSR010C090.AutoEllipsis = True
        Me.lbl184MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl184MSR010C090.Location = New System.Drawing.Point(218, 144)
        Me.lbl184MSR010C090.Name = "lbl184MSR010C090"
        Me.lbl184MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl184MSR010C090.TabIndex = 19
        Me.lbl184MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb185MSR010C090
        '
        Me.cmb185MSR010C090.ColWidths = New String() {"0", "4"}
        Me.cmb185MSR010C090.DisplayMember = "NOT_NM"
        Me.cmb185MSR010C090.DisplayMemberEx = "NOT_NM"
        Me.cmb185MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb185MSR010C090.DropDownWidth = 40
        Me.cmb185MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb185MSR010C090.FormattingEnabled = True
        Me.cmb185MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb185MSR010C090.Location = New System.Drawing.Point(391, 143)
        Me.cmb185MSR010C090.MaxLength = 3
        Me.cmb185MSR010C090.Name = "cmb185MSR010C090"
        Me.cmb185MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb185MSR010C090.TabIndex = 20
        Me.cmb185MSR010C090.ValueMember = "NOT_CD"
        '
        'chk182MSR010C090
        '
        Me.chk182MSR010C090.Comment = ""
        Me.chk182MSR010C090.LinkControls = New String() {"cmb183MSR010C090", "cmb185MSR010C090"}
        Me.chk182MSR010C090.Location = New System.Drawing.Point(20, 145)
        Me.chk182MSR010C090.Name = "chk182MSR010C090"
        Me.chk182MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk182MSR010C090.TabIndex = 17
        Me.chk182MSR010C090.Text = "貸出目的"
        Me.chk182MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb177MSR010C090
        '
        Me.cmb177MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb177MSR010C090.DisplayMember = "KEEPLCT_CD"
        Me.cmb177MSR010C090.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb177MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb177MSR010C090.DropDownWidth = 196
        Me.cmb177MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb177MSR010C090.FormattingEnabled = True
        Me.cmb177MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb177MSR010C090.LinkControl = "lbl178MSR010C090"
        Me.cmb177MSR010C090.Location = New System.Drawing.Point(160, 89)
        Me.cmb177MSR010C090.MaxLength = 3
        Me.cmb177MSR010C090.Name = "cmb177MSR010C090"
        Me.cmb177MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb177MSR010C090.TabIndex = 14
    End Sub

End Class
