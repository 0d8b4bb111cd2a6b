Partial Public Class MSR010C110
    Inherits MSR000C020

    '''<summary>
    '''InitializeComponentPart5 メソッド
    '''</summary>
    '''<remarks>
    '''デザイナーのメソッドです。
    '''</remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'rdo177MSR010C110
        '
        Me.rdo177MSR010C110.Location = New System.Drawing.Point(5, 5)
        Me.rdo177MSR010C110.Name = "rdo177MSR010C110"
        Me.rdo177MSR010C110.Size = New System.Drawing.Size(200, 19)
        Me.rdo177MSR010C110.TabIndex = 3
        Me.rdo177MSR010C110.TabStop = True
        Me.rdo177MSR010C110.Text = "患者番号直接指定"
        Me.rdo177MSR010C110.UseVisualStyleBackColor = True
        '
        'lbl175MSR010C110
        '
        Me.lbl175MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl175MSR010C110.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl175MSR010C110.Location = New System.Drawing.Point(20, 10)
        Me.lbl175MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl175MSR010C110.Name = "lbl175MSR010C110"
        Me.lbl175MSR010C110.Size = New System.Drawing.Size(330, 23)
        Me.lbl175MSR010C110.TabIndex = 1
        Me.lbl175MSR010C110.Text = "４．患者番号指定検索（患者基準）"
        Me.lbl175MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg231MSR010C110
        '
        Me.tpg231MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.tpg231MSR010C110.Controls.Add(Me.lbl244MSR010C110)
        Me.tpg231MSR010C110.Controls.Add(Me.lbl241MSR010C110)
        Me.tpg231MSR010C110.Controls.Add(Me.lbl236MSR010C110)
        Me.tpg231MSR010C110.Controls.Add(Me.pnl237MSR010C110)
        Me.tpg231MSR010C110.Controls.Add(Me.pnl233MSR010C110)
        Me.tpg231MSR010C110.Controls.Add(Me.lbl232MSR010C110)
        Me.tpg231MSR010C110.Controls.Add(Me.cmb242MSR010C110)
        Me.tpg231MSR010C110.Controls.Add(Me.lbl243MSR010C110)
        Me.tpg231MSR010C110.Location = New System.Drawing.Point(25, 4)
        Me.tpg231MSR010C110.Name = "tpg231MSR010C110"
        Me.tpg231MSR010C110.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg231MSR010C110.Size = New System.Drawing.Size(1111, 432)
        Me.tpg231MSR010C110.TabIndex = 4
        Me.tpg231MSR010C110.Text = "５"
        '
        'lbl244MSR010C110
        '
        Me.lbl244MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl244MSR010C110.Location = New System.Drawing.Point(600, 123)
        Me.lbl244MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl244MSR010C110.Name = "lbl244MSR010C110"
        Me.lbl244MSR010C110.Size = New System.Drawing.Size(95, 15)
        Me.lbl244MSR010C110.TabIndex = 13
        Me.lbl244MSR010C110.Text = "の歴を検索"
        Me.lbl244MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl241MSR010C110
        '
        Me.lbl241MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl241MSR010C110.Location = New System.Drawing.Point(331, 123)
        Me.lbl241MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl241MSR010C110.Name = "lbl241MSR010C110"
        Me.lbl241MSR010C110.Size = New System.Drawing.Size(71, 15)
        Me.lbl241MSR010C110.TabIndex = 10
        Me.lbl241MSR010C110.Text = "が　病棟"
        Me.lbl241MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl236MSR010C110
        '
        Me.lbl236MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl236MSR010C110.Location = New System.Drawing.Point(183, 123)
        Me.lbl236MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl236MSR010C110.Name = "lbl236MSR010C110"
        Me.lbl236MSR010C110.Size = New System.Drawing.Size(15, 15)
        Me.lbl236MSR010C110.TabIndex = 5
        Me.lbl236MSR010C110.Text = "の"
        Me.lbl236MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl237MSR010C110
        '
        Me.pnl237MSR010C110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl237MSR010C110.Controls.Add(Me.rdo240MSR010C110)
        Me.pnl237MSR010C110.Controls.Add(Me.rdo239MSR010C110)
        Me.pnl237MSR010C110.Controls.Add(Me.rdo238MSR010C110)
        Me.pnl237MSR010C110.Location = New System.Drawing.Point(200, 88)
        Me.pnl237MSR010C110.Name = "pnl237MSR010C110"
        Me.pnl237MSR010C110.Size = New System.Drawing.Size(130, 88)
        Me.pnl237MSR010C110.TabIndex = 6
        '
        'rdo240MSR010C110
        '
        Me.rdo240MSR010C110.Location = New System.Drawing.Point(5, 59)
        Me.rdo240MSR010C110.Name = "rdo240MSR010C110"
        Me.rdo240MSR010C110.Size = New System.Drawing.Size(105, 19)
        Me.rdo240MSR010C110.TabIndex = 9
        Me.rdo240MSR010C110.TabStop = True
        Me.rdo240MSR010C110.Text = "退院時病棟"
        Me.rdo240MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo239MSR010C110
        '
        Me.rdo239MSR010C110.Location = New System.Drawing.Point(5, 32)
        Me.rdo239MSR010C110.Name = "rdo239MSR010C110"
        Me.rdo239MSR010C110.Size = New System.Drawing.Size(105, 19)
        Me.rdo239MSR010C110.TabIndex = 8
        Me.rdo239MSR010C110.TabStop = True
        Me.rdo239MSR010C110.Text = "入院時病棟"
        Me.rdo239MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo238MSR010C110
        '
        Me.rdo238MSR010C110.Location = New System.Drawing.Point(5, 5)
        Me.rdo238MSR010C110.Name = "rdo238MSR010C110"
        Me.rdo238MSR010C110.Size = New System.Drawing.Size(105, 19)
        Me.rdo238MSR010C110.TabIndex = 7
        Me.rdo238MSR010C110.TabStop = True
        Me.rdo238MSR010C110.Text = "主病棟"
        Me.rdo238MSR010C110.UseVisualStyleBackColor = True
        '
        'pnl233MSR010C110
        '
        Me.pnl233MSR010C110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl233MSR010C110.Controls.Add(Me.rdo235MSR010C110)
        Me.pnl233MSR010C110.Controls.Add(Me.rdo234MSR010C110)
        Me.pnl233MSR010C110.Location = New System.Drawing.Point(70, 100)
        Me.pnl233MSR010C110.Name = "pnl233MSR010C110"
        Me.pnl233MSR010C110.Size = New System.Drawing.Size(110, 61)
        Me.pnl233MSR010C110.TabIndex = 2
        '
        'rdo235MSR010C110
        '
        Me.rdo235MSR010C110.ForeColor = System.Drawing.Color.Fuchsia
        Me.rdo235MSR010C110.Location = New System.Drawing.Point(5, 32)
        Me.rdo235MSR010C110.Name = "rdo235MSR010C110"
        Me.rdo235MSR010C110.Size = New System.Drawing.Size(89, 19)
        Me.rdo235MSR010C110.TabIndex = 4
        Me.rdo235MSR010C110.TabStop = True
        Me.rdo235MSR010C110.Text = "科歴"
        Me.rdo235MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo234MSR010C110
        '
        Me.rdo234MSR010C110.ForeColor = System.Drawing.Color.Blue
        Me.rdo234MSR010C110.Location = New System.Drawing.Point(5, 5)
        Me.rdo234MSR010C110.Name = "rdo234MSR010C110"
        Me.rdo234MSR010C110.Size = New System.Drawing.Size(89, 19)
        Me.rdo234MSR010C110.TabIndex = 3
        Me.rdo234MSR010C110.TabStop = True
        Me.rdo234MSR010C110.Text = "入退院歴"
        Me.rdo234MSR010C110.UseVisualStyleBackColor = True
        '
        'lbl232MSR010C110
        '
        Me.lbl232MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl232MSR010C110.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl232MSR010C110.Location = New System.Drawing.Point(20, 10)
        Me.lbl232MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl232MSR010C110.Name = "lbl232MSR010C110"
        Me.lbl232MSR010C110.Size = New System.Drawing.Size(128, 23)
        Me.lbl232MSR010C110.TabIndex = 1
        Me.lbl232MSR010C110.Text = "５．病棟検索"
        Me.lbl232MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb242MSR010C110
        '
        Me.cmb242MSR010C110.ColWidths = New String() {"3", "20"}
        Me.cmb242MSR010C110.DisplayMember = "WARD_CD"
        Me.cmb242MSR010C110.DisplayMemberEx = "WARD_NM"
        Me.cmb242MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb242MSR010C110.DropDownWidth = 37
        Me.cmb242MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb242MSR010C110.FormattingEnabled = True
        Me.cmb242MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb242MSR010C110.LinkControl = "lbl243MSR010C110"
        Me.cmb242MSR010C110.Location = New System.Drawing.Point(404, 120)
        Me.cmb242MSR010C110.MaxLength = 3
        Me.cmb242MSR010C110.Name = "cmb242MSR010C110"
        Me.cmb242MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb242MSR010C110.TabIndex = 11
        Me.cmb242MSR010C110.ValueMember = "WARD_CD"
        '
        'lbl243MSR010C110
        '
        Me.lbl243MSR010C110.AutoEllipsis = True
        Me.lbl243MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl243MSR010C110.Location = New System.Drawing.Point(462, 120)
        Me.lbl243MSR010C110.Name = "lbl243MSR010C110"
        Me.lbl243MSR010C110.Size = New System.Drawing.Size(135, 20)
        Me.lbl243MSR010C110.TabIndex = 12
        Me.lbl243MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg245MSR010C110
        '
        Me.tpg245MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.tpg245MSR010C110.Controls.Add(Me.lbl252MSR010C110)
        Me.tpg245MSR010C110.Controls.Add(Me.num256MSR010C110)
        Me.tpg245MSR010C110.Controls.Add(Me.lbl259MSR010C110)
        Me.tpg245MSR010C110.Controls.Add(Me.num258MSR010C110)
        Me.tpg245MSR010C110.Controls.Add(Me.lbl257MSR010C110)
        Me.tpg245MSR010C110.Controls.Add(Me.lbl255MSR010C110)
        Me.tpg245MSR010C110.Controls.Add(Me.lbl251MSR010C110)
        Me.tpg245MSR010C110.Controls.Add(Me.pnl247MSR010C110)
        Me.tpg245MSR010C110.Controls.Add(Me.lbl246MSR010C110)
        Me.tpg245MSR010C110.Location = New System.Drawing.Point(25, 4)
        Me.tpg245MSR010C110.Name = "tpg245MSR010C110"
        Me.tpg245MSR010C110.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg245MSR010C110.Size = New System.Drawing.Size(1111, 432)
        Me.tpg245MSR010C110.TabIndex = 5
        Me.tpg245MSR010C110.Text = "６"
        '
        'lbl252MSR010C110
        '
        Me.lbl252MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl252MSR010C110.Location = New System.Drawing.Point(229, 120)
        Me.lbl252MSR010C110.Name = "lbl252MSR010C110"
        Me.lbl252MSR010C110.Size = New System.Drawing.Size(55, 15)
        Me.lbl252MSR010C110.TabIndex = 15
        Me.lbl252MSR010C110.Text = CST_6_OUT
        Me.lbl252MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num256MSR010C110
        '
        Me.num256MSR010C110.CommaFormat = True
        Me.num256MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num256MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num256MSR010C110.Location = New System.Drawing.Point(312, 117)
        Me.num256MSR010C110.Maximum = "9999"
        Me.num256MSR010C110.MaxLength = 6
        Me.num256MSR010C110.Minimum = "-9999"
        Me.num256MSR010C110.MinusFormat = True
        Me.num256MSR010C110.Name = "num256MSR010C110"
        Me.num256MSR010C110.Size = New System.Drawing.Size(65, 22)
        Me.num256MSR010C110.TabIndex = 11
        Me.num256MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl259MSR010C110
        '
        Me.lbl259MSR010C110.Location = New System.Drawing.Point(500, 120)
        Me.lbl259MSR010C110.Name = "lbl259MSR010C110"
        Me.lbl259MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl259MSR010C110.TabIndex = 14
        Me.lbl259MSR010C110.Text = "日"
        '
        'num258MSR010C110
        '
        Me.num258MSR010C110.CommaFormat = True
        Me.num258MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num258MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num258MSR010C110.Location = New System.Drawing.Point(434, 117)
        Me.num258MSR010C110.Maximum = "9999"
        Me.num258MSR010C110.MaxLength = 6
        Me.num258MSR010C110.Minimum = "-9999"
        Me.num258MSR010C110.MinusFormat = True
        Me.num258MSR010C110.Name = "num258MSR010C110"
        Me.num258MSR010C110.Size = New System.Drawing.Size(65, 22)
        Me.num258MSR010C110.TabIndex = 13
        Me.num258MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl257MSR010C110
        '
        Me.lbl257MSR010C110.Location = New System.Drawing.Point(378, 120)
        Me.lbl257MSR010C110.Name = "lbl257MSR010C110"
        Me.lbl257MSR010C110.Size = New System.Drawing.Size(55, 15)
        Me.lbl257MSR010C110.TabIndex = 12
        Me.lbl257MSR010C110.Text = "日　～"
        '
        'lbl255MSR010C110
        '
        Me.lbl255MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl255MSR010C110.Location = New System.Drawing.Point(287, 120)
        Me.lbl255MSR010C110.Name = "lbl255MSR010C110"
        Me.lbl255MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl255MSR010C110.TabIndex = 10
        Me.lbl255MSR010C110.Text = "＝"
        Me.lbl255MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl251MSR010C110
        '
        Me.lbl251MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl251MSR010C110.Location = New System.Drawing.Point(202, 120)
        Me.lbl251MSR010C110.Name = "lbl251MSR010C110"
        Me.lbl251MSR010C110.Size = New System.Drawing.Size(25, 15)
        Me.lbl251MSR010C110.TabIndex = 6
        Me.lbl251MSR010C110.Text = "－"
        Me.lbl251MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl247MSR010C110
        '
        Me.pnl247MSR010C110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl247MSR010C110.Controls.Add(Me.rdo250MSR010C110)
        Me.pnl247MSR010C110.Controls.Add(Me.rdo249MSR010C110)
        Me.pnl247MSR010C110.Controls.Add(Me.rdo248MSR010C110)
        Me.pnl247MSR010C110.Location = New System.Drawing.Point(70, 85)
        Me.pnl247MSR010C110.Name = "pnl247MSR010C110"
        Me.pnl247MSR010C110.Size = New System.Drawing.Size(130, 88)
        Me.pnl247MSR010C110.TabIndex = 2
        '
        'rdo250MSR010C110
        '
        Me.rdo250MSR010C110.Location = New System.Drawing.Point(5, 59)
        Me.rdo250MSR010C110.Name = "rdo250MSR010C110"
        Me.rdo250MSR010C110.Size = New System.Drawing.Size(121, 19)
        Me.rdo250MSR010C110.TabIndex = 5
        Me.rdo250MSR010C110.Text = "サマリ承認日"
        Me.rdo250MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo249MSR010C110
        '
        Me.rdo249MSR010C110.Location = New System.Drawing.Point(5, 32)
        Me.rdo249MSR010C110.Name = "rdo249MSR010C110"
        Me.rdo249MSR010C110.Size = New System.Drawing.Size(121, 19)
        Me.rdo249MSR010C110.TabIndex = 4
        Me.rdo249MSR010C110.Text = "サマリ受領日"
        Me.rdo249MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo248MSR010C110
        '
        Me.rdo248MSR010C110.Location = New System.Drawing.Point(5, 5)
        Me.rdo248MSR010C110.Name = "rdo248MSR010C110"
        Me.rdo248MSR010C110.Size = New System.Drawing.Size(121, 19)
        Me.rdo248MSR010C110.TabIndex = 3
        Me.rdo248MSR010C110.Text = "診療録受領日"
        Me.rdo248MSR010C110.UseVisualStyleBackColor = True
        '
        'lbl246MSR010C110
        '
        Me.lbl246MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl246MSR010C110.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl246MSR010C110.Location = New System.Drawing.Point(20, 10)
        Me.lbl246MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl246MSR010C110.Name = "lbl246MSR010C110"
        Me.lbl246MSR010C110.Size = New System.Drawing.Size(128, 23)
        Me.lbl246MSR010C110.TabIndex = 1
        Me.lbl246MSR010C110.Text = "６．受領検索"
        Me.lbl246MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg260MSR010C110
        '
        Me.tpg260MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.tpg260MSR010C110.Controls.Add(Me.lbl261MSR010C110)
        Me.tpg260MSR010C110.Controls.Add(Me.pnl262MSR010C110)
        Me.tpg260MSR010C110.Location = New System.Drawing.Point(25, 4)
        Me.tpg260MSR010C110.Name = "tpg260MSR010C110"
        Me.tpg260MSR010C110.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg260MSR010C110.Size = New System.Drawing.Size(1111, 432)
        Me.tpg260MSR010C110.TabIndex = 6
        Me.tpg260MSR010C110.Text = "７"
        '
        'lbl261MSR010C110
        '
        Me.lbl261MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl261MSR010C110.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl261MSR010C110.Location = New System.Drawing.Point(20, 10)
        Me.lbl261MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl261MSR010C110.Name = "lbl261MSR010C110"
        Me.lbl261MSR010C110.Size = New System.Drawing.Size(375, 23)
        Me.lbl261MSR010C110.TabIndex = 1
        Me.lbl261MSR010C110.Text = "７．指定日付経過年数検索（患者基準）"
        Me.lbl261MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl262MSR010C110
        '
        Me.pnl262MSR010C110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl262MSR010C110.Controls.Add(Me.lbl275MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.lbl274MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.dte273MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.lbl272MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.dte271MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.lbl270MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.lbl268MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.lbl267MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.num266MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.lbl265MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.dte264MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.rdo269MSR010C110)
        Me.pnl262MSR010C110.Controls.Add(Me.rdo263MSR010C110)
        Me.pnl262MSR010C110.Location = New System.Drawing.Point(70, 51)
        Me.pnl262MSR010C110.Name = "pnl262MSR010C110"
        Me.pnl262MSR010C110.Size = New System.Drawing.Size(680, 112)
        Me.pnl262MSR010C110.TabIndex = 2
        '
        'lbl275MSR010C110
        '
        Me.lbl275MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl275MSR010C110.Location = New System.Drawing.Point(372, 80)
        Me.lbl275MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl275MSR010C110.Name = "lbl275MSR010C110"
        Me.lbl275MSR010C110.Size = New System.Drawing.Size(235, 15)
        Me.lbl275MSR010C110.TabIndex = 15
        Me.lbl275MSR010C110.Text = "（現在、入院中の患者は除く）"
        Me.lbl275MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl274MSR010C110
        '
        Me.lbl274MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl274MSR010C110.Location = New System.Drawing.Point(394, 61)
        Me.lbl274MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl274MSR010C110.Name = "lbl274MSR010C110"
        Me.lbl274MSR010C110.Size = New System.Drawing.Size(55, 15)
        Me.lbl274MSR010C110.TabIndex = 14
        Me.lbl274MSR010C110.Text = "の患者"
        Me.lbl274MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dte273MSR010C110
        '
        Me.dte273MSR010C110.DateValue = New Date(CType(0, Long))
        Me.dte273MSR010C110.Enabled = False
        Me.dte273MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte273MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte273MSR010C110.Location = New System.Drawing.Point(283, 57)
        Me.dte273MSR010C110.Margin = New System.Windows.Forms.Padding(0)
        Me.dte273MSR010C110.Name = "dte273MSR010C110"
        Me.dte273MSR010C110.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte273MSR010C110.Size = New System.Drawing.Size(111, 24)
        Me.dte273MSR010C110.TabIndex = 13
        Me.dte273MSR010C110.ToDateLinkControl = ""
        '
        'lbl272MSR010C110
        '
        Me.lbl272MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl272MSR010C110.Location = New System.Drawing.Point(243, 61)
        Me.lbl272MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl272MSR010C110.Name = "lbl272MSR010C110"
        Me.lbl272MSR010C110.Size = New System.Drawing.Size(40, 15)
        Me.lbl272MSR010C110.TabIndex = 12
        Me.lbl272MSR010C110.Text = "から"
        Me.lbl272MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dte271MSR010C110
        '
        Me.dte271MSR010C110.DateValue = New Date(CType(0, Long))
        Me.dte271MSR010C110.Enabled = False
        Me.dte271MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte271MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte271MSR010C110.Location = New System.Drawing.Point(132, 57)
        Me.dte271MSR010C110.Margin = New System.Windows.Forms.Padding(0)
        Me.dte271MSR010C110.Name = "dte271MSR010C110"
        Me.dte271MSR010C110.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte271MSR010C110.Size = New System.Drawing.Size(111, 24)
        Me.dte271MSR010C110.TabIndex = 11
        Me.dte271MSR010C110.ToDateLinkControl = "dte273MSR010C110"
        '
        'lbl270MSR010C110
        '
        Me.lbl270MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl270MSR010C110.Location = New System.Drawing.Point(105, 82)
        Me.lbl270MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl270MSR010C110.Name = "lbl270MSR010C110"
        Me.lbl270MSR010C110.Size = New System.Drawing.Size(105, 16)
        Me.lbl270MSR010C110.TabIndex = 10
        Me.lbl270MSR010C110.Text = "最終退院日が"
        Me.lbl270MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl270MSR010C110.Visible = False
        '
        'lbl268MSR010C110
        '
        Me.lbl268MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl268MSR010C110.Location = New System.Drawing.Point(372, 34)
        Me.lbl268MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl268MSR010C110.Name = "lbl268MSR010C110"
        Me.lbl268MSR010C110.Size = New System.Drawing.Size(235, 15)
        Me.lbl268MSR010C110.TabIndex = 8
        Me.lbl268MSR010C110.Text = "（現在、入院中の患者は除く）"
        Me.lbl268MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl267MSR010C110
        '
        Me.lbl267MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl267MSR010C110.Location = New System.Drawing.Point(358, 14)
        Me.lbl267MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl267MSR010C110.Name = "lbl267MSR010C110"
        Me.lbl267MSR010C110.Size = New System.Drawing.Size(155, 16)
        Me.lbl267MSR010C110.TabIndex = 7
        Me.lbl267MSR010C110.Text = "年を超えている患者"
        Me.lbl267MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num266MSR010C110
        '
        Me.num266MSR010C110.CommaFormat = True
        Me.num266MSR010C110.Enabled = False
        Me.num266MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num266MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num266MSR010C110.Location = New System.Drawing.Point(303, 10)
        Me.num266MSR010C110.Maximum = "99"
        Me.num266MSR010C110.MaxLength = 2
        Me.num266MSR010C110.Minimum = "0"
        Me.num266MSR010C110.Name = "num266MSR010C110"
        Me.num266MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.num266MSR010C110.TabIndex = 6
        Me.num266MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl265MSR010C110
        '
        Me.lbl265MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl265MSR010C110.Location = New System.Drawing.Point(133, 14)
        Me.lbl265MSR010C110.Name = "lbl265MSR010C110"
        Me.lbl265MSR010C110.Size = New System.Drawing.Size(170, 15)
        Me.lbl265MSR010C110.TabIndex = 5
        Me.lbl265MSR010C110.Text = "時点で最終退院日から"
        Me.lbl265MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dte264MSR010C110
        '
        Me.dte264MSR010C110.DateValue = New Date(CType(0, Long))
        Me.dte264MSR010C110.Enabled = False
        Me.dte264MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte264MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte264MSR010C110.Location = New System.Drawing.Point(22, 9)
        Me.dte264MSR010C110.Margin = New System.Windows.Forms.Padding(0)
        Me.dte264MSR010C110.Name = "dte264MSR010C110"
        Me.dte264MSR010C110.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte264MSR010C110.Size = New System.Drawing.Size(111, 24)
        Me.dte264MSR010C110.TabIndex = 4
        Me.dte264MSR010C110.ToDateLinkControl = "dte116MSR010C040"
        '
        'rdo269MSR010C110
        '
        Me.rdo269MSR010C110.BackColorLinkControls = New String() {}
        Me.rdo269MSR010C110.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo269MSR010C110.LinkControls = New String() {"dte271MSR010C110", "dte273MSR010C110"}
        Me.rdo269MSR010C110.Location = New System.Drawing.Point(7, 60)
        Me.rdo269MSR010C110.Name = "rdo269MSR010C110"
        Me.rdo269MSR010C110.Size = New System.Drawing.Size(121, 19)
        Me.rdo269MSR010C110.TabIndex = 9
        Me.rdo269MSR010C110.TabStop = True
        Me.rdo269MSR010C110.Text = "最終退院日が"
        Me.rdo269MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo263MSR010C110
        '
        Me.rdo263MSR010C110.BackColorLinkControls = New String() {}
        Me.rdo263MSR010C110.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo263MSR010C110.LinkControls = New String() {"dte264MSR010C110", "num266MSR010C110"}
        Me.rdo263MSR010C110.Location = New System.Drawing.Point(5, 14)
        Me.rdo263MSR010C110.Name = "rdo263MSR010C110"
        Me.rdo263MSR010C110.Size = New System.Drawing.Size(14, 13)
        Me.rdo263MSR010C110.TabIndex = 3
        Me.rdo263MSR010C110.TabStop = True
        Me.rdo263MSR010C110.UseVisualStyleBackColor = True
        '
        'MSR010C110
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = "特殊"
        Me.InitRadioBtn = New String() {"rdo008MSR010C110", "rdo043MSR010C110", "rdo053MSR010C110", "rdo177MSR010C110", "rdo234MSR010C110", "rdo238MSR010C110", "rdo248MSR010C110", "rdo253MSR010C110", "rdo263MSR010C110"}
        Me.Name = "MSR010C110"
        Me.TabType = MSR.MSR000C010.ENUM_TAB_TYPE.ONE_TAB
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C110.ResumeLayout(False)
        Me.pnl004MSR010C110.ResumeLayout(False)
        Me.tpg035MSR010C110.ResumeLayout(False)
        Me.pnl042MSR010C110.ResumeLayout(False)
        Me.tpg050MSR010C110.ResumeLayout(False)
        Me.pnl052MSR010C110.ResumeLayout(False)
        Me.pnl052MSR010C110.PerformLayout()
        Me.tpg174MSR010C110.ResumeLayout(False)
        Me.pnl176MSR010C110.ResumeLayout(False)
        Me.pnl176MSR010C110.PerformLayout()
        Me.tpg231MSR010C110.ResumeLayout(False)
        Me.pnl237MSR010C110.ResumeLayout(False)
        Me.pnl233MSR010C110.ResumeLayout(False)
        Me.tpg245MSR010C110.ResumeLayout(False)
        Me.tpg245MSR010C110.PerformLayout()
        Me.pnl247MSR010C110.ResumeLayout(False)
        Me.tpg260MSR010C110.ResumeLayout(False)
        Me.pnl262MSR010C110.ResumeLayout(False)
        Me.pnl262MSR010C110.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class
