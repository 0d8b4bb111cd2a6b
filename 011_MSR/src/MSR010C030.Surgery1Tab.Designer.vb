Partial Class MSR010C030
    Inherits MSR.MSR000C030

    '''<summary>
    '''InitializeComponent
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'cmb235MSR010C030
        '
        Me.cmb235MSR010C030.Location = New System.Drawing.Point(706, 224)
        Me.cmb235MSR010C030.MaxLength = 2
        Me.cmb235MSR010C030.Name = "cmb235MSR010C030"
        Me.cmb235MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb235MSR010C030.TabIndex = 74
        Me.cmb235MSR010C030.ValueMember = "OPE_DOCTOR_DIV_CD"
        '
        'chk234MSR010C030
        '
        Me.chk234MSR010C030.Comment = ""
        Me.chk234MSR010C030.LinkControls = New String() {"cmb235MSR010C030"}
        Me.chk234MSR010C030.Location = New System.Drawing.Point(566, 226)
        Me.chk234MSR010C030.Name = "chk234MSR010C030"
        Me.chk234MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk234MSR010C030.TabIndex = 73
        Me.chk234MSR010C030.Text = "手術医師区分"
        Me.chk234MSR010C030.UseVisualStyleBackColor = True
        '
        'num233MSR010C030
        '
        Me.num233MSR010C030.CommaFormat = True
        Me.num233MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num233MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num233MSR010C030.Location = New System.Drawing.Point(865, 197)
        Me.num233MSR010C030.Maximum = "99999999999"
        Me.num233MSR010C030.MaxLength = 11
        Me.num233MSR010C030.Minimum = "0"
        Me.num233MSR010C030.Name = "num233MSR010C030"
        Me.num233MSR010C030.Size = New System.Drawing.Size(135, 22)
        Me.num233MSR010C030.TabIndex = 72
        Me.num233MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl232MSR010C030
        '
        Me.lbl232MSR010C030.Location = New System.Drawing.Point(841, 201)
        Me.lbl232MSR010C030.Name = "lbl232MSR010C030"
        Me.lbl232MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl232MSR010C030.TabIndex = 71
        Me.lbl232MSR010C030.Text = "～"
        '
        'num231MSR010C030
        '
        Me.num231MSR010C030.CommaFormat = True
        Me.num231MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num231MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num231MSR010C030.Location = New System.Drawing.Point(706, 197)
        Me.num231MSR010C030.Maximum = "99999999999"
        Me.num231MSR010C030.MaxLength = 11
        Me.num231MSR010C030.Minimum = "0"
        Me.num231MSR010C030.Name = "num231MSR010C030"
        Me.num231MSR010C030.Size = New System.Drawing.Size(135, 22)
        Me.num231MSR010C030.TabIndex = 70
        Me.num231MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk230MSR010C030
        '
        Me.chk230MSR010C030.Comment = "術後日数"
        Me.chk230MSR010C030.LinkControls = New String() {"num231MSR010C030", "num233MSR010C030"}
        Me.chk230MSR010C030.Location = New System.Drawing.Point(566, 199)
        Me.chk230MSR010C030.Name = "chk230MSR010C030"
        Me.chk230MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk230MSR010C030.TabIndex = 69
        Me.chk230MSR010C030.Text = "術後日数"
        Me.chk230MSR010C030.UseVisualStyleBackColor = True
        '
        'num229MSR010C030
        '
        Me.num229MSR010C030.CommaFormat = True
        Me.num229MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num229MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num229MSR010C030.Location = New System.Drawing.Point(865, 170)
        Me.num229MSR010C030.Maximum = "99999999999"
        Me.num229MSR010C030.MaxLength = 11
        Me.num229MSR010C030.Minimum = "0"
        Me.num229MSR010C030.Name = "num229MSR010C030"
        Me.num229MSR010C030.Size = New System.Drawing.Size(135, 22)
        Me.num229MSR010C030.TabIndex = 68
        Me.num229MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl228MSR010C030
        '
        Me.lbl228MSR010C030.Location = New System.Drawing.Point(841, 174)
        Me.lbl228MSR010C030.Name = "lbl228MSR010C030"
        Me.lbl228MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl228MSR010C030.TabIndex = 67
        Me.lbl228MSR010C030.Text = "～"
        '
        'num227MSR010C030
        '
        Me.num227MSR010C030.CommaFormat = True
        Me.num227MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num227MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num227MSR010C030.Location = New System.Drawing.Point(706, 170)
        Me.num227MSR010C030.Maximum = "99999999999"
        Me.num227MSR010C030.MaxLength = 11
        Me.num227MSR010C030.Minimum = "0"
        Me.num227MSR010C030.Name = "num227MSR010C030"
        Me.num227MSR010C030.Size = New System.Drawing.Size(135, 22)
        Me.num227MSR010C030.TabIndex = 66
        Me.num227MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk226MSR010C030
        '
        Me.chk226MSR010C030.Comment = "術前日数"
        Me.chk226MSR010C030.LinkControls = New String() {"num227MSR010C030", "num229MSR010C030"}
        Me.chk226MSR010C030.Location = New System.Drawing.Point(566, 172)
        Me.chk226MSR010C030.Name = "chk226MSR010C030"
        Me.chk226MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk226MSR010C030.TabIndex = 65
        Me.chk226MSR010C030.Text = "術前日数"
        Me.chk226MSR010C030.UseVisualStyleBackColor = True
        '
        'lbl225MSR010C030
        '
        Me.lbl225MSR010C030.AutoEllipsis = True
        Me.lbl225MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl225MSR010C030.Location = New System.Drawing.Point(764, 144)
        Me.lbl225MSR010C030.Name = "lbl225MSR010C030"
        Me.lbl225MSR010C030.Size = New System.Drawing.Size(55, 20)
        Me.lbl225MSR010C030.TabIndex = 64
        Me.lbl225MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb224MSR010C030
        '
        Me.cmb224MSR010C030.ColWidths = New String() {"1", "4"}
        Me.cmb224MSR010C030.DisplayMember = "CHK_CD"
        Me.cmb224MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb224MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb224MSR010C030.DropDownWidth = 57
        Me.cmb224MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb224MSR010C030.LinkControl = "lbl225MSR010C030"
        Me.cmb224MSR010C030.Location = New System.Drawing.Point(706, 143)
        Me.cmb224MSR010C030.MaxLength = 1
        Me.cmb224MSR010C030.Name = "cmb224MSR010C030"
        Me.cmb224MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb224MSR010C030.TabIndex = 63
        Me.cmb224MSR010C030.ValueMember = "CHK_CD"
        '
        'chk223MSR010C030
        '
        Me.chk223MSR010C030.Comment = "術後合併症"
        Me.chk223MSR010C030.LinkControls = New String() {"cmb224MSR010C030"}
        Me.chk223MSR010C030.Location = New System.Drawing.Point(566, 145)
        Me.chk223MSR010C030.Name = "chk223MSR010C030"
        Me.chk223MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk223MSR010C030.TabIndex = 62
        Me.chk223MSR010C030.Text = "術後合併症"
        Me.chk223MSR010C030.UseVisualStyleBackColor = True
        '
        'chk220MSR010C030
        '
        Me.chk220MSR010C030.Comment = "麻酔コード"
        Me.chk220MSR010C030.LinkControls = New String() {"cmb221MSR010C030"}
        Me.chk220MSR010C030.Location = New System.Drawing.Point(566, 118)
        Me.chk220MSR010C030.Name = "chk220MSR010C030"
        Me.chk220MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk220MSR010C030.TabIndex = 59
        Me.chk220MSR010C030.Text = "麻酔"
        Me.chk220MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb221MSR010C030
        '
        Me.cmb221MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb221MSR010C030.DisplayMember = "ANESTHESIA_CD"
        Me.cmb221MSR010C030.DisplayMemberEx = "ANESTHESIA_NM"
        Me.cmb221MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb221MSR010C030.DropDownWidth = 188
        Me.cmb221MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb221MSR010C030.LinkControl = "lbl222MSR010C030"
        Me.cmb221MSR010C030.Location = New System.Drawing.Point(706, 116)
        Me.cmb221MSR010C030.MaxLength = 2
        Me.cmb221MSR010C030.Name = "cmb221MSR010C030"
        Me.cmb221MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb221MSR010C030.TabIndex = 60
        Me.cmb221MSR010C030.ValueMember = "ANESTHESIA_CD"
        '
        'lbl222MSR010C030
        '
        Me.lbl222MSR010C030.AutoEllipsis = True
        Me.lbl222MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl222MSR010C030.Location = New System.Drawing.Point(764, 117)
        Me.lbl222MSR010C030.Name = "lbl222MSR010C030"
        Me.lbl222MSR010C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl222MSR010C030.TabIndex = 61
        Me.lbl222MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk217MSR010C030
        '
        Me.chk217MSR010C030.LinkControls = New String() {"cmb218MSR010C030"}
        Me.chk217MSR010C030.Location = New System.Drawing.Point(566, 91)
        Me.chk217MSR010C030.Name = "chk217MSR010C030"
        Me.chk217MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk217MSR010C030.TabIndex = 56
        Me.chk217MSR010C030.Text = "ASA-PS"
        Me.chk217MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb218MSR010C030
        '
        Me.cmb218MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb218MSR010C030.DisplayMember = "ASA_PS_GRP_CD"
        Me.cmb218MSR010C030.DisplayMemberEx = "ASA_PS_GRP_NM"
        Me.cmb218MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb218MSR010C030.DropDownWidth = 188
        Me.cmb218MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb218MSR010C030.LinkControl = "lbl219MSR010C030"
        Me.cmb218MSR010C030.Location = New System.Drawing.Point(706, 89)
        Me.cmb218MSR010C030.MaxLength = 2
        Me.cmb218MSR010C030.Name = "cmb218MSR010C030"
        Me.cmb218MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb218MSR010C030.TabIndex = 57
        Me.cmb218MSR010C030.ValueMember = "ASA_PS_GRP_CD"
        '
        'lbl219MSR010C030
        '
        Me.lbl219MSR010C030.AutoEllipsis = True
        Me.lbl219MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl219MSR010C030.Location = New System.Drawing.Point(764, 90)
        Me.lbl219MSR010C030.Name = "lbl219MSR010C030"
        Me.lbl219MSR010C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl219MSR010C030.TabIndex = 58
        Me.lbl219MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num216MSR010C030
        '
        Me.num216MSR010C030.CommaFormat = True
        Me.num216MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num216MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num216MSR010C030.Location = New System.Drawing.Point(789, 62)
        Me.num216MSR010C030.Maximum = "999"
        Me.num216MSR010C030.MaxLength = 3
        Me.num216MSR010C030.Minimum = "0"
        Me.num216MSR010C030.Name = "num216MSR010C030"
        Me.num216MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.num216MSR010C030.TabIndex = 55
        Me.num216MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl215MSR010C030
        '
        Me.lbl215MSR010C030.Location = New System.Drawing.Point(763, 66)
        Me.lbl215MSR010C030.Name = "lbl215MSR010C030"
        Me.lbl215MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl215MSR010C030.TabIndex = 54
        Me.lbl215MSR010C030.Text = "～"
        '
        'num214MSR010C030
        '
        Me.num214MSR010C030.CommaFormat = True
        Me.num214MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num214MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num214MSR010C030.Location = New System.Drawing.Point(706, 62)
        Me.num214MSR010C030.Maximum = "999"
        Me.num214MSR010C030.MaxLength = 3
        Me.num214MSR010C030.Minimum = "0"
        Me.num214MSR010C030.Name = "num214MSR010C030"
        Me.num214MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.num214MSR010C030.TabIndex = 53
        Me.num214MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk213MSR010C030
        '
        Me.chk213MSR010C030.Comment = "　　　日齢"
        Me.chk213MSR010C030.LinkControls = New String() {"num214MSR010C030", "num216MSR010C030"}
        Me.chk213MSR010C030.Location = New System.Drawing.Point(566, 64)
        Me.chk213MSR010C030.Name = "chk213MSR010C030"
        Me.chk213MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk213MSR010C030.TabIndex = 52
        Me.chk213MSR010C030.Text = "　　　日齢"
        Me.chk213MSR010C030.UseVisualStyleBackColor = True
        '
        'lbl212MSR010C030
        '
        Me.lbl212MSR010C030.Location = New System.Drawing.Point(1037, 39)
        Me.lbl212MSR010C030.Name = "lbl212MSR010C030"
        Me.lbl212MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl212MSR010C030.TabIndex = 51
        Me.lbl212MSR010C030.Text = "月"
        '
        'num211MSR010C030
        '
        Me.num211MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num211MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num211MSR010C030.Location = New System.Drawing.Point(980, 35)
        Me.num211MSR010C030.Maximum = "99"
        Me.num211MSR010C030.MaxLength = 2
        Me.num211MSR010C030.Minimum = "0"
        Me.num211MSR010C030.Name = "num211MSR010C030"
        Me.num211MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.num211MSR010C030.TabIndex = 50
        Me.num211MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl210MSR010C030
        '
        Me.lbl210MSR010C030.Location = New System.Drawing.Point(954, 39)
        Me.lbl210MSR010C030.Name = "lbl210MSR010C030"
        Me.lbl210MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl210MSR010C030.TabIndex = 49
        Me.lbl210MSR010C030.Text = "歳"
        '
        'num209MSR010C030
        '
        Me.num209MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num209MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num209MSR010C030.Location = New System.Drawing.Point(897, 35)
        Me.num209MSR010C030.Maximum = "999"
        Me.num209MSR010C030.MaxLength = 3
        Me.num209MSR010C030.Minimum = "0"
        Me.num209MSR010C030.Name = "num209MSR010C030"
        Me.num209MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.num209MSR010C030.TabIndex = 48
        Me.num209MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl208MSR010C030
        '
        Me.lbl208MSR010C030.Location = New System.Drawing.Point(871, 39)
        Me.lbl208MSR010C030.Name = "lbl208MSR010C030"
        Me.lbl208MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl208MSR010C030.TabIndex = 47
        Me.lbl208MSR010C030.Text = "～"
        '
        'lbl207MSR010C030
        '
        Me.lbl207MSR010C030.Location = New System.Drawing.Point(846, 39)
        Me.lbl207MSR010C030.Name = "lbl207MSR010C030"
        Me.lbl207MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl207MSR010C030.TabIndex = 46
        Me.lbl207MSR010C030.Text = "月"
        '
        'num206MSR010C030
        '
        Me.num206MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num206MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num206MSR010C030.Location = New System.Drawing.Point(789, 35)
        Me.num206MSR010C030.Maximum = "99"
        Me.num206MSR010C030.MaxLength = 2
        Me.num206MSR010C030.Minimum = "0"
        Me.num206MSR010C030.Name = "num206MSR010C030"
        Me.num206MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.num206MSR010C030.TabIndex = 45
        Me.num206MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl205MSR010C030
        '
        Me.lbl205MSR010C030.Location = New System.Drawing.Point(763, 39)
        Me.lbl205MSR010C030.Name = "lbl205MSR010C030"
        Me.lbl205MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl205MSR010C030.TabIndex = 44
        Me.lbl205MSR010C030.Text = "歳"
        '
        'num204MSR010C030
        '
        Me.num204MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num204MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num204MSR010C030.Location = New System.Drawing.Point(706, 35)
        Me.num204MSR010C030.Maximum = "999"
        Me.num204MSR010C030.MaxLength = 3
        Me.num204MSR010C030.Minimum = "0"
        Me.num204MSR010C030.Name = "num204MSR010C030"
        Me.num204MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.num204MSR010C030.TabIndex = 43
        Me.num204MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk203MSR010C030
        '
        Me.chk203MSR010C030.Comment = "手術時年齢"
        Me.chk203MSR010C030.LinkControls = New String() {"num204MSR010C030", "num206MSR010C030", "num209MSR010C030", "num211MSR010C030"}
        Me.chk203MSR010C030.Location = New System.Drawing.Point(566, 37)
        Me.chk203MSR010C030.Name = "chk203MSR010C030"
        Me.chk203MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk203MSR010C030.TabIndex = 42
        Me.chk203MSR010C030.Text = "手術時年齢"
        Me.chk203MSR010C030.UseVisualStyleBackColor = True
        '
        'dte202MSR010C030
        '
        Me.dte202MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte202MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte202MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte202MSR010C030.Location = New System.Drawing.Point(844, 8)
        Me.dte202MSR010C030.Name = "dte202MSR010C030"
        Me.dte202MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte202MSR010C030.TabIndex = 41
        '
        'dte200MSR010C030
        '
        Me.dte200MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte200MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte200MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte200MSR010C030.Location = New System.Drawing.Point(706, 8)
        Me.dte200MSR010C030.Name = "dte200MSR010C030"
        Me.dte200MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte200MSR010C030.TabIndex = 39
        Me.dte200MSR010C030.ToDateLinkControl = "dte202MSR010C030"
        '
        'lbl201MSR010C030
        '
        Me.lbl201MSR010C030.Location = New System.Drawing.Point(818, 13)
        Me.lbl201MSR010C030.Name = "lbl201MSR010C030"
        Me.lbl201MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl201MSR010C030.TabIndex = 40
        Me.lbl201MSR010C030.Text = "～"
        '
        'chk199MSR010C030
        '
        Me.chk199MSR010C030.Comment = "実施日"
        Me.chk199MSR010C030.LinkControls = New String() {"dte200MSR010C030", "dte202MSR010C030"}
        Me.chk199MSR010C030.Location = New System.Drawing.Point(566, 10)
        Me.chk199MSR010C030.Name = "chk199MSR010C030"
        Me.chk199MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk199MSR010C030.TabIndex = 38
        Me.chk199MSR010C030.Text = "実施日"
        Me.chk199MSR010C030.UseVisualStyleBackColor = True
        '
        'txt198MSR010C030
        '
        Me.txt198MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt198MSR010C030.Location = New System.Drawing.Point(160, 305)
        Me.txt198MSR010C030.MaxLength = 10
        Me.txt198MSR010C030.Name = "txt198MSR010C030"
        Me.txt198MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt198MSR010C030.TabIndex = 37
        '
        'chk197MSR010C030
        '
        Me.chk197MSR010C030.LinkControls = New String() {"txt198MSR010C030"}
        Me.chk197MSR010C030.Location = New System.Drawing.Point(20, 307)
        Me.chk197MSR010C030.Name = "chk197MSR010C030"
        Me.chk197MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk197MSR010C030.TabIndex = 36
        Me.chk197MSR010C030.Text = "院内手術コード"
        Me.chk197MSR010C030.UseVisualStyleBackColor = True
        '
        'txt192MSR010C030
        '
        Me.txt192MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt192MSR010C030.Location = New System.Drawing.Point(244, 251)
        Me.txt192MSR010C030.MaxLength = 2
        Me.txt192MSR010C030.Name = "txt192MSR010C030"
        Me.txt192MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt192MSR010C030.TabIndex = 31
        '
        'txt190MSR010C030
        '
        Me.txt190MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt190MSR010C030.Location = New System.Drawing.Point(160, 251)
        Me.txt190MSR010C030.MaxLength = 2
        Me.txt190MSR010C030.Name = "txt190MSR010C030"
        Me.txt190MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt190MSR010C030.TabIndex = 29
        '
        'lbl191MSR010C030
        '
        Me.lbl191MSR010C030.Location = New System.Drawing.Point(218, 255)
        Me.lbl191MSR010C030.Name = "lbl191MSR010C030"
        Me.lbl191MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl191MSR010C030.TabIndex = 30
        Me.lbl191MSR010C030.Text = "～"
        '
        'chk189MSR010C030
        '
        Me.chk189MSR010C030.LinkControls = New String() {"txt190MSR010C030", "txt192MSR010C030"}
        Me.chk189MSR010C030.Location = New System.Drawing.Point(20, 253)
        Me.chk189MSR010C030.Name = "chk189MSR010C030"
        Me.chk189MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk189MSR010C030.TabIndex = 28
        Me.chk189MSR010C030.Text = "大分類"
        Me.chk189MSR010C030.UseVisualStyleBackColor = True
        '
        'txt196MSR010C030
        '
        Me.txt196MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt196MSR010C030.Location = New System.Drawing.Point(244, 278)
        Me.txt196MSR010C030.MaxLength = 2
        Me.txt196MSR010C030.Name = "txt196MSR010C030"
        Me.txt196MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt196MSR010C030.TabIndex = 35
        '
        'txt194MSR010C030
        '
        Me.txt194MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt194MSR010C030.Location = New System.Drawing.Point(160, 278)
        Me.txt194MSR010C030.MaxLength = 2
        Me.txt194MSR010C030.Name = "txt194MSR010C030"
        Me.txt194MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt194MSR010C030.TabIndex = 33
        '
        'lbl195MSR010C030
        '
        Me.lbl195MSR010C030.Location = New System.Drawing.Point(218, 282)
        Me.lbl195MSR010C030.Name = "lbl195MSR010C030"
        Me.lbl195MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl195MSR010C030.TabIndex = 34
        Me.lbl195MSR010C030.Text = "～"
        '
        'chk193MSR010C030
        '
        Me.chk193MSR010C030.LinkControls = New String() {"txt194MSR010C030", "txt196MSR010C030"}
        Me.chk193MSR010C030.Location = New System.Drawing.Point(20, 280)
        Me.chk193MSR010C030.Name = "chk193MSR010C030"
        Me.chk193MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk193MSR010C030.TabIndex = 32
        Me.chk193MSR010C030.Text = "中分類"
        Me.chk193MSR010C030.UseVisualStyleBackColor = True
        '
        'chk185MSR010C030
        '
        Me.chk185MSR010C030.LinkControls = New String() {"msk186MSR010C030", "msk188MSR010C030"}
        Me.chk185MSR010C030.Location = New System.Drawing.Point(20, 226)
        Me.chk185MSR010C030.Name = "chk185MSR010C030"
        Me.chk185MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk185MSR010C030.TabIndex = 24
        Me.chk185MSR010C030.Text = "管理番号"
        Me.chk185MSR010C030.UseVisualStyleBackColor = True
        '
        'chk182MSR010C030
        '
        Me.chk182MSR010C030.Comment = "管理記号"
        Me.chk182MSR010C030.LinkControls = New String() {"cmb183MSR010C030"}
        Me.chk182MSR010C030.Location = New System.Drawing.Point(20, 199)
        Me.chk182MSR010C030.Name = "chk182MSR010C030"
        Me.chk182MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk182MSR010C030.TabIndex = 21
        Me.chk182MSR010C030.Text = "管理記号"
        Me.chk182MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb183MSR010C030
        '
        Me.cmb183MSR010C030.ColWidths = New String() {"3", "20"}
        Me.cmb183MSR010C030.DisplayMember = "CD"
        Me.cmb183MSR010C030.DisplayMemberEx = "NM"
        Me.cmb183MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb183MSR010C030.DropDownWidth = 196
        Me.cmb183MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb183MSR010C030.LinkControl = "lbl184MSR010C030"
        Me.cmb183MSR010C030.Location = New System.Drawing.Point(160, 197)
        Me.cmb183MSR010C030.MaxLength = 3
        Me.cmb183MSR010C030.Name = "cmb183MSR010C030"
        Me.cmb183MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb183MSR010C030.TabIndex = 22
        Me.cmb183MSR010C030.ValueMember = "CD"
        '
        'lbl184MSR010C030
        '
        Me.lbl184MSR010C030.AutoEllipsis = True
        Me.lbl184MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl184MSR010C030.Location = New System.Drawing.Point(218, 198)
        Me.lbl184MSR010C030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl184MSR010C030.Name = "lbl184MSR010C030"
        Me.lbl184MSR010C030.Size = New System.Drawing.Size(135, 20)
        Me.lbl184MSR010C030.TabIndex = 23
        Me.lbl184MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lik181MSR010C030
        '
        Me.lik181MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik181MSR010C030.LinkNextFocusControl = "txt180MSR010C030"
        Me.lik181MSR010C030.Location = New System.Drawing.Point(160, 166)
        Me.lik181MSR010C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik181MSR010C030.Name = "lik181MSR010C030"
        Me.lik181MSR010C030.Size = New System.Drawing.Size(195, 22)
        Me.lik181MSR010C030.TabIndex = 20
        '
        'txt180MSR010C030
        '
        Me.txt180MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt180MSR010C030.Location = New System.Drawing.Point(160, 143)
        Me.txt180MSR010C030.MaxLength = 80
        Me.txt180MSR010C030.Name = "txt180MSR010C030"
        Me.txt180MSR010C030.Size = New System.Drawing.Size(230, 22)
        Me.txt180MSR010C030.TabIndex = 19
        '
        'chk179MSR010C030
        '
        Me.chk179MSR010C030.Comment = "手術名"
        Me.chk179MSR010C030.LinkControls = New String() {"txt180MSR010C030", "lik181MSR010C030"}
        Me.chk179MSR010C030.Location = New System.Drawing.Point(20, 145)
        Me.chk179MSR010C030.Name = "chk179MSR010C030"
        Me.chk179MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk179MSR010C030.TabIndex = 18
        Me.chk179MSR010C030.Text = "手術名"
        Me.chk179MSR010C030.UseVisualStyleBackColor = True
        '
        'chk175MSR010C030
        '
        Me.chk175MSR010C030.LinkControls = New String() {"txt176MSR010C030", "txt178MSR010C030"}
        Me.chk175MSR010C030.Location = New System.Drawing.Point(20, 118)
        Me.chk175MSR010C030.Name = "chk175MSR010C030"
        Me.chk175MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk175MSR010C030.TabIndex = 14
        Me.chk175MSR010C030.Text = "点数表コード"
        Me.chk175MSR010C030.UseVisualStyleBackColor = True
        '
        'txt174MSR010C030
        '
        Me.txt174MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt174MSR010C030.Location = New System.Drawing.Point(244, 89)
        Me.txt174MSR010C030.MaxLength = 5
        Me.txt174MSR010C030.Name = "txt174MSR010C030"
        Me.txt174MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt174MSR010C030.TabIndex = 13
        '
        'txt172MSR010C030
        '
        Me.txt172MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt172MSR010C030.Location = New System.Drawing.Point(160, 89)
        Me.txt172MSR010C030.MaxLength = 5
        Me.txt172MSR010C030.Name = "txt172MSR010C030"
        Me.txt172MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt172MSR010C030.TabIndex = 11
        '
        'lbl173MSR010C030
        '
        Me.lbl173MSR010C030.Location = New System.Drawing.Point(218, 93)
        Me.lbl173MSR010C030.Name = "lbl173MSR010C030"
        Me.lbl173MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl173MSR010C030.TabIndex = 12
        Me.lbl173MSR010C030.Text = "～"
        '
        'chk171MSR010C030
        '
        Me.chk171MSR010C030.LinkControls = New String() {"txt172MSR010C030", "txt174MSR010C030"}
        Me.chk171MSR010C030.Location = New System.Drawing.Point(20, 91)
        Me.chk171MSR010C030.Name = "chk171MSR010C030"
        Me.chk171MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk171MSR010C030.TabIndex = 10
        Me.chk171MSR010C030.Text = "ＩＣＤ９ＣＭ"
        Me.chk171MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb170MSR010C030
        '
        Me.cmb170MSR010C030.ColWidths = New String() {"0", "6"}
        Me.cmb170MSR010C030.DisplayMember = "CHK_NM"
        Me.cmb170MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb170MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb170MSR010C030.DropDownWidth = 55
        Me.cmb170MSR010C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb170MSR010C030.Location = New System.Drawing.Point(160, 62)
        Me.cmb170MSR010C030.MaxLength = 3
        Me.cmb170MSR010C030.Name = "cmb170MSR010C030"
        Me.cmb170MSR010C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb170MSR010C030.TabIndex = 9
        Me.cmb170MSR010C030.ValueMember = "CHK_CD"
        '
        'chk169MSR010C030
        '
        Me.chk169MSR010C030.Comment = "休診"
        Me.chk169MSR010C030.LinkControls = New String() {"cmb170MSR010C030"}
        Me.chk169MSR010C030.Location = New System.Drawing.Point(20, 64)
        Me.chk169MSR010C030.Name = "chk169MSR010C030"
        Me.chk169MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk169MSR010C030.TabIndex = 8
        Me.chk169MSR010C030.Text = "時間外"
        Me.chk169MSR010C030.UseVisualStyleBackColor = True
        '
        'chk166MSR010C030
        '
        Me.chk166MSR010C030.Comment = "予定緊急コード"
        Me.chk166MSR010C030.LinkControls = New String() {"cmb167MSR010C030"}
        Me.chk166MSR010C030.Location = New System.Drawing.Point(20, 37)
        Me.chk166MSR010C030.Name = "chk166MSR010C030"
        Me.chk166MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk166MSR010C030.TabIndex = 5
        Me.chk166MSR010C030.Text = "予定緊急"
        Me.chk166MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb167MSR010C030
        '
        Me.cmb167MSR010C030.ColWidths = New String() {"3", "10"}
        Me.cmb167MSR010C030.DisplayMember = "PLAN_EMERGENCY_CD"
        Me.cmb167MSR010C030.DisplayMemberEx = "PLAN_EMERGENCY_NM"
        Me.cmb167MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb167MSR010C030.DropDownWidth = 119
        Me.cmb167MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb167MSR010C030.LinkControl = "lbl168MSR010C030"
        Me.cmb167MSR010C030.Location = New System.Drawing.Point(160, 35)
        Me.cmb167MSR010C030.MaxLength = 2
        Me.cmb167MSR010C030.Name = "cmb167MSR010C030"
        Me.cmb167MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb167MSR010C030.TabIndex = 6
        Me.cmb167MSR010C030.ValueMember = "PLAN_EMERGENCY_CD"
        '
        'lbl168MSR010C030
        '
        Me.lbl168MSR010C030.AutoEllipsis = True
        Me.lbl168MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl168MSR010C030.Location = New System.Drawing.Point(218, 36)
        Me.lbl168MSR010C030.Name = "lbl168MSR010C030"
        Me.lbl168MSR010C030.Size = New System.Drawing.Size(90, 20)
        Me.lbl168MSR010C030.TabIndex = 7
        Me.lbl168MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb165MSR010C030
        '
        Me.cmb165MSR010C030.ColWidths = New String() {"0", "4"}
        Me.cmb165MSR010C030.DisplayMember = "NOT_NM"
        Me.cmb165MSR010C030.DisplayMemberEx = "NOT_NM"
        Me.cmb165MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb165MSR010C030.DropDownWidth = 48
        Me.cmb165MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb165MSR010C030.Location = New System.Drawing.Point(391, 8)
        Me.cmb165MSR010C030.MaxLength = 3
        Me.cmb165MSR010C030.Name = "cmb165MSR010C030"
        Me.cmb165MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb165MSR010C030.TabIndex = 4
        Me.cmb165MSR010C030.ValueMember = "NOT_CD"
        '
        'chk162MSR010C030
        '
        Me.chk162MSR010C030.Comment = "手術区分コード"
        Me.chk162MSR010C030.LinkControls = New String() {"cmb163MSR010C030", "cmb165MSR010C030"}
        Me.chk162MSR010C030.Location = New System.Drawing.Point(20, 10)
        Me.chk162MSR010C030.Name = "chk162MSR010C030"
        Me.chk162MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk162MSR010C030.TabIndex = 1
        Me.chk162MSR010C030.Text = "手術区分"
        Me.chk162MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb163MSR010C030
        '
        Me.cmb163MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb163MSR010C030.DisplayMember = "OPE_DIV_CD"
        Me.cmb163MSR010C030.DisplayMemberEx = "OPE_DIV_NM"
        Me.cmb163MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb163MSR010C030.DropDownWidth = 188
        Me.cmb163MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb163MSR010C030.LinkControl = "lbl164MSR010C030"
        Me.cmb163MSR010C030.Location = New System.Drawing.Point(160, 8)
        Me.cmb163MSR010C030.MaxLength = 2
        Me.cmb163MSR010C030.Name = "cmb163MSR010C030"
        Me.cmb163MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb163MSR010C030.TabIndex = 2
        Me.cmb163MSR010C030.ValueMember = "OPE_DIV_CD"
        '
        'lbl164MSR010C030
        '
        Me.lbl164MSR010C030.AutoEllipsis = True
        Me.lbl164MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl164MSR010C030.Location = New System.Drawing.Point(218, 9)
        Me.lbl164MSR010C030.Name = "lbl164MSR010C030"
        Me.lbl164MSR010C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl164MSR010C030.TabIndex = 3
        Me.lbl164MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg241MSR010C030
        '
        Me.tpg241MSR010C030.BackColor = System.Drawing.SystemColors.Control
        Me.tpg241MSR010C030.Controls.Add(Me.lbl280MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.cmb279MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.lbl277MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.cmb276MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.lbl274MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.cmb273MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.lbl271MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.cmb270MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk278MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk275MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk272MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk269MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.num256MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.num254MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.lbl255MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.dte268MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.dte266MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.lbl267MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk265MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.dte264MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.dte262MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.lbl263MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk261MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.dte260MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.dte258MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.lbl259MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk257MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk253MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.cmb252MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.lik251MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.txt250MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk249MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.lik248MSR010C030)
    End Sub

End Class
