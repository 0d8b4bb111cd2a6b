Imports TELREMEX


Partial Public Class MSR010C040
    Inherits MSR000C030

    '''<summary>
    '''InitializeComponent
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'cmb236MSR010C040
        '
        Me.cmb236MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb236MSR010C040.FormattingEnabled = True
        Me.cmb236MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb236MSR010C040.LinkControl = ""
        Me.cmb236MSR010C040.Location = New System.Drawing.Point(722, 35)
        Me.cmb236MSR010C040.MaxLength = 3
        Me.cmb236MSR010C040.Name = "cmb236MSR010C040"
        Me.cmb236MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb236MSR010C040.TabIndex = 43
        Me.cmb236MSR010C040.ValueMember = "CHK_CD"
        Me.cmb236MSR010C040.Visible = False
        '
        'chk233MSR010C040
        '
        Me.chk233MSR010C040.Comment = "流産"
        Me.chk233MSR010C040.LinkControls = New String() {"cmb234MSR010C040"}
        Me.chk233MSR010C040.Location = New System.Drawing.Point(566, 10)
        Me.chk233MSR010C040.Name = "chk233MSR010C040"
        Me.chk233MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk233MSR010C040.TabIndex = 40
        Me.chk233MSR010C040.Text = "※分娩児チェック項目１"
        Me.chk233MSR010C040.UseVisualStyleBackColor = True
        Me.chk233MSR010C040.Visible = False
        '
        'cmb234MSR010C040
        '
        Me.cmb234MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb234MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb234MSR010C040.DisplayMemberEx = "CHK_NM"
        Me.cmb234MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb234MSR010C040.DropDownWidth = 55
        Me.cmb234MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb234MSR010C040.FormattingEnabled = True
        Me.cmb234MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb234MSR010C040.LinkControl = ""
        Me.cmb234MSR010C040.Location = New System.Drawing.Point(722, 8)
        Me.cmb234MSR010C040.MaxLength = 3
        Me.cmb234MSR010C040.Name = "cmb234MSR010C040"
        Me.cmb234MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb234MSR010C040.TabIndex = 41
        Me.cmb234MSR010C040.ValueMember = "CHK_CD"
        Me.cmb234MSR010C040.Visible = False
        '
        'chk231MSR010C040
        '
        Me.chk231MSR010C040.Comment = "死産"
        Me.chk231MSR010C040.LinkControls = New String() {"cmb232MSR010C040"}
        Me.chk231MSR010C040.Location = New System.Drawing.Point(20, 334)
        Me.chk231MSR010C040.Name = "chk231MSR010C040"
        Me.chk231MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk231MSR010C040.TabIndex = 38
        Me.chk231MSR010C040.Text = "死産"
        Me.chk231MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb232MSR010C040
        '
        Me.cmb232MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb232MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb232MSR010C040.DisplayMemberEx = "CHK_NM"
        Me.cmb232MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb232MSR010C040.DropDownWidth = 55
        Me.cmb232MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb232MSR010C040.FormattingEnabled = True
        Me.cmb232MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb232MSR010C040.LinkControl = ""
        Me.cmb232MSR010C040.Location = New System.Drawing.Point(160, 332)
        Me.cmb232MSR010C040.MaxLength = 3
        Me.cmb232MSR010C040.Name = "cmb232MSR010C040"
        Me.cmb232MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb232MSR010C040.TabIndex = 39
        Me.cmb232MSR010C040.ValueMember = "CHK_CD"
        '
        'chk229MSR010C040
        '
        Me.chk229MSR010C040.Comment = "奇形"
        Me.chk229MSR010C040.LinkControls = New String() {"cmb230MSR010C040"}
        Me.chk229MSR010C040.Location = New System.Drawing.Point(20, 307)
        Me.chk229MSR010C040.Name = "chk229MSR010C040"
        Me.chk229MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk229MSR010C040.TabIndex = 36
        Me.chk229MSR010C040.Text = "奇形"
        Me.chk229MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb230MSR010C040
        '
        Me.cmb230MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb230MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb230MSR010C040.DisplayMemberEx = "CHK_NM"
        Me.cmb230MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb230MSR010C040.DropDownWidth = 55
        Me.cmb230MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb230MSR010C040.FormattingEnabled = True
        Me.cmb230MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb230MSR010C040.LinkControl = ""
        Me.cmb230MSR010C040.Location = New System.Drawing.Point(160, 305)
        Me.cmb230MSR010C040.MaxLength = 3
        Me.cmb230MSR010C040.Name = "cmb230MSR010C040"
        Me.cmb230MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb230MSR010C040.TabIndex = 37
        Me.cmb230MSR010C040.ValueMember = "CHK_CD"
        '
        'chk227MSR010C040
        '
        Me.chk227MSR010C040.Comment = "未熟"
        Me.chk227MSR010C040.LinkControls = New String() {"cmb228MSR010C040"}
        Me.chk227MSR010C040.Location = New System.Drawing.Point(20, 280)
        Me.chk227MSR010C040.Name = "chk227MSR010C040"
        Me.chk227MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk227MSR010C040.TabIndex = 34
        Me.chk227MSR010C040.Text = "未熟"
        Me.chk227MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb228MSR010C040
        '
        Me.cmb228MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb228MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb228MSR010C040.DisplayMemberEx = "CHK_NM"
        Me.cmb228MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb228MSR010C040.DropDownWidth = 55
        Me.cmb228MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb228MSR010C040.FormattingEnabled = True
        Me.cmb228MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb228MSR010C040.LinkControl = ""
        Me.cmb228MSR010C040.Location = New System.Drawing.Point(160, 278)
        Me.cmb228MSR010C040.MaxLength = 3
        Me.cmb228MSR010C040.Name = "cmb228MSR010C040"
        Me.cmb228MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb228MSR010C040.TabIndex = 35
        Me.cmb228MSR010C040.ValueMember = "CHK_CD"
        '
        'chk224MSR010C040
        '
        Me.chk224MSR010C040.Comment = "アプガー指数コード"
        Me.chk224MSR010C040.LinkControls = New String() {"cmb225MSR010C040"}
        Me.chk224MSR010C040.Location = New System.Drawing.Point(20, 253)
        Me.chk224MSR010C040.Name = "chk224MSR010C040"
        Me.chk224MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk224MSR010C040.TabIndex = 31
        Me.chk224MSR010C040.Text = "アプガー指数５"
        Me.chk224MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb225MSR010C040
        '
        Me.cmb225MSR010C040.ColWidths = New String() {"2", "4"}
        Me.cmb225MSR010C040.DisplayMember = "APGARSCORE_CD"
        Me.cmb225MSR010C040.DisplayMemberEx = "APGARSCORE"
        Me.cmb225MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb225MSR010C040.DropDownWidth = 64
        Me.cmb225MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb225MSR010C040.FormattingEnabled = True
        Me.cmb225MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb225MSR010C040.LinkControl = "lbl226MSR010C040"
        Me.cmb225MSR010C040.Location = New System.Drawing.Point(160, 251)
        Me.cmb225MSR010C040.MaxLength = 2
        Me.cmb225MSR010C040.Name = "cmb225MSR010C040"
        Me.cmb225MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb225MSR010C040.TabIndex = 32
        Me.cmb225MSR010C040.ValueMember = "APGARSCORE_CD"
        '
        'lbl226MSR010C040
        '
        Me.lbl226MSR010C040.AutoEllipsis = True
        Me.lbl226MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl226MSR010C040.Location = New System.Drawing.Point(218, 252)
        Me.lbl226MSR010C040.Name = "lbl226MSR010C040"
        Me.lbl226MSR010C040.Size = New System.Drawing.Size(55, 20)
        Me.lbl226MSR010C040.TabIndex = 33
        Me.lbl226MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk221MSR010C040
        '
        Me.chk221MSR010C040.Comment = "アプガー指数コード"
        Me.chk221MSR010C040.LinkControls = New String() {"cmb222MSR010C040"}
        Me.chk221MSR010C040.Location = New System.Drawing.Point(20, 226)
        Me.chk221MSR010C040.Name = "chk221MSR010C040"
        Me.chk221MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk221MSR010C040.TabIndex = 28
        Me.chk221MSR010C040.Text = "アプガー指数１"
        Me.chk221MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb222MSR010C040
        '
        Me.cmb222MSR010C040.ColWidths = New String() {"2", "4"}
        Me.cmb222MSR010C040.DisplayMember = "APGARSCORE_CD"
        Me.cmb222MSR010C040.DisplayMemberEx = "APGARSCORE"
        Me.cmb222MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb222MSR010C040.DropDownWidth = 64
        Me.cmb222MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb222MSR010C040.FormattingEnabled = True
        Me.cmb222MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb222MSR010C040.LinkControl = "lbl223MSR010C040"
        Me.cmb222MSR010C040.Location = New System.Drawing.Point(160, 224)
        Me.cmb222MSR010C040.MaxLength = 2
        Me.cmb222MSR010C040.Name = "cmb222MSR010C040"
        Me.cmb222MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb222MSR010C040.TabIndex = 29
        Me.cmb222MSR010C040.ValueMember = "APGARSCORE_CD"
        '
        'lbl223MSR010C040
        '
        Me.lbl223MSR010C040.AutoEllipsis = True
        Me.lbl223MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl223MSR010C040.Location = New System.Drawing.Point(218, 225)
        Me.lbl223MSR010C040.Name = "lbl223MSR010C040"
        Me.lbl223MSR010C040.Size = New System.Drawing.Size(55, 20)
        Me.lbl223MSR010C040.TabIndex = 30
        Me.lbl223MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num220MSR010C040
        '
        Me.num220MSR010C040.CommaFormat = True
        Me.num220MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num220MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num220MSR010C040.Location = New System.Drawing.Point(263, 197)
        Me.num220MSR010C040.Maximum = "99999"
        Me.num220MSR010C040.MaxLength = 6
        Me.num220MSR010C040.Minimum = "0"
        Me.num220MSR010C040.Name = "num220MSR010C040"
        Me.num220MSR010C040.Size = New System.Drawing.Size(75, 22)
        Me.num220MSR010C040.TabIndex = 27
        Me.num220MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl219MSR010C040
        '
        Me.lbl219MSR010C040.Location = New System.Drawing.Point(237, 201)
        Me.lbl219MSR010C040.Name = "lbl219MSR010C040"
        Me.lbl219MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl219MSR010C040.TabIndex = 26
        Me.lbl219MSR010C040.Text = "～"
        '
        'num218MSR010C040
        '
        Me.num218MSR010C040.CommaFormat = True
        Me.num218MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num218MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num218MSR010C040.Location = New System.Drawing.Point(160, 197)
        Me.num218MSR010C040.Maximum = "99999"
        Me.num218MSR010C040.MaxLength = 6
        Me.num218MSR010C040.Minimum = "0"
        Me.num218MSR010C040.Name = "num218MSR010C040"
        Me.num218MSR010C040.Size = New System.Drawing.Size(75, 22)
        Me.num218MSR010C040.TabIndex = 25
        Me.num218MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk217MSR010C040
        '
        Me.chk217MSR010C040.Comment = "新生児体重"
        Me.chk217MSR010C040.LinkControls = New String() {"num218MSR010C040", "num220MSR010C040"}
        Me.chk217MSR010C040.Location = New System.Drawing.Point(20, 199)
        Me.chk217MSR010C040.Name = "chk217MSR010C040"
        Me.chk217MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk217MSR010C040.TabIndex = 24
        Me.chk217MSR010C040.Text = "体重"
        Me.chk217MSR010C040.UseVisualStyleBackColor = True
        '
        'num216MSR010C040
        '
        Me.num216MSR010C040.CommaFormat = True
        Me.num216MSR010C040.DecimalPlaces = 1
        Me.num216MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num216MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num216MSR010C040.Location = New System.Drawing.Point(243, 170)
        Me.num216MSR010C040.Maximum = "99.9"
        Me.num216MSR010C040.MaxLength = 4
        Me.num216MSR010C040.Minimum = "0"
        Me.num216MSR010C040.Name = "num216MSR010C040"
        Me.num216MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num216MSR010C040.TabIndex = 23
        Me.num216MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl215MSR010C040
        '
        Me.lbl215MSR010C040.Location = New System.Drawing.Point(217, 174)
        Me.lbl215MSR010C040.Name = "lbl215MSR010C040"
        Me.lbl215MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl215MSR010C040.TabIndex = 22
        Me.lbl215MSR010C040.Text = "～"
        '
        'num214MSR010C040
        '
        Me.num214MSR010C040.CommaFormat = True
        Me.num214MSR010C040.DecimalPlaces = 1
        Me.num214MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num214MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num214MSR010C040.Location = New System.Drawing.Point(160, 170)
        Me.num214MSR010C040.Maximum = "99.9"
        Me.num214MSR010C040.MaxLength = 4
        Me.num214MSR010C040.Minimum = "0"
        Me.num214MSR010C040.Name = "num214MSR010C040"
        Me.num214MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num214MSR010C040.TabIndex = 21
        Me.num214MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk213MSR010C040
        '
        Me.chk213MSR010C040.Comment = "身長"
        Me.chk213MSR010C040.LinkControls = New String() {"num214MSR010C040", "num216MSR010C040"}
        Me.chk213MSR010C040.Location = New System.Drawing.Point(20, 172)
        Me.chk213MSR010C040.Name = "chk213MSR010C040"
        Me.chk213MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk213MSR010C040.TabIndex = 20
        Me.chk213MSR010C040.Text = "身長"
        Me.chk213MSR010C040.UseVisualStyleBackColor = True
        '
        'msk212MSR010C040
        '
        Me.msk212MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk212MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk212MSR010C040.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk212MSR010C040.Location = New System.Drawing.Point(160, 143)
        Me.msk212MSR010C040.Mask = "9999999999"
        Me.msk212MSR010C040.Name = "msk212MSR010C040"
        Me.msk212MSR010C040.ResetOnSpace = False
        Me.msk212MSR010C040.Size = New System.Drawing.Size(86, 22)
        Me.msk212MSR010C040.TabIndex = 19
        '
        'chk211MSR010C040
        '
        Me.chk211MSR010C040.LinkControls = New String() {"msk212MSR010C040"}
        Me.chk211MSR010C040.Location = New System.Drawing.Point(20, 145)
        Me.chk211MSR010C040.Name = "chk211MSR010C040"
        Me.chk211MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk211MSR010C040.TabIndex = 18
        Me.chk211MSR010C040.Text = "患者番号"
        Me.chk211MSR010C040.UseVisualStyleBackColor = True
        '
        'txt210MSR010C040
        '
        Me.txt210MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt210MSR010C040.Location = New System.Drawing.Point(274, 116)
        Me.txt210MSR010C040.MaxLength = 10
        Me.txt210MSR010C040.Name = "txt210MSR010C040"
        Me.txt210MSR010C040.Size = New System.Drawing.Size(86, 22)
        Me.txt210MSR010C040.TabIndex = 17
        '
        'txt208MSR010C040
        '
        Me.txt208MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt208MSR010C040.Location = New System.Drawing.Point(160, 116)
        Me.txt208MSR010C040.MaxLength = 10
        Me.txt208MSR010C040.Name = "txt208MSR010C040"
        Me.txt208MSR010C040.Size = New System.Drawing.Size(86, 22)
        Me.txt208MSR010C040.TabIndex = 15
        '
        'lbl209MSR010C040
        '
        Me.lbl209MSR010C040.Location = New System.Drawing.Point(248, 120)
        Me.lbl209MSR010C040.Name = "lbl209MSR010C040"
        Me.lbl209MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl209MSR010C040.TabIndex = 16
        Me.lbl209MSR010C040.Text = "～"
        '
        'chk207MSR010C040
        '
        Me.chk207MSR010C040.LinkControls = New String() {"txt208MSR010C040", "txt210MSR010C040"}
        Me.chk207MSR010C040.Location = New System.Drawing.Point(20, 118)
        Me.chk207MSR010C040.Name = "chk207MSR010C040"
        Me.chk207MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk207MSR010C040.TabIndex = 14
        Me.chk207MSR010C040.Text = "新生児番号"
        Me.chk207MSR010C040.UseVisualStyleBackColor = True
        '
        'chk204MSR010C040
        '
        Me.chk204MSR010C040.Comment = "Ｒｈコード"
        Me.chk204MSR010C040.LinkControls = New String() {"cmb205MSR010C040"}
        Me.chk204MSR010C040.Location = New System.Drawing.Point(20, 91)
        Me.chk204MSR010C040.Name = "chk204MSR010C040"
        Me.chk204MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk204MSR010C040.TabIndex = 11
        Me.chk204MSR010C040.Text = "Ｒｈ"
        Me.chk204MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb205MSR010C040
        '
        Me.cmb205MSR010C040.ColWidths = New String() {"1", "4"}
        Me.cmb205MSR010C040.DisplayMember = "RH_CD"
        Me.cmb205MSR010C040.DisplayMemberEx = "RH_NM"
        Me.cmb205MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb205MSR010C040.DropDownWidth = 57
        Me.cmb205MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb205MSR010C040.FormattingEnabled = True
        Me.cmb205MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb205MSR010C040.LinkControl = "lbl206MSR010C040"
        Me.cmb205MSR010C040.Location = New System.Drawing.Point(160, 89)
        Me.cmb205MSR010C040.MaxLength = 1
        Me.cmb205MSR010C040.Name = "cmb205MSR010C040"
        Me.cmb205MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb205MSR010C040.TabIndex = 12
        Me.cmb205MSR010C040.ValueMember = "RH_CD"
        '
        'lbl206MSR010C040
        '
        Me.lbl206MSR010C040.AutoEllipsis = True
        Me.lbl206MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl206MSR010C040.Location = New System.Drawing.Point(218, 90)
        Me.lbl206MSR010C040.Name = "lbl206MSR010C040"
        Me.lbl206MSR010C040.Size = New System.Drawing.Size(55, 20)
        Me.lbl206MSR010C040.TabIndex = 13
        Me.lbl206MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk201MSR010C040
        '
        Me.chk201MSR010C040.Comment = "血液型コード"
        Me.chk201MSR010C040.LinkControls = New String() {"cmb202MSR010C040"}
        Me.chk201MSR010C040.Location = New System.Drawing.Point(20, 64)
        Me.chk201MSR010C040.Name = "chk201MSR010C040"
        Me.chk201MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk201MSR010C040.TabIndex = 8
        Me.chk201MSR010C040.Text = "血液型"
        Me.chk201MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb202MSR010C040
        '
        Me.cmb202MSR010C040.ColWidths = New String() {"1", "4"}
        Me.cmb202MSR010C040.DisplayMember = "BLOODTYPE_CD"
        Me.cmb202MSR010C040.DisplayMemberEx = "BLOODTYPE_NM"
        Me.cmb202MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb202MSR010C040.DropDownWidth = 57
        Me.cmb202MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb202MSR010C040.FormattingEnabled = True
        Me.cmb202MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb202MSR010C040.LinkControl = "lbl203MSR010C040"
        Me.cmb202MSR010C040.Location = New System.Drawing.Point(160, 62)
        Me.cmb202MSR010C040.MaxLength = 1
        Me.cmb202MSR010C040.Name = "cmb202MSR010C040"
        Me.cmb202MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb202MSR010C040.TabIndex = 9
        Me.cmb202MSR010C040.ValueMember = "BLOODTYPE_CD"
        '
        'lbl203MSR010C040
        '
        Me.lbl203MSR010C040.AutoEllipsis = True
        Me.lbl203MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl203MSR010C040.Location = New System.Drawing.Point(218, 63)
        Me.lbl203MSR010C040.Name = "lbl203MSR010C040"
        Me.lbl203MSR010C040.Size = New System.Drawing.Size(55, 20)
        Me.lbl203MSR010C040.TabIndex = 10
        Me.lbl203MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk194MSR010C040
        '
        Me.chk194MSR010C040.Comment = "性別コード"
        Me.chk194MSR010C040.LinkControls = New String() {"cmb195MSR010C040"}
        Me.chk194MSR010C040.Location = New System.Drawing.Point(20, 10)
        Me.chk194MSR010C040.Name = "chk194MSR010C040"
        Me.chk194MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk194MSR010C040.TabIndex = 1
        Me.chk194MSR010C040.Text = "性別"
        Me.chk194MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb195MSR010C040
        '
        Me.cmb195MSR010C040.ColWidths = New String() {"1", "4"}
        Me.cmb195MSR010C040.DisplayMember = "GENDER_CD"
        Me.cmb195MSR010C040.DisplayMemberEx = "GENDER_NM"
        Me.cmb195MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb195MSR010C040.DropDownWidth = 57
        Me.cmb195MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb195MSR010C040.FormattingEnabled = True
        Me.cmb195MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb195MSR010C040.LinkControl = "lbl196MSR010C040"
        Me.cmb195MSR010C040.Location = New System.Drawing.Point(160, 8)
        Me.cmb195MSR010C040.MaxLength = 1
        Me.cmb195MSR010C040.Name = "cmb195MSR010C040"
        Me.cmb195MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb195MSR010C040.TabIndex = 2
        Me.cmb195MSR010C040.ValueMember = "GENDER_CD"
        '
        'lbl196MSR010C040
        '
        Me.lbl196MSR010C040.AutoEllipsis = True
        Me.lbl196MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl196MSR010C040.Location = New System.Drawing.Point(218, 9)
        Me.lbl196MSR010C040.Name = "lbl196MSR010C040"
        Me.lbl196MSR010C040.Size = New System.Drawing.Size(55, 20)
        Me.lbl196MSR010C040.TabIndex = 3
        Me.lbl196MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte200MSR010C040
        '
        Me.dte200MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte200MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte200MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte200MSR010C040.Location = New System.Drawing.Point(298, 35)
        Me.dte200MSR010C040.Name = "dte200MSR010C040"
        Me.dte200MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte200MSR010C040.TabIndex = 7
        '
        'dte198MSR010C040
        '
        Me.dte198MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte198MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte198MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte198MSR010C040.Location = New System.Drawing.Point(160, 35)
        Me.dte198MSR010C040.Name = "dte198MSR010C040"
        Me.dte198MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte198MSR010C040.TabIndex = 5
        Me.dte198MSR010C040.ToDateLinkControl = "dte200MSR010C040"
        '
        'lbl199MSR010C040
        '
        Me.lbl199MSR010C040.Location = New System.Drawing.Point(272, 40)
        Me.lbl199MSR010C040.Name = "lbl199MSR010C040"
        Me.lbl199MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl199MSR010C040.TabIndex = 6
        Me.lbl199MSR010C040.Text = "～"
        '
        'chk197MSR010C040
        '
        Me.chk197MSR010C040.Comment = "分娩日"
        Me.chk197MSR010C040.LinkControls = New String() {"dte198MSR010C040", "dte200MSR010C040"}
        Me.chk197MSR010C040.Location = New System.Drawing.Point(20, 37)
        Me.chk197MSR010C040.Name = "chk197MSR010C040"
        Me.chk197MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk197MSR010C040.TabIndex = 4
        Me.chk197MSR010C040.Text = "分娩日"
        Me.chk197MSR010C040.UseVisualStyleBackColor = True
        '
        'tpg263MSR010C040
        '
        Me.tpg263MSR010C040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg263MSR010C040.Controls.Add(Me.dte316MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.dte314MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl315MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk313MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num312MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl311MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num310MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk309MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk306MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.cmb307MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl308MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num305MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl304MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num303MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk302MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk285MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.cmb286MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl287MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl301MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num300MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl299MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num298MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl297MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl296MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num295MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl294MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num293MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk292MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.dte291MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.dte289MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl290MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk288MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num284MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl283MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num282MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk281MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk264MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.cmb265MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl266MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl280MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num279MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl278MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num277MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl276MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl275MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num274MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl273MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.num272MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk271MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.dte270MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.dte268MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.lbl269MSR010C040)
        Me.tpg263MSR010C040.Controls.Add(Me.chk267MSR010C040)
        Me.tpg263MSR010C040.Location = New System.Drawing.Point(4, 25)
        Me.tpg263MSR010C040.Name = "tpg263MSR010C040"
        Me.tpg263MSR010C040.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg263MSR010C040.Size = New System.Drawing.Size(1132, 411)
        Me.tpg263MSR010C040.TabIndex = 7
        Me.tpg263MSR010C040.Text = "救命救急"
        '
        'dte316MSR010C040
        '
        Me.dte316MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte316MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte316MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte316MSR010C040.Location = New System.Drawing.Point(844, 278)
        Me.dte316MSR010C040.Name = "dte316MSR010C040"
        Me.dte316MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte316MSR010C040.TabIndex = 53
        '
        'dte314MSR010C040
        '
        Me.dte314MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte314MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte314MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte314MSR010C040.Location = New System.Drawing.Point(706, 278)
        Me.dte314MSR010C040.Name = "dte314MSR010C040"
        Me.dte314MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte314MSR010C040.TabIndex = 51
        Me.dte314MSR010C040.ToDateLinkControl = "dte316MSR010C040"
        '
        'lbl315MSR010C040
        '
        Me.lbl315MSR010C040.Location = New System.Drawing.Point(818, 283)
        Me.lbl315MSR010C040.Name = "lbl315MSR010C040"
        Me.lbl315MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl315MSR010C040.TabIndex = 52
        Me.lbl315MSR010C040.Text = "～"
        '
        'chk313MSR010C040
        '
        Me.chk313MSR010C040.Comment = "最終更新日"
        Me.chk313MSR010C040.LinkControls = New String() {"dte314MSR010C040", "dte316MSR010C040"}
        Me.chk313MSR010C040.Location = New System.Drawing.Point(566, 280)
        Me.chk313MSR010C040.Name = "chk313MSR010C040"
        Me.chk313MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk313MSR010C040.TabIndex = 50
        Me.chk313MSR010C040.Text = "最終更新日"
        Me.chk313MSR010C040.UseVisualStyleBackColor = True
        '
        'num312MSR010C040
        '
        Me.num312MSR010C040.CommaFormat = True
        Me.num312MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num312MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num312MSR010C040.Location = New System.Drawing.Point(809, 35)
        Me.num312MSR010C040.Maximum = "99999"
        Me.num312MSR010C040.MaxLength = 6
        Me.num312MSR010C040.Minimum = "0"
        Me.num312MSR010C040.Name = "num312MSR010C040"
        Me.num312MSR010C040.Size = New System.Drawing.Size(75, 22)
        Me.num312MSR010C040.TabIndex = 49
        Me.num312MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl311MSR010C040
        '
        Me.lbl311MSR010C040.Location = New System.Drawing.Point(783, 39)
        Me.lbl311MSR010C040.Name = "lbl311MSR010C040"
        Me.lbl311MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl311MSR010C040.TabIndex = 48
        Me.lbl311MSR010C040.Text = "～"
        '
        'num310MSR010C040
        '
        Me.num310MSR010C040.CommaFormat = True
        Me.num310MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num310MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num310MSR010C040.Location = New System.Drawing.Point(706, 35)
        Me.num310MSR010C040.Maximum = "99999"
        Me.num310MSR010C040.MaxLength = 6
        Me.num310MSR010C040.Minimum = "0"
        Me.num310MSR010C040.Name = "num310MSR010C040"
        Me.num310MSR010C040.Size = New System.Drawing.Size(75, 22)
        Me.num310MSR010C040.TabIndex = 47
        Me.num310MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk309MSR010C040
        '
        Me.chk309MSR010C040.Comment = "在室日数"
        Me.chk309MSR010C040.LinkControls = New String() {"num310MSR010C040", "num312MSR010C040"}
        Me.chk309MSR010C040.Location = New System.Drawing.Point(566, 37)
        Me.chk309MSR010C040.Name = "chk309MSR010C040"
        Me.chk309MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk309MSR010C040.TabIndex = 46
        Me.chk309MSR010C040.Text = "在室日数"
        Me.chk309MSR010C040.UseVisualStyleBackColor = True
        '
        'chk306MSR010C040
        '
        Me.chk306MSR010C040.Comment = "重症区分コード"
        Me.chk306MSR010C040.LinkControls = New String() {"cmb307MSR010C040"}
        Me.chk306MSR010C040.Location = New System.Drawing.Point(566, 10)
        Me.chk306MSR010C040.Name = "chk306MSR010C040"
        Me.chk306MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk306MSR010C040.TabIndex = 43
        Me.chk306MSR010C040.Text = "重症区分"
        Me.chk306MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb307MSR010C040
        '
        Me.cmb307MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb307MSR010C040.DisplayMember = "SEVERE_DIV_CD"
        Me.cmb307MSR010C040.DisplayMemberEx = "SEVERE_DIV_NM"
        Me.cmb307MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb307MSR010C040.DropDownWidth = 188
        Me.cmb307MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb307MSR010C040.FormattingEnabled = True
        Me.cmb307MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb307MSR010C040.LinkControl = "lbl308MSR010C040"
        Me.cmb307MSR010C040.Location = New System.Drawing.Point(706, 8)
        Me.cmb307MSR010C040.MaxLength = 2
        Me.cmb307MSR010C040.Name = "cmb307MSR010C040"
        Me.cmb307MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb307MSR010C040.TabIndex = 44
        Me.cmb307MSR010C040.ValueMember = "SEVERE_DIV_CD"
        '
        'lbl308MSR010C040
        '
        Me.lbl308MSR010C040.AutoEllipsis = True
        Me.lbl308MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl308MSR010C040.Location = New System.Drawing.Point(764, 9)
        Me.lbl308MSR010C040.Name = "lbl308MSR010C040"
        Me.lbl308MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl308MSR010C040.TabIndex = 45
        Me.lbl308MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num305MSR010C040
        '
        Me.num305MSR010C040.CommaFormat = True
        Me.num305MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num305MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num305MSR010C040.Location = New System.Drawing.Point(243, 197)
        Me.num305MSR010C040.Maximum = "999"
        Me.num305MSR010C040.MaxLength = 3
        Me.num305MSR010C040.Minimum = "0"
        Me.num305MSR010C040.Name = "num305MSR010C040"
        Me.num305MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num305MSR010C040.TabIndex = 42
        Me.num305MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl304MSR010C040
        '
        Me.lbl304MSR010C040.Location = New System.Drawing.Point(217, 201)
        Me.lbl304MSR010C040.Name = "lbl304MSR010C040"
        Me.lbl304MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl304MSR010C040.TabIndex = 41
        Me.lbl304MSR010C040.Text = "～"
        '
        'num303MSR010C040
        '
        Me.num303MSR010C040.CommaFormat = True
        Me.num303MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num303MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num303MSR010C040.Location = New System.Drawing.Point(160, 197)
        Me.num303MSR010C040.Maximum = "999"
        Me.num303MSR010C040.MaxLength = 3
        Me.num303MSR010C040.Minimum = "0"
        Me.num303MSR010C040.Name = "num303MSR010C040"
        Me.num303MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num303MSR010C040.TabIndex = 40
        Me.num303MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk302MSR010C040
        '
        Me.chk302MSR010C040.Comment = "退室時日齢"
        Me.chk302MSR010C040.LinkControls = New String() {"num303MSR010C040", "num305MSR010C040"}
        Me.chk302MSR010C040.Location = New System.Drawing.Point(20, 199)
        Me.chk302MSR010C040.Name = "chk302MSR010C040"
        Me.chk302MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk302MSR010C040.TabIndex = 39
        Me.chk302MSR010C040.Text = "退室時日齢"
        Me.chk302MSR010C040.UseVisualStyleBackColor = True
        '
        'chk285MSR010C040
        '
        Me.chk285MSR010C040.Comment = "出法コード"
    End Sub

End Class
