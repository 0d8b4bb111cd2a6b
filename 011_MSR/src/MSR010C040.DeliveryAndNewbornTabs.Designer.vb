Partial Class MSR010C040
    Inherits MSR.MSR000C030

    '''<summary>
    '''デザイナーサポートに必要なメソッドです。
    '''このメソッドの内容をコード エディターで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.cmb156MSR010C040.Location = New System.Drawing.Point(160, 143)
        Me.cmb156MSR010C040.MaxLength = 2
        Me.cmb156MSR010C040.Name = "cmb156MSR010C040"
        Me.cmb156MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb156MSR010C040.TabIndex = 31
        Me.cmb156MSR010C040.ValueMember = "CNT_CD"
        Me.cmb156MSR010C040.Visible = False
        'lbl157MSR010C040
        Me.lbl157MSR010C040.AutoEllipsis = True
        Me.lbl157MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl157MSR010C040.Location = New System.Drawing.Point(218, 144)
        Me.lbl157MSR010C040.Name = "lbl157MSR010C040"
        Me.lbl157MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl157MSR010C040.TabIndex = 32
        Me.lbl157MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl157MSR010C040.Visible = False
        'chk152MSR010C040
        Me.chk152MSR010C040.Comment = "内容コード"
        Me.chk152MSR010C040.LinkControls = New String() {"cmb153MSR010C040"}
        Me.chk152MSR010C040.Location = New System.Drawing.Point(20, 118)
        Me.chk152MSR010C040.Name = "chk152MSR010C040"
        Me.chk152MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk152MSR010C040.TabIndex = 27
        Me.chk152MSR010C040.Text = "※分娩様式１－"
        Me.chk152MSR010C040.UseVisualStyleBackColor = True
        Me.chk152MSR010C040.Visible = False
        'cmb153MSR010C040
        Me.cmb153MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb153MSR010C040.DisplayMember = "CNT_CD"
        Me.cmb153MSR010C040.DisplayMemberEx = "CNT_NM"
        Me.cmb153MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb153MSR010C040.DropDownWidth = 188
        Me.cmb153MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb153MSR010C040.FormattingEnabled = True
        Me.cmb153MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb153MSR010C040.LinkControl = "lbl154MSR010C040"
        Me.cmb153MSR010C040.Location = New System.Drawing.Point(160, 116)
        Me.cmb153MSR010C040.MaxLength = 2
        Me.cmb153MSR010C040.Name = "cmb153MSR010C040"
        Me.cmb153MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb153MSR010C040.TabIndex = 28
        Me.cmb153MSR010C040.ValueMember = "CNT_CD"
        Me.cmb153MSR010C040.Visible = False
        'lbl154MSR010C040
        Me.lbl154MSR010C040.AutoEllipsis = True
        Me.lbl154MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl154MSR010C040.Location = New System.Drawing.Point(218, 117)
        Me.lbl154MSR010C040.Name = "lbl154MSR010C040"
        Me.lbl154MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl154MSR010C040.TabIndex = 29
        Me.lbl154MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl154MSR010C040.Visible = False
        'txt151MSR010C040
        Me.txt151MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt151MSR010C040.Location = New System.Drawing.Point(160, 89)
        Me.txt151MSR010C040.MaxLength = 10
        Me.txt151MSR010C040.Name = "txt151MSR010C040"
        Me.txt151MSR010C040.Size = New System.Drawing.Size(280, 22)
        Me.txt151MSR010C040.TabIndex = 26
        'chk150MSR010C040
        Me.chk150MSR010C040.Comment = "備考"
        Me.chk150MSR010C040.LinkControls = New String() {"txt151MSR010C040"}
        Me.chk150MSR010C040.Location = New System.Drawing.Point(20, 91)
        Me.chk150MSR010C040.Name = "chk150MSR010C040"
        Me.chk150MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk150MSR010C040.TabIndex = 25
        Me.chk150MSR010C040.Text = "備考"
        Me.chk150MSR010C040.UseVisualStyleBackColor = True
        'num148MSR010C040
        Me.num148MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num148MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num148MSR010C040.Location = New System.Drawing.Point(434, 62)
        Me.num148MSR010C040.Maximum = "999"
        Me.num148MSR010C040.MaxLength = 3
        Me.num148MSR010C040.Minimum = "0"
        Me.num148MSR010C040.Name = "num148MSR010C040"
        Me.num148MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num148MSR010C040.TabIndex = 23
        Me.num148MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lbl147MSR010C040
        Me.lbl147MSR010C040.Location = New System.Drawing.Point(408, 66)
        Me.lbl147MSR010C040.Name = "lbl147MSR010C040"
        Me.lbl147MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl147MSR010C040.TabIndex = 22
        Me.lbl147MSR010C040.Text = "週"
        'num146MSR010C040
        Me.num146MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num146MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num146MSR010C040.Location = New System.Drawing.Point(351, 62)
        Me.num146MSR010C040.Maximum = "999"
        Me.num146MSR010C040.MaxLength = 3
        Me.num146MSR010C040.Minimum = "0"
        Me.num146MSR010C040.Name = "num146MSR010C040"
        Me.num146MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num146MSR010C040.TabIndex = 21
        Me.num146MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lbl145MSR010C040
        Me.lbl145MSR010C040.Location = New System.Drawing.Point(325, 66)
        Me.lbl145MSR010C040.Name = "lbl145MSR010C040"
        Me.lbl145MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl145MSR010C040.TabIndex = 20
        Me.lbl145MSR010C040.Text = "～"
        'lbl144MSR010C040
        Me.lbl144MSR010C040.Location = New System.Drawing.Point(300, 66)
        Me.lbl144MSR010C040.Name = "lbl144MSR010C040"
        Me.lbl144MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl144MSR010C040.TabIndex = 19
        Me.lbl144MSR010C040.Text = "日"
        'num143MSR010C040
        Me.num143MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num143MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num143MSR010C040.Location = New System.Drawing.Point(243, 62)
        Me.num143MSR010C040.Maximum = "999"
        Me.num143MSR010C040.MaxLength = 3
        Me.num143MSR010C040.Minimum = "0"
        Me.num143MSR010C040.Name = "num143MSR010C040"
        Me.num143MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num143MSR010C040.TabIndex = 18
        Me.num143MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lbl142MSR010C040
        Me.lbl142MSR010C040.Location = New System.Drawing.Point(217, 66)
        Me.lbl142MSR010C040.Name = "lbl142MSR010C040"
        Me.lbl142MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl142MSR010C040.TabIndex = 17
        Me.lbl142MSR010C040.Text = "週"
        'num141MSR010C040
        Me.num141MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num141MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num141MSR010C040.Location = New System.Drawing.Point(160, 62)
        Me.num141MSR010C040.Maximum = "999"
        Me.num141MSR010C040.MaxLength = 3
        Me.num141MSR010C040.Minimum = "0"
        Me.num141MSR010C040.Name = "num141MSR010C040"
        Me.num141MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num141MSR010C040.TabIndex = 16
        Me.num141MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'chk140MSR010C040
        Me.chk140MSR010C040.Comment = "在胎日数"
        Me.chk140MSR010C040.LinkControls = New String() {"num141MSR010C040", "num143MSR010C040", "num146MSR010C040", "num148MSR010C040"}
        Me.chk140MSR010C040.Location = New System.Drawing.Point(20, 64)
        Me.chk140MSR010C040.Name = "chk140MSR010C040"
        Me.chk140MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk140MSR010C040.TabIndex = 15
        Me.chk140MSR010C040.Text = "在胎日数"
        Me.chk140MSR010C040.UseVisualStyleBackColor = True
        'lbl139MSR010C040
        Me.lbl139MSR010C040.Location = New System.Drawing.Point(491, 39)
        Me.lbl139MSR010C040.Name = "lbl139MSR010C040"
        Me.lbl139MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl139MSR010C040.TabIndex = 14
        Me.lbl139MSR010C040.Text = "月"
        'num138MSR010C040
        Me.num138MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num138MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num138MSR010C040.Location = New System.Drawing.Point(434, 35)
        Me.num138MSR010C040.Maximum = "99"
        Me.num138MSR010C040.MaxLength = 2
        Me.num138MSR010C040.Minimum = "0"
        Me.num138MSR010C040.Name = "num138MSR010C040"
        Me.num138MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num138MSR010C040.TabIndex = 13
        Me.num138MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lbl137MSR010C040
        Me.lbl137MSR010C040.Location = New System.Drawing.Point(408, 39)
        Me.lbl137MSR010C040.Name = "lbl137MSR010C040"
        Me.lbl137MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl137MSR010C040.TabIndex = 12
        Me.lbl137MSR010C040.Text = "歳"
        'num136MSR010C040
        Me.num136MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num136MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num136MSR010C040.Location = New System.Drawing.Point(351, 35)
        Me.num136MSR010C040.Maximum = "999"
        Me.num136MSR010C040.MaxLength = 3
        Me.num136MSR010C040.Minimum = "0"
        Me.num136MSR010C040.Name = "num136MSR010C040"
        Me.num136MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num136MSR010C040.TabIndex = 11
        Me.num136MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lbl135MSR010C040
        Me.lbl135MSR010C040.Location = New System.Drawing.Point(325, 39)
        Me.lbl135MSR010C040.Name = "lbl135MSR010C040"
        Me.lbl135MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl135MSR010C040.TabIndex = 10
        Me.lbl135MSR010C040.Text = "～"
        'lbl134MSR010C040
        Me.lbl134MSR010C040.Location = New System.Drawing.Point(300, 39)
        Me.lbl134MSR010C040.Name = "lbl134MSR010C040"
        Me.lbl134MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl134MSR010C040.TabIndex = 9
        Me.lbl134MSR010C040.Text = "月"
        'num133MSR010C040
        Me.num133MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num133MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num133MSR010C040.Location = New System.Drawing.Point(243, 35)
        Me.num133MSR010C040.Maximum = "99"
        Me.num133MSR010C040.MaxLength = 2
        Me.num133MSR010C040.Minimum = "0"
        Me.num133MSR010C040.Name = "num133MSR010C040"
        Me.num133MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num133MSR010C040.TabIndex = 8
        Me.num133MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lbl132MSR010C040
        Me.lbl132MSR010C040.Location = New System.Drawing.Point(217, 39)
        Me.lbl132MSR010C040.Name = "lbl132MSR010C040"
        Me.lbl132MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl132MSR010C040.TabIndex = 7
        Me.lbl132MSR010C040.Text = "歳"
        'num131MSR010C040
        Me.num131MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num131MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num131MSR010C040.Location = New System.Drawing.Point(160, 35)
        Me.num131MSR010C040.Maximum = "999"
        Me.num131MSR010C040.MaxLength = 3
        Me.num131MSR010C040.Minimum = "0"
        Me.num131MSR010C040.Name = "num131MSR010C040"
        Me.num131MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num131MSR010C040.TabIndex = 6
        Me.num131MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'chk130MSR010C040
        Me.chk130MSR010C040.Comment = "分娩時年齢"
        Me.chk130MSR010C040.LinkControls = New String() {"num131MSR010C040", "num133MSR010C040", "num136MSR010C040", "num138MSR010C040"}
        Me.chk130MSR010C040.Location = New System.Drawing.Point(20, 37)
        Me.chk130MSR010C040.Name = "chk130MSR010C040"
        Me.chk130MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk130MSR010C040.TabIndex = 5
        Me.chk130MSR010C040.Text = "分娩時年齢"
        Me.chk130MSR010C040.UseVisualStyleBackColor = True
        'dte129MSR010C040
        Me.dte129MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte129MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte129MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte129MSR010C040.Location = New System.Drawing.Point(298, 8)
        Me.dte129MSR010C040.Name = "dte129MSR010C040"
        Me.dte129MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte129MSR010C040.TabIndex = 4
        'dte127MSR010C040
        Me.dte127MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte127MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte127MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte127MSR010C040.Location = New System.Drawing.Point(160, 8)
        Me.dte127MSR010C040.Name = "dte127MSR010C040"
        Me.dte127MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte127MSR010C040.TabIndex = 2
        Me.dte127MSR010C040.ToDateLinkControl = "dte129MSR010C040"
        'lbl128MSR010C040
        Me.lbl128MSR010C040.Location = New System.Drawing.Point(272, 13)
        Me.lbl128MSR010C040.Name = "lbl128MSR010C040"
        Me.lbl128MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl128MSR010C040.TabIndex = 3
        Me.lbl128MSR010C040.Text = "～"
        'chk126MSR010C040
        Me.chk126MSR010C040.Comment = "分娩日"
        Me.chk126MSR010C040.LinkControls = New String() {"dte127MSR010C040", "dte129MSR010C040"}
        Me.chk126MSR010C040.Location = New System.Drawing.Point(20, 10)
        Me.chk126MSR010C040.Name = "chk126MSR010C040"
        Me.chk126MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk126MSR010C040.TabIndex = 1
        Me.chk126MSR010C040.Text = "分娩日"
        Me.chk126MSR010C040.UseVisualStyleBackColor = True
        'tpg193MSR010C040
        Me.tpg193MSR010C040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg193MSR010C040.Controls.Add(Me.dte262MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.dte260MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl261MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk259MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb258MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lik257MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.txt256MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk255MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk252MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb253MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl254MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk249MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb250MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl251MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk246MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb247MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl248MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk243MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb244MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl245MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk241MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb242MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk239MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb240MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk237MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb238MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk235MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb236MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk233MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb234MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk231MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb232MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk229MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb230MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk227MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb228MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk224MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb225MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl226MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk221MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb222MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl223MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.num220MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl219MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.num218MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk217MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.num216MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl215MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.num214MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk213MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.msk212MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk211MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.txt210MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.txt208MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl209MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk207MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk204MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb205MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl206MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk201MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb202MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl203MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk194MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.cmb195MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl196MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.dte200MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.dte198MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.lbl199MSR010C040)
        Me.tpg193MSR010C040.Controls.Add(Me.chk197MSR010C040)
        Me.tpg193MSR010C040.Location = New System.Drawing.Point(4, 25)
        Me.tpg193MSR010C040.Name = "tpg193MSR010C040"
        Me.tpg193MSR010C040.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg193MSR010C040.Size = New System.Drawing.Size(1132, 411)
        Me.tpg193MSR010C040.TabIndex = 6
        Me.tpg193MSR010C040.Text = "分娩児"
        'dte262MSR010C040
        Me.dte262MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte262MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte262MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte262MSR010C040.Location = New System.Drawing.Point(860, 305)
        Me.dte262MSR010C040.Name = "dte262MSR010C040"
        Me.dte262MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte262MSR010C040.TabIndex = 69
        'dte260MSR010C040
        Me.dte260MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte260MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte260MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte260MSR010C040.Location = New System.Drawing.Point(722, 305)
        Me.dte260MSR010C040.Name = "dte260MSR010C040"
        Me.dte260MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte260MSR010C040.TabIndex = 67
        Me.dte260MSR010C040.ToDateLinkControl = "dte262MSR010C040"
        'lbl261MSR010C040
        Me.lbl261MSR010C040.Location = New System.Drawing.Point(834, 310)
        Me.lbl261MSR010C040.Name = "lbl261MSR010C040"
        Me.lbl261MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl261MSR010C040.TabIndex = 68
        Me.lbl261MSR010C040.Text = "～"
        'chk259MSR010C040
        Me.chk259MSR010C040.Comment = "最終更新日"
        Me.chk259MSR010C040.LinkControls = New String() {"dte260MSR010C040", "dte262MSR010C040"}
        Me.chk259MSR010C040.Location = New System.Drawing.Point(566, 307)
        Me.chk259MSR010C040.Name = "chk259MSR010C040"
        Me.chk259MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk259MSR010C040.TabIndex = 66
        Me.chk259MSR010C040.Text = "最終更新日"
        Me.chk259MSR010C040.UseVisualStyleBackColor = True
        'cmb258MSR010C040
        Me.cmb258MSR010C040.ColWidths = New String() {"0", "4"}
        Me.cmb258MSR010C040.DisplayMember = "NOT_NM"
        Me.cmb258MSR010C040.DisplayMemberEx = "NOT_NM"
        Me.cmb258MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb258MSR010C040.DropDownWidth = 40
        Me.cmb258MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb258MSR010C040.FormattingEnabled = True
        Me.cmb258MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb258MSR010C040.Location = New System.Drawing.Point(955, 250)
        Me.cmb258MSR010C040.MaxLength = 3
        Me.cmb258MSR010C040.Name = "cmb258MSR010C040"
        Me.cmb258MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb258MSR010C040.TabIndex = 65
        Me.cmb258MSR010C040.ValueMember = "NOT_CD"
        'lik257MSR010C040
        Me.lik257MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik257MSR010C040.LinkNextFocusControl = "txt256MSR010C040"
        Me.lik257MSR010C040.Location = New System.Drawing.Point(722, 274)
        Me.lik257MSR010C040.Margin = New System.Windows.Forms.Padding(4)
        Me.lik257MSR010C040.Name = "lik257MSR010C040"
        Me.lik257MSR010C040.Size = New System.Drawing.Size(195, 22)
        Me.lik257MSR010C040.TabIndex = 64
        'txt256MSR010C040
        Me.txt256MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt256MSR010C040.Location = New System.Drawing.Point(722, 251)
        Me.txt256MSR010C040.MaxLength = 10
        Me.txt256MSR010C040.Name = "txt256MSR010C040"
        Me.txt256MSR010C040.Size = New System.Drawing.Size(230, 22)
        Me.txt256MSR010C040.TabIndex = 63
        'chk255MSR010C040
        Me.chk255MSR010C040.Comment = "備考１"
        Me.chk255MSR010C040.LinkControls = New String() {"txt256MSR010C040", "lik257MSR010C040", "cmb258MSR010C040"}
        Me.chk255MSR010C040.Location = New System.Drawing.Point(566, 253)
        Me.chk255MSR010C040.Name = "chk255MSR010C040"
        Me.chk255MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk255MSR010C040.TabIndex = 62
        Me.chk255MSR010C040.Text = "備考"
        Me.chk255MSR010C040.UseVisualStyleBackColor = True
        'chk252MSR010C040
        Me.chk252MSR010C040.Comment = "内容コード"
        Me.chk252MSR010C040.LinkControls = New String() {"cmb253MSR010C040"}
        Me.chk252MSR010C040.Location = New System.Drawing.Point(566, 226)
        Me.chk252MSR010C040.Name = "chk252MSR010C040"
        Me.chk252MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk252MSR010C040.TabIndex = 59
        Me.chk252MSR010C040.Text = "※分娩児様式４－－＋－"
        Me.chk252MSR010C040.UseVisualStyleBackColor = True
        Me.chk252MSR010C040.Visible = False
        'cmb253MSR010C040
        Me.cmb253MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb253MSR010C040.DisplayMember = "CNT_CD"
        Me.cmb253MSR010C040.DisplayMemberEx = "CNT_NM"
        Me.cmb253MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb253MSR010C040.DropDownWidth = 188
        Me.cmb253MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb253MSR010C040.FormattingEnabled = True
        Me.cmb253MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb253MSR010C040.LinkControl = "lbl254MSR010C040"
        Me.cmb253MSR010C040.Location = New System.Drawing.Point(722, 224)
        Me.cmb253MSR010C040.MaxLength = 2
        Me.cmb253MSR010C040.Name = "cmb253MSR010C040"
        Me.cmb253MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb253MSR010C040.TabIndex = 60
        Me.cmb253MSR010C040.ValueMember = "CNT_CD"
        Me.cmb253MSR010C040.Visible = False
        'lbl254MSR010C040
        Me.lbl254MSR010C040.AutoEllipsis = True
        Me.lbl254MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl254MSR010C040.Location = New System.Drawing.Point(780, 225)
        Me.lbl254MSR010C040.Name = "lbl254MSR010C040"
        Me.lbl254MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl254MSR010C040.TabIndex = 61
        Me.lbl254MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl254MSR010C040.Visible = False
        'chk249MSR010C040
        Me.chk249MSR010C040.Comment = "内容コード"
        Me.chk249MSR010C040.LinkControls = New String() {"cmb250MSR010C040"}
        Me.chk249MSR010C040.Location = New System.Drawing.Point(566, 199)
        Me.chk249MSR010C040.Name = "chk249MSR010C040"
        Me.chk249MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk249MSR010C040.TabIndex = 56
        Me.chk249MSR010C040.Text = "※分娩児様式３－－＋－"
        Me.chk249MSR010C040.UseVisualStyleBackColor = True
        Me.chk249MSR010C040.Visible = False
        'cmb250MSR010C040
        Me.cmb250MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb250MSR010C040.DisplayMember = "CNT_CD"
        Me.cmb250MSR010C040.DisplayMemberEx = "CNT_NM"
        Me.cmb250MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb250MSR010C040.DropDownWidth = 188
        Me.cmb250MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb250MSR010C040.FormattingEnabled = True
        Me.cmb250MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb250MSR010C040.LinkControl = "lbl251MSR010C040"
        Me.cmb250MSR010C040.Location = New System.Drawing.Point(722, 197)
        Me.cmb250MSR010C040.MaxLength = 2
        Me.cmb250MSR010C040.Name = "cmb250MSR010C040"
        Me.cmb250MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb250MSR010C040.TabIndex = 57
        Me.cmb250MSR010C040.ValueMember = "CNT_CD"
        Me.cmb250MSR010C040.Visible = False
        'lbl251MSR010C040
        Me.lbl251MSR010C040.AutoEllipsis = True
        Me.lbl251MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl251MSR010C040.Location = New System.Drawing.Point(780, 198)
        Me.lbl251MSR010C040.Name = "lbl251MSR010C040"
        Me.lbl251MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl251MSR010C040.TabIndex = 58
        Me.lbl251MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl251MSR010C040.Visible = False
        'chk246MSR010C040
        Me.chk246MSR010C040.Comment = "内容コード"
        Me.chk246MSR010C040.LinkControls = New String() {"cmb247MSR010C040"}
        Me.chk246MSR010C040.Location = New System.Drawing.Point(566, 172)
        Me.chk246MSR010C040.Name = "chk246MSR010C040"
        Me.chk246MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk246MSR010C040.TabIndex = 53
        Me.chk246MSR010C040.Text = "※分娩児様式２－－＋－"
        Me.chk246MSR010C040.UseVisualStyleBackColor = True
        Me.chk246MSR010C040.Visible = False
        'cmb247MSR010C040
        Me.cmb247MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb247MSR010C040.DisplayMember = "CNT_CD"
        Me.cmb247MSR010C040.DisplayMemberEx = "CNT_NM"
        Me.cmb247MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb247MSR010C040.DropDownWidth = 188
        Me.cmb247MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb247MSR010C040.FormattingEnabled = True
        Me.cmb247MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb247MSR010C040.LinkControl = "lbl248MSR010C040"
        Me.cmb247MSR010C040.Location = New System.Drawing.Point(722, 170)
        Me.cmb247MSR010C040.MaxLength = 2
        Me.cmb247MSR010C040.Name = "cmb247MSR010C040"
        Me.cmb247MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb247MSR010C040.TabIndex = 54
        Me.cmb247MSR010C040.ValueMember = "CNT_CD"
        Me.cmb247MSR010C040.Visible = False
        'lbl248MSR010C040
        Me.lbl248MSR010C040.AutoEllipsis = True
        Me.lbl248MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl248MSR010C040.Location = New System.Drawing.Point(780, 171)
        Me.lbl248MSR010C040.Name = "lbl248MSR010C040"
        Me.lbl248MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl248MSR010C040.TabIndex = 55
        Me.lbl248MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl248MSR010C040.Visible = False
        'chk243MSR010C040
        Me.chk243MSR010C040.Comment = "内容コード"
        Me.chk243MSR010C040.LinkControls = New String() {"cmb244MSR010C040"}
        Me.chk243MSR010C040.Location = New System.Drawing.Point(566, 145)
        Me.chk243MSR010C040.Name = "chk243MSR010C040"
        Me.chk243MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk243MSR010C040.TabIndex = 50
        Me.chk243MSR010C040.Text = "※分娩児様式１－－＋－"
        Me.chk243MSR010C040.UseVisualStyleBackColor = True
        Me.chk243MSR010C040.Visible = False
        'cmb244MSR010C040
        Me.cmb244MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb244MSR010C040.DisplayMember = "CNT_CD"
        Me.cmb244MSR010C040.DisplayMemberEx = "CNT_NM"
        Me.cmb244MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb244MSR010C040.DropDownWidth = 188
        Me.cmb244MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb244MSR010C040.FormattingEnabled = True
        Me.cmb244MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb244MSR010C040.LinkControl = "lbl245MSR010C040"
        Me.cmb244MSR010C040.Location = New System.Drawing.Point(722, 143)
        Me.cmb244MSR010C040.MaxLength = 2
        Me.cmb244MSR010C040.Name = "cmb244MSR010C040"
        Me.cmb244MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb244MSR010C040.TabIndex = 51
        Me.cmb244MSR010C040.ValueMember = "CNT_CD"
        Me.cmb244MSR010C040.Visible = False
        'lbl245MSR010C040
        Me.lbl245MSR010C040.AutoEllipsis = True
        Me.lbl245MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl245MSR010C040.Location = New System.Drawing.Point(780, 144)
        Me.lbl245MSR010C040.Name = "lbl245MSR010C040"
        Me.lbl245MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl245MSR010C040.TabIndex = 52
        Me.lbl245MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl245MSR010C040.Visible = False
        'chk241MSR010C040
        Me.chk241MSR010C040.Comment = "流産"
        Me.chk241MSR010C040.LinkControls = New String() {"cmb242MSR010C040"}
        Me.chk241MSR010C040.Location = New System.Drawing.Point(566, 118)
        Me.chk241MSR010C040.Name = "chk241MSR010C040"
        Me.chk241MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk241MSR010C040.TabIndex = 48
        Me.chk241MSR010C040.Text = "※分娩児チェック項目５"
        Me.chk241MSR010C040.UseVisualStyleBackColor = True
        Me.chk241MSR010C040.Visible = False
        'cmb242MSR010C040
        Me.cmb242MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb242MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb242MSR010C040.DisplayMemberEx = "CHK_NM"
        Me.cmb242MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb242MSR010C040.DropDownWidth = 55
        Me.cmb242MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb242MSR010C040.FormattingEnabled = True
        Me.cmb242MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb242MSR010C040.LinkControl = ""
        Me.cmb242MSR010C040.Location = New System.Drawing.Point(722, 116)
        Me.cmb242MSR010C040.MaxLength = 3
        Me.cmb242MSR010C040.Name = "cmb242MSR010C040"
        Me.cmb242MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb242MSR010C040.TabIndex = 49
        Me.cmb242MSR010C040.ValueMember = "CHK_CD"
        Me.cmb242MSR010C040.Visible = False
        'chk239MSR010C040
        Me.chk239MSR010C040.Comment = "流産"
        Me.chk239MSR010C040.LinkControls = New String() {"cmb240MSR010C040"}
        Me.chk239MSR010C040.Location = New System.Drawing.Point(566, 91)
        Me.chk239MSR010C040.Name = "chk239MSR010C040"
        Me.chk239MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk239MSR010C040.TabIndex = 46
        Me.chk239MSR010C040.Text = "※分娩児チェック項目４"
        Me.chk239MSR010C040.UseVisualStyleBackColor = True
        Me.chk239MSR010C040.Visible = False
        'cmb240MSR010C040
        Me.cmb240MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb240MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb240MSR010C040.DisplayMemberEx = "CHK_NM"
        Me.cmb240MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb240MSR010C040.DropDownWidth = 55
        Me.cmb240MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb240MSR010C040.FormattingEnabled = True
        Me.cmb240MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb240MSR010C040.LinkControl = ""
        Me.cmb240MSR010C040.Location = New System.Drawing.Point(722, 89)
        Me.cmb240MSR010C040.MaxLength = 3
        Me.cmb240MSR010C040.Name = "cmb240MSR010C040"
        Me.cmb240MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb240MSR010C040.TabIndex = 47
        Me.cmb240MSR010C040.ValueMember = "CHK_CD"
        Me.cmb240MSR010C040.Visible = False
        'chk237MSR010C040
        Me.chk237MSR010C040.Comment = "流産"
        Me.chk237MSR010C040.LinkControls = New String() {"cmb238MSR010C040"}
        Me.chk237MSR010C040.Location = New System.Drawing.Point(566, 64)
        Me.chk237MSR010C040.Name = "chk237MSR010C040"
        Me.chk237MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk237MSR010C040.TabIndex = 44
        Me.chk237MSR010C040.Text = "※分娩児チェック項目３"
        Me.chk237MSR010C040.UseVisualStyleBackColor = True
        Me.chk237MSR010C040.Visible = False
        'cmb238MSR010C040
        Me.cmb238MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb238MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb238MSR010C040.DisplayMemberEx = "CHK_NM"
        Me.cmb238MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb238MSR010C040.DropDownWidth = 55
        Me.cmb238MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb238MSR010C040.FormattingEnabled = True
        Me.cmb238MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb238MSR010C040.LinkControl = ""
        Me.cmb238MSR010C040.Location = New System.Drawing.Point(722, 62)
        Me.cmb238MSR010C040.MaxLength = 3
        Me.cmb238MSR010C040.Name = "cmb238MSR010C040"
        Me.cmb238MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb238MSR010C040.TabIndex = 45
        Me.cmb238MSR010C040.ValueMember = "CHK_CD"
        Me.cmb238MSR010C040.Visible = False
        'chk235MSR010C040
        Me.chk235MSR010C040.Comment = "流産"
        Me.chk235MSR010C040.LinkControls = New String() {"cmb236MSR010C040"}
        Me.chk235MSR010C040.Location = New System.Drawing.Point(566, 37)
        Me.chk235MSR010C040.Name = "chk235MSR010C040"
        Me.chk235MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk235MSR010C040.TabIndex = 42
        Me.chk235MSR010C040.Text = "※分娩児チェック項目２"
        Me.chk235MSR010C040.UseVisualStyleBackColor = True
        Me.chk235MSR010C040.Visible = False
        'cmb236MSR010C040
        Me.cmb236MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb236MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb236MSR010C040.DisplayMemberEx = "CHK_NM"
        Me.cmb236MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb236MSR010C040.DropDownWidth = 55
    End Sub

End Class
