Partial Class MSR010C020
    Inherits MSR.MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'cmb333MSR010C020
        '
        Me.cmb333MSR010C020.DisplayMemberEx = "OUT_HSP_CNL_NM"
        Me.cmb333MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb333MSR010C020.DropDownWidth = 164
        Me.cmb333MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb333MSR010C020.LinkControl = "lbl334MSR010C020"
        Me.cmb333MSR010C020.Location = New System.Drawing.Point(706, 251)
        Me.cmb333MSR010C020.MaxLength = 2
        Me.cmb333MSR010C020.Name = "cmb333MSR010C020"
        Me.cmb333MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb333MSR010C020.TabIndex = 92
        Me.cmb333MSR010C020.ValueMember = "OUT_HSP_CNL_CD"
        '
        'chk332MSR010C020
        '
        Me.chk332MSR010C020.Comment = "終了経路コード"
        Me.chk332MSR010C020.LinkControls = New String() {"cmb333MSR010C020"}
        Me.chk332MSR010C020.Location = New System.Drawing.Point(566, 253)
        Me.chk332MSR010C020.Name = "chk332MSR010C020"
        Me.chk332MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk332MSR010C020.TabIndex = 91
        Me.chk332MSR010C020.Text = "終了経路"
        Me.chk332MSR010C020.UseVisualStyleBackColor = True
        '
        'num331MSR010C020
        '
        Me.num331MSR010C020.CommaFormat = True
        Me.num331MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num331MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num331MSR010C020.Location = New System.Drawing.Point(789, 224)
        Me.num331MSR010C020.Maximum = "999"
        Me.num331MSR010C020.MaxLength = 3
        Me.num331MSR010C020.Minimum = "0"
        Me.num331MSR010C020.Name = "num331MSR010C020"
        Me.num331MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num331MSR010C020.TabIndex = 90
        Me.num331MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl330MSR010C020
        '
        Me.lbl330MSR010C020.Location = New System.Drawing.Point(763, 228)
        Me.lbl330MSR010C020.Name = "lbl330MSR010C020"
        Me.lbl330MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl330MSR010C020.TabIndex = 89
        Me.lbl330MSR010C020.Text = "～"
        '
        'num329MSR010C020
        '
        Me.num329MSR010C020.CommaFormat = True
        Me.num329MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num329MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num329MSR010C020.Location = New System.Drawing.Point(706, 224)
        Me.num329MSR010C020.Maximum = "999"
        Me.num329MSR010C020.MaxLength = 3
        Me.num329MSR010C020.Minimum = "0"
        Me.num329MSR010C020.Name = "num329MSR010C020"
        Me.num329MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num329MSR010C020.TabIndex = 88
        Me.num329MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk328MSR010C020
        '
        Me.chk328MSR010C020.Comment = "終了時日齢"
        Me.chk328MSR010C020.LinkControls = New String() {"num329MSR010C020", "num331MSR010C020"}
        Me.chk328MSR010C020.Location = New System.Drawing.Point(566, 226)
        Me.chk328MSR010C020.Name = "chk328MSR010C020"
        Me.chk328MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk328MSR010C020.TabIndex = 87
        Me.chk328MSR010C020.Text = "終了時日齢"
        Me.chk328MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl327MSR010C020
        '
        Me.lbl327MSR010C020.Location = New System.Drawing.Point(1037, 201)
        Me.lbl327MSR010C020.Name = "lbl327MSR010C020"
        Me.lbl327MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl327MSR010C020.TabIndex = 86
        Me.lbl327MSR010C020.Text = "月"
        '
        'num326MSR010C020
        '
        Me.num326MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num326MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num326MSR010C020.Location = New System.Drawing.Point(980, 197)
        Me.num326MSR010C020.Maximum = "99"
        Me.num326MSR010C020.MaxLength = 2
        Me.num326MSR010C020.Minimum = "0"
        Me.num326MSR010C020.Name = "num326MSR010C020"
        Me.num326MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num326MSR010C020.TabIndex = 85
        Me.num326MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl325MSR010C020
        '
        Me.lbl325MSR010C020.Location = New System.Drawing.Point(954, 201)
        Me.lbl325MSR010C020.Name = "lbl325MSR010C020"
        Me.lbl325MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl325MSR010C020.TabIndex = 84
        Me.lbl325MSR010C020.Text = "歳"
        '
        'num324MSR010C020
        '
        Me.num324MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num324MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num324MSR010C020.Location = New System.Drawing.Point(897, 197)
        Me.num324MSR010C020.Maximum = "999"
        Me.num324MSR010C020.MaxLength = 3
        Me.num324MSR010C020.Minimum = "0"
        Me.num324MSR010C020.Name = "num324MSR010C020"
        Me.num324MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num324MSR010C020.TabIndex = 83
        Me.num324MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl323MSR010C020
        '
        Me.lbl323MSR010C020.Location = New System.Drawing.Point(871, 201)
        Me.lbl323MSR010C020.Name = "lbl323MSR010C020"
        Me.lbl323MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl323MSR010C020.TabIndex = 82
        Me.lbl323MSR010C020.Text = "～"
        '
        'lbl322MSR010C020
        '
        Me.lbl322MSR010C020.Location = New System.Drawing.Point(846, 201)
        Me.lbl322MSR010C020.Name = "lbl322MSR010C020"
        Me.lbl322MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl322MSR010C020.TabIndex = 81
        Me.lbl322MSR010C020.Text = "月"
        '
        'num321MSR010C020
        '
        Me.num321MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num321MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num321MSR010C020.Location = New System.Drawing.Point(789, 197)
        Me.num321MSR010C020.Maximum = "99"
        Me.num321MSR010C020.MaxLength = 2
        Me.num321MSR010C020.Minimum = "0"
        Me.num321MSR010C020.Name = "num321MSR010C020"
        Me.num321MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num321MSR010C020.TabIndex = 80
        Me.num321MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl320MSR010C020
        '
        Me.lbl320MSR010C020.Location = New System.Drawing.Point(763, 201)
        Me.lbl320MSR010C020.Name = "lbl320MSR010C020"
        Me.lbl320MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl320MSR010C020.TabIndex = 79
        Me.lbl320MSR010C020.Text = "歳"
        '
        'num319MSR010C020
        '
        Me.num319MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num319MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num319MSR010C020.Location = New System.Drawing.Point(706, 197)
        Me.num319MSR010C020.Maximum = "999"
        Me.num319MSR010C020.MaxLength = 3
        Me.num319MSR010C020.Minimum = "0"
        Me.num319MSR010C020.Name = "num319MSR010C020"
        Me.num319MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num319MSR010C020.TabIndex = 78
        Me.num319MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk318MSR010C020
        '
        Me.chk318MSR010C020.Comment = "終了時年齢"
        Me.chk318MSR010C020.LinkControls = New String() {"num319MSR010C020", "num321MSR010C020", "num324MSR010C020", "num326MSR010C020"}
        Me.chk318MSR010C020.Location = New System.Drawing.Point(566, 199)
        Me.chk318MSR010C020.Name = "chk318MSR010C020"
        Me.chk318MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk318MSR010C020.TabIndex = 77
        Me.chk318MSR010C020.Text = "終了時年齢"
        Me.chk318MSR010C020.UseVisualStyleBackColor = True
        '
        'msk317MSR010C020
        '
        Me.msk317MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk317MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk317MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk317MSR010C020.Location = New System.Drawing.Point(777, 170)
        Me.msk317MSR010C020.Mask = "99:99"
        Me.msk317MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.TIME
        Me.msk317MSR010C020.Name = "msk317MSR010C020"
        Me.msk317MSR010C020.ResetOnSpace = False
        Me.msk317MSR010C020.Size = New System.Drawing.Size(48, 22)
        Me.msk317MSR010C020.TabIndex = 76
        Me.msk317MSR010C020.ValidatingType = GetType(Date)
        '
        'lbl316MSR010C020
        '
        Me.lbl316MSR010C020.Location = New System.Drawing.Point(754, 174)
        Me.lbl316MSR010C020.Name = "lbl316MSR010C020"
        Me.lbl316MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl316MSR010C020.TabIndex = 75
        Me.lbl316MSR010C020.Text = "～"
        '
        'msk315MSR010C020
        '
        Me.msk315MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk315MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk315MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk315MSR010C020.Location = New System.Drawing.Point(706, 170)
        Me.msk315MSR010C020.Mask = "99:99"
        Me.msk315MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.TIME
        Me.msk315MSR010C020.Name = "msk315MSR010C020"
        Me.msk315MSR010C020.ResetOnSpace = False
        Me.msk315MSR010C020.Size = New System.Drawing.Size(48, 22)
        Me.msk315MSR010C020.TabIndex = 74
        Me.msk315MSR010C020.ValidatingType = GetType(Date)
        '
        'chk314MSR010C020
        '
        Me.chk314MSR010C020.LinkControls = New String() {"msk315MSR010C020", "msk317MSR010C020"}
        Me.chk314MSR010C020.Location = New System.Drawing.Point(566, 172)
        Me.chk314MSR010C020.Name = "chk314MSR010C020"
        Me.chk314MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk314MSR010C020.TabIndex = 73
        Me.chk314MSR010C020.Text = "終了時刻"
        Me.chk314MSR010C020.UseVisualStyleBackColor = True
        '
        'dte313MSR010C020
        '
        Me.dte313MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte313MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte313MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte313MSR010C020.Location = New System.Drawing.Point(844, 142)
        Me.dte313MSR010C020.Name = "dte313MSR010C020"
        Me.dte313MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte313MSR010C020.TabIndex = 72
        '
        'lbl312MSR010C020
        '
        Me.lbl312MSR010C020.AutoSize = True
        Me.lbl312MSR010C020.Location = New System.Drawing.Point(818, 147)
        Me.lbl312MSR010C020.Name = "lbl312MSR010C020"
        Me.lbl312MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl312MSR010C020.TabIndex = 71
        Me.lbl312MSR010C020.Text = "～"
        '
        'dte311MSR010C020
        '
        Me.dte311MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte311MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte311MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte311MSR010C020.Location = New System.Drawing.Point(706, 142)
        Me.dte311MSR010C020.Name = "dte311MSR010C020"
        Me.dte311MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte311MSR010C020.TabIndex = 70
        Me.dte311MSR010C020.ToDateLinkControl = "dte313MSR010C020"
        '
        'chk310MSR010C020
        '
        Me.chk310MSR010C020.Comment = "終了日"
        Me.chk310MSR010C020.LinkControls = New String() {"dte311MSR010C020", "dte313MSR010C020"}
        Me.chk310MSR010C020.Location = New System.Drawing.Point(566, 145)
        Me.chk310MSR010C020.Name = "chk310MSR010C020"
        Me.chk310MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk310MSR010C020.TabIndex = 69
        Me.chk310MSR010C020.Text = "終了日"
        Me.chk310MSR010C020.UseVisualStyleBackColor = True
        '
        'num309MSR010C020
        '
        Me.num309MSR010C020.CommaFormat = True
        Me.num309MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num309MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num309MSR010C020.Location = New System.Drawing.Point(789, 116)
        Me.num309MSR010C020.Maximum = "999"
        Me.num309MSR010C020.MaxLength = 3
        Me.num309MSR010C020.Minimum = "0"
        Me.num309MSR010C020.Name = "num309MSR010C020"
        Me.num309MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num309MSR010C020.TabIndex = 68
        Me.num309MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl308MSR010C020
        '
        Me.lbl308MSR010C020.Location = New System.Drawing.Point(763, 120)
        Me.lbl308MSR010C020.Name = "lbl308MSR010C020"
        Me.lbl308MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl308MSR010C020.TabIndex = 67
        Me.lbl308MSR010C020.Text = "～"
        '
        'num307MSR010C020
        '
        Me.num307MSR010C020.CommaFormat = True
        Me.num307MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num307MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num307MSR010C020.Location = New System.Drawing.Point(706, 116)
        Me.num307MSR010C020.Maximum = "999"
        Me.num307MSR010C020.MaxLength = 3
        Me.num307MSR010C020.Minimum = "0"
        Me.num307MSR010C020.Name = "num307MSR010C020"
        Me.num307MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num307MSR010C020.TabIndex = 66
        Me.num307MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk306MSR010C020
        '
        Me.chk306MSR010C020.Comment = "開始時日齢"
        Me.chk306MSR010C020.LinkControls = New String() {"num307MSR010C020", "num309MSR010C020"}
        Me.chk306MSR010C020.Location = New System.Drawing.Point(566, 118)
        Me.chk306MSR010C020.Name = "chk306MSR010C020"
        Me.chk306MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk306MSR010C020.TabIndex = 65
        Me.chk306MSR010C020.Text = "開始時日齢"
        Me.chk306MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl305MSR010C020
        '
        Me.lbl305MSR010C020.Location = New System.Drawing.Point(1037, 93)
        Me.lbl305MSR010C020.Name = "lbl305MSR010C020"
        Me.lbl305MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl305MSR010C020.TabIndex = 64
        Me.lbl305MSR010C020.Text = "月"
        '
        'num304MSR010C020
        '
        Me.num304MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num304MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num304MSR010C020.Location = New System.Drawing.Point(980, 89)
        Me.num304MSR010C020.Maximum = "99"
        Me.num304MSR010C020.MaxLength = 2
        Me.num304MSR010C020.Minimum = "0"
        Me.num304MSR010C020.Name = "num304MSR010C020"
        Me.num304MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num304MSR010C020.TabIndex = 63
        Me.num304MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl303MSR010C020
        '
        Me.lbl303MSR010C020.Location = New System.Drawing.Point(954, 93)
        Me.lbl303MSR010C020.Name = "lbl303MSR010C020"
        Me.lbl303MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl303MSR010C020.TabIndex = 62
        Me.lbl303MSR010C020.Text = "歳"
        '
        'num302MSR010C020
        '
        Me.num302MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num302MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num302MSR010C020.Location = New System.Drawing.Point(897, 89)
        Me.num302MSR010C020.Maximum = "999"
        Me.num302MSR010C020.MaxLength = 3
        Me.num302MSR010C020.Minimum = "0"
        Me.num302MSR010C020.Name = "num302MSR010C020"
        Me.num302MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num302MSR010C020.TabIndex = 61
        Me.num302MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl301MSR010C020
        '
        Me.lbl301MSR010C020.Location = New System.Drawing.Point(871, 93)
        Me.lbl301MSR010C020.Name = "lbl301MSR010C020"
        Me.lbl301MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl301MSR010C020.TabIndex = 60
        Me.lbl301MSR010C020.Text = "～"
        '
        'lbl300MSR010C020
        '
        Me.lbl300MSR010C020.Location = New System.Drawing.Point(846, 93)
        Me.lbl300MSR010C020.Name = "lbl300MSR010C020"
        Me.lbl300MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl300MSR010C020.TabIndex = 59
        Me.lbl300MSR010C020.Text = "月"
        '
        'num299MSR010C020
        '
        Me.num299MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num299MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num299MSR010C020.Location = New System.Drawing.Point(789, 89)
        Me.num299MSR010C020.Maximum = "99"
        Me.num299MSR010C020.MaxLength = 2
        Me.num299MSR010C020.Minimum = "0"
        Me.num299MSR010C020.Name = "num299MSR010C020"
        Me.num299MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num299MSR010C020.TabIndex = 58
        Me.num299MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl298MSR010C020
        '
        Me.lbl298MSR010C020.Location = New System.Drawing.Point(763, 93)
        Me.lbl298MSR010C020.Name = "lbl298MSR010C020"
        Me.lbl298MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl298MSR010C020.TabIndex = 57
        Me.lbl298MSR010C020.Text = "歳"
        '
        'num297MSR010C020
        '
        Me.num297MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num297MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num297MSR010C020.Location = New System.Drawing.Point(706, 89)
        Me.num297MSR010C020.Maximum = "999"
        Me.num297MSR010C020.MaxLength = 3
        Me.num297MSR010C020.Minimum = "0"
        Me.num297MSR010C020.Name = "num297MSR010C020"
        Me.num297MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num297MSR010C020.TabIndex = 56
        Me.num297MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk296MSR010C020
        '
        Me.chk296MSR010C020.Comment = "開始時年齢"
        Me.chk296MSR010C020.LinkControls = New String() {"num297MSR010C020", "num299MSR010C020", "num302MSR010C020", "num304MSR010C020"}
        Me.chk296MSR010C020.Location = New System.Drawing.Point(566, 91)
        Me.chk296MSR010C020.Name = "chk296MSR010C020"
        Me.chk296MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk296MSR010C020.TabIndex = 55
        Me.chk296MSR010C020.Text = "開始時年齢"
        Me.chk296MSR010C020.UseVisualStyleBackColor = True
        '
        'msk295MSR010C020
        '
        Me.msk295MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk295MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk295MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk295MSR010C020.Location = New System.Drawing.Point(777, 62)
        Me.msk295MSR010C020.Mask = "99:99"
        Me.msk295MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.TIME
        Me.msk295MSR010C020.Name = "msk295MSR010C020"
        Me.msk295MSR010C020.ResetOnSpace = False
        Me.msk295MSR010C020.Size = New System.Drawing.Size(48, 22)
        Me.msk295MSR010C020.TabIndex = 54
        Me.msk295MSR010C020.ValidatingType = GetType(Date)
        '
        'lbl294MSR010C020
        '
        Me.lbl294MSR010C020.Location = New System.Drawing.Point(754, 66)
        Me.lbl294MSR010C020.Name = "lbl294MSR010C020"
        Me.lbl294MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl294MSR010C020.TabIndex = 53
        Me.lbl294MSR010C020.Text = "～"
        '
        'msk293MSR010C020
        '
        Me.msk293MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk293MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk293MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk293MSR010C020.Location = New System.Drawing.Point(706, 62)
        Me.msk293MSR010C020.Mask = "99:99"
        Me.msk293MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.TIME
        Me.msk293MSR010C020.Name = "msk293MSR010C020"
        Me.msk293MSR010C020.ResetOnSpace = False
        Me.msk293MSR010C020.Size = New System.Drawing.Size(48, 22)
        Me.msk293MSR010C020.TabIndex = 52
        Me.msk293MSR010C020.ValidatingType = GetType(Date)
        '
        'chk292MSR010C020
        '
        Me.chk292MSR010C020.LinkControls = New String() {"msk293MSR010C020", "msk295MSR010C020"}
        Me.chk292MSR010C020.Location = New System.Drawing.Point(566, 64)
        Me.chk292MSR010C020.Name = "chk292MSR010C020"
        Me.chk292MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk292MSR010C020.TabIndex = 51
        Me.chk292MSR010C020.Text = "開始時刻"
        Me.chk292MSR010C020.UseVisualStyleBackColor = True
        '
        'dte291MSR010C020
        '
        Me.dte291MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte291MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte291MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte291MSR010C020.Location = New System.Drawing.Point(844, 35)
        Me.dte291MSR010C020.Name = "dte291MSR010C020"
        Me.dte291MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte291MSR010C020.TabIndex = 50
        '
        'lbl290MSR010C020
        '
        Me.lbl290MSR010C020.Location = New System.Drawing.Point(818, 40)
        Me.lbl290MSR010C020.Name = "lbl290MSR010C020"
        Me.lbl290MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl290MSR010C020.TabIndex = 49
        Me.lbl290MSR010C020.Text = "～"
        '
        'dte289MSR010C020
        '
        Me.dte289MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte289MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte289MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte289MSR010C020.Location = New System.Drawing.Point(706, 35)
        Me.dte289MSR010C020.Name = "dte289MSR010C020"
        Me.dte289MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte289MSR010C020.TabIndex = 48
        Me.dte289MSR010C020.ToDateLinkControl = "dte291MSR010C020"
        '
        'chk288MSR010C020
        '
        Me.chk288MSR010C020.Comment = "開始日"
        Me.chk288MSR010C020.LinkControls = New String() {"dte289MSR010C020", "dte291MSR010C020"}
        Me.chk288MSR010C020.Location = New System.Drawing.Point(566, 37)
        Me.chk288MSR010C020.Name = "chk288MSR010C020"
        Me.chk288MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk288MSR010C020.TabIndex = 47
        Me.chk288MSR010C020.Text = "開始日"
        Me.chk288MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb287MSR010C020
        '
        Me.cmb287MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb287MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb287MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb287MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb287MSR010C020.DropDownWidth = 48
        Me.cmb287MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb287MSR010C020.Location = New System.Drawing.Point(937, 8)
        Me.cmb287MSR010C020.MaxLength = 3
        Me.cmb287MSR010C020.Name = "cmb287MSR010C020"
        Me.cmb287MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb287MSR010C020.TabIndex = 46
        Me.cmb287MSR010C020.ValueMember = "NOT_CD"
        '
        'lbl286MSR010C020
        '
        Me.lbl286MSR010C020.AutoEllipsis = True
        Me.lbl286MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl286MSR010C020.Location = New System.Drawing.Point(764, 9)
        Me.lbl286MSR010C020.Name = "lbl286MSR010C020"
        Me.lbl286MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl286MSR010C020.TabIndex = 45
        Me.lbl286MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb285MSR010C020
        '
        Me.cmb285MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb285MSR010C020.DisplayMember = "HSP_CNL_CD"
        Me.cmb285MSR010C020.DisplayMemberEx = "HSP_CNL_NM"
        Me.cmb285MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb285MSR010C020.DropDownWidth = 164
        Me.cmb285MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb285MSR010C020.LinkControl = "lbl286MSR010C020"
        Me.cmb285MSR010C020.Location = New System.Drawing.Point(706, 8)
        Me.cmb285MSR010C020.MaxLength = 2
        Me.cmb285MSR010C020.Name = "cmb285MSR010C020"
        Me.cmb285MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb285MSR010C020.TabIndex = 44
        Me.cmb285MSR010C020.ValueMember = "HSP_CNL_CD"
        '
        'chk284MSR010C020
        '
        Me.chk284MSR010C020.Comment = "開始経路コード"
        Me.chk284MSR010C020.LinkControls = New String() {"cmb285MSR010C020", "cmb287MSR010C020"}
        Me.chk284MSR010C020.Location = New System.Drawing.Point(566, 10)
        Me.chk284MSR010C020.Name = "chk284MSR010C020"
        Me.chk284MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk284MSR010C020.TabIndex = 43
        Me.chk284MSR010C020.Text = "開始経路"
        Me.chk284MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl283MSR010C020
        '
        Me.lbl283MSR010C020.AutoEllipsis = True
        Me.lbl283MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl283MSR010C020.Location = New System.Drawing.Point(218, 360)
        Me.lbl283MSR010C020.Name = "lbl283MSR010C020"
        Me.lbl283MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl283MSR010C020.TabIndex = 42
        Me.lbl283MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb282MSR010C020
        '
        Me.cmb282MSR010C020.ColWidths = New String() {"3", "20"}
        Me.cmb282MSR010C020.DisplayMember = "STAFFDIV_CD"
        Me.cmb282MSR010C020.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb282MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb282MSR010C020.DropDownWidth = 196
        Me.cmb282MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb282MSR010C020.LinkControl = "lbl283MSR010C020"
        Me.cmb282MSR010C020.Location = New System.Drawing.Point(160, 359)
        Me.cmb282MSR010C020.MaxLength = 3
        Me.cmb282MSR010C020.Name = "cmb282MSR010C020"
        Me.cmb282MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb282MSR010C020.TabIndex = 41
        Me.cmb282MSR010C020.ValueMember = "STAFFDIV_CD"
        '
        'chk281MSR010C020
        '
        Me.chk281MSR010C020.Comment = "職員部門コード"
        Me.chk281MSR010C020.LinkControls = New String() {"cmb282MSR010C020"}
        Me.chk281MSR010C020.Location = New System.Drawing.Point(20, 361)
        Me.chk281MSR010C020.Name = "chk281MSR010C020"
        Me.chk281MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk281MSR010C020.TabIndex = 40
        Me.chk281MSR010C020.Text = "医師部門"
        Me.chk281MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl280MSR010C020
        '
        Me.lbl280MSR010C020.AutoEllipsis = True
        Me.lbl280MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl280MSR010C020.Location = New System.Drawing.Point(256, 333)
        Me.lbl280MSR010C020.Name = "lbl280MSR010C020"
        Me.lbl280MSR010C020.Size = New System.Drawing.Size(135, 20)
        Me.lbl280MSR010C020.TabIndex = 39
        Me.lbl280MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb279MSR010C020
        '
        Me.cmb279MSR010C020.ColWidths = New String() {"8", "20"}
        Me.cmb279MSR010C020.DisplayMember = "STAFF_CD"
        Me.cmb279MSR010C020.DisplayMemberEx = "STAFF_NM"
        Me.cmb279MSR010C020.DoctorFlg = True
        Me.cmb279MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb279MSR010C020.DropDownWidth = 204
        Me.cmb279MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb279MSR010C020.LinkControl = "lbl280MSR010C020"
        Me.cmb279MSR010C020.Location = New System.Drawing.Point(160, 332)
        Me.cmb279MSR010C020.MaxLength = 8
        Me.cmb279MSR010C020.Name = "cmb279MSR010C020"
        Me.cmb279MSR010C020.Size = New System.Drawing.Size(93, 23)
        Me.cmb279MSR010C020.StaffCombo = True
        Me.cmb279MSR010C020.TabIndex = 38
        Me.cmb279MSR010C020.ValueMember = "STAFF_CD"
        '
        'btn278MSR010C020
        '
        Me.btn278MSR010C020.Location = New System.Drawing.Point(36, 332)
        Me.btn278MSR010C020.Name = "btn278MSR010C020"
        Me.btn278MSR010C020.Size = New System.Drawing.Size(103, 23)
        Me.btn278MSR010C020.TabIndex = 37
        Me.btn278MSR010C020.TabStop = False
        Me.btn278MSR010C020.Text = "医師"
        Me.btn278MSR010C020.UseVisualStyleBackColor = True
        '
        'chk277MSR010C020
        '
        Me.chk277MSR010C020.Comment = "医師コード"
        Me.chk277MSR010C020.LinkControls = New String() {"cmb279MSR010C020", "btn278MSR010C020"}
        Me.chk277MSR010C020.Location = New System.Drawing.Point(20, 334)
        Me.chk277MSR010C020.Name = "chk277MSR010C020"
        Me.chk277MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk277MSR010C020.TabIndex = 36
        Me.chk277MSR010C020.Tag = "　"
        Me.chk277MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl276MSR010C020
        '
        Me.lbl276MSR010C020.AutoEllipsis = True
        Me.lbl276MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl276MSR010C020.Location = New System.Drawing.Point(218, 306)
        Me.lbl276MSR010C020.Name = "lbl276MSR010C020"
        Me.lbl276MSR010C020.Size = New System.Drawing.Size(90, 20)
        Me.lbl276MSR010C020.TabIndex = 35
        Me.lbl276MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb275MSR010C020
        '
        Me.cmb275MSR010C020.ColWidths = New String() {"2", "10"}
        Me.cmb275MSR010C020.DisplayMember = "DOCTOR_DIV_CD"
        Me.cmb275MSR010C020.DisplayMemberEx = "DOCTOR_DIV_NM"
        Me.cmb275MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb275MSR010C020.DropDownWidth = 130
        Me.cmb275MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb275MSR010C020.LinkControl = "lbl276MSR010C020"
        Me.cmb275MSR010C020.Location = New System.Drawing.Point(160, 305)
        Me.cmb275MSR010C020.MaxLength = 2
        Me.cmb275MSR010C020.Name = "cmb275MSR010C020"
        Me.cmb275MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb275MSR010C020.TabIndex = 34
        Me.cmb275MSR010C020.ValueMember = "DOCTOR_DIV_CD"
        '
        'chk274MSR010C020
        '
        Me.chk274MSR010C020.Comment = "医師区分コード"
        Me.chk274MSR010C020.LinkControls = New String() {"cmb275MSR010C020"}
        Me.chk274MSR010C020.Location = New System.Drawing.Point(20, 307)
        Me.chk274MSR010C020.Name = "chk274MSR010C020"
        Me.chk274MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk274MSR010C020.TabIndex = 33
        Me.chk274MSR010C020.Text = "医師区分"
        Me.chk274MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb273MSR010C020
        '
        Me.cmb273MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb273MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb273MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb273MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb273MSR010C020.DropDownWidth = 55
        Me.cmb273MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb273MSR010C020.Location = New System.Drawing.Point(160, 278)
        Me.cmb273MSR010C020.MaxLength = 3
        Me.cmb273MSR010C020.Name = "cmb273MSR010C020"
        Me.cmb273MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb273MSR010C020.TabIndex = 32
        Me.cmb273MSR010C020.ValueMember = "CHK_CD"
        '
        'chk272MSR010C020
        '
        Me.chk272MSR010C020.Comment = "主治医フラグ"
        Me.chk272MSR010C020.LinkControls = New String() {"cmb273MSR010C020"}
        Me.chk272MSR010C020.Location = New System.Drawing.Point(20, 280)
        Me.chk272MSR010C020.Name = "chk272MSR010C020"
        Me.chk272MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk272MSR010C020.TabIndex = 31
        Me.chk272MSR010C020.Text = "代表医師フラグ"
        Me.chk272MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl271MSR010C020
        '
        Me.lbl271MSR010C020.AutoEllipsis = True
        Me.lbl271MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl271MSR010C020.Location = New System.Drawing.Point(218, 252)
        Me.lbl271MSR010C020.Name = "lbl271MSR010C020"
        Me.lbl271MSR010C020.Size = New System.Drawing.Size(135, 20)
        Me.lbl271MSR010C020.TabIndex = 30
        Me.lbl271MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb270MSR010C020
        '
        Me.cmb270MSR010C020.ColWidths = New String() {"3", "16"}
        Me.cmb270MSR010C020.DisplayMember = "WARD_CD"
        Me.cmb270MSR010C020.DisplayMemberEx = "WARD_NM"
        Me.cmb270MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb270MSR010C020.DropDownWidth = 185
        Me.cmb270MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb270MSR010C020.LinkControl = "lbl271MSR010C020"
        Me.cmb270MSR010C020.Location = New System.Drawing.Point(160, 251)
        Me.cmb270MSR010C020.MaxLength = 3
        Me.cmb270MSR010C020.Name = "cmb270MSR010C020"
        Me.cmb270MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb270MSR010C020.TabIndex = 29
        Me.cmb270MSR010C020.ValueMember = "WARD_CD"
        '
        'chk269MSR010C020
        '
        Me.chk269MSR010C020.Comment = "病棟コード"
        Me.chk269MSR010C020.LinkControls = New String() {"cmb270MSR010C020"}
        Me.chk269MSR010C020.Location = New System.Drawing.Point(20, 253)
        Me.chk269MSR010C020.Name = "chk269MSR010C020"
        Me.chk269MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk269MSR010C020.TabIndex = 28
        Me.chk269MSR010C020.Text = "病棟"
        Me.chk269MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl268MSR010C020
        '
        Me.lbl268MSR010C020.AutoEllipsis = True
        Me.lbl268MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl268MSR010C020.Location = New System.Drawing.Point(218, 225)
        Me.lbl268MSR010C020.Name = "lbl268MSR010C020"
        Me.lbl268MSR010C020.Size = New System.Drawing.Size(135, 20)
        Me.lbl268MSR010C020.TabIndex = 27
        Me.lbl268MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb267MSR010C020
        '
        Me.cmb267MSR010C020.ColWidths = New String() {"3", "16"}
        Me.cmb267MSR010C020.DisplayMember = "WARD_GRP_CD"
        Me.cmb267MSR010C020.DisplayMemberEx = "WARD_GRP_NM"
        Me.cmb267MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb267MSR010C020.DropDownWidth = 185
        Me.cmb267MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb267MSR010C020.LinkControl = "lbl268MSR010C020"
        Me.cmb267MSR010C020.Location = New System.Drawing.Point(160, 224)
        Me.cmb267MSR010C020.MaxLength = 3
        Me.cmb267MSR010C020.Name = "cmb267MSR010C020"
        Me.cmb267MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb267MSR010C020.TabIndex = 26
        Me.cmb267MSR010C020.ValueMember = "WARD_GRP_CD"
        '
        'chk266MSR010C020
        '
        Me.chk266MSR010C020.Comment = "病棟グループコード"
        Me.chk266MSR010C020.LinkControls = New String() {"cmb267MSR010C020"}
        Me.chk266MSR010C020.Location = New System.Drawing.Point(20, 226)
        Me.chk266MSR010C020.Name = "chk266MSR010C020"
        Me.chk266MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk266MSR010C020.TabIndex = 25
        Me.chk266MSR010C020.Text = "病棟グループ"
        Me.chk266MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb265MSR010C020
        '
        Me.cmb265MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb265MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb265MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb265MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb265MSR010C020.DropDownWidth = 55
    End Sub


End Class
