Partial Class BRIVIVEL160F010
    Inherits BRIVIVEL000F010

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.cmb274BRIVIVEL160F010.DoctorFlg = True
        Me.cmb274BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb274BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb274BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb274BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb274BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb274BRIVIVEL160F010.LinkControl = "lbl275BRIVIVEL160F010"
        Me.cmb274BRIVIVEL160F010.Location = New System.Drawing.Point(696, 369)
        Me.cmb274BRIVIVEL160F010.MaxLength = 8
        Me.cmb274BRIVIVEL160F010.Name = "cmb274BRIVIVEL160F010"
        Me.cmb274BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb274BRIVIVEL160F010.StaffCombo = True
        Me.cmb274BRIVIVEL160F010.TabIndex = 76
        Me.cmb274BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl275BRIVIVEL160F010
        '
        Me.lbl275BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl275BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl275BRIVIVEL160F010.Location = New System.Drawing.Point(784, 371)
        Me.lbl275BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl275BRIVIVEL160F010.Name = "lbl275BRIVIVEL160F010"
        Me.lbl275BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl275BRIVIVEL160F010.TabIndex = 188
        Me.lbl275BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb263BRIVIVEL160F010
        '
        Me.cmb263BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb263BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb263BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb263BRIVIVEL160F010.DoctorFlg = True
        Me.cmb263BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb263BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb263BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb263BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb263BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb263BRIVIVEL160F010.LinkControl = "lbl264BRIVIVEL160F010"
        Me.cmb263BRIVIVEL160F010.Location = New System.Drawing.Point(696, 346)
        Me.cmb263BRIVIVEL160F010.MaxLength = 8
        Me.cmb263BRIVIVEL160F010.Name = "cmb263BRIVIVEL160F010"
        Me.cmb263BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb263BRIVIVEL160F010.StaffCombo = True
        Me.cmb263BRIVIVEL160F010.TabIndex = 75
        Me.cmb263BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl264BRIVIVEL160F010
        '
        Me.lbl264BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl264BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl264BRIVIVEL160F010.Location = New System.Drawing.Point(784, 348)
        Me.lbl264BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl264BRIVIVEL160F010.Name = "lbl264BRIVIVEL160F010"
        Me.lbl264BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl264BRIVIVEL160F010.TabIndex = 177
        Me.lbl264BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb252BRIVIVEL160F010
        '
        Me.cmb252BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb252BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb252BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb252BRIVIVEL160F010.DoctorFlg = True
        Me.cmb252BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb252BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb252BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb252BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb252BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb252BRIVIVEL160F010.LinkControl = "lbl253BRIVIVEL160F010"
        Me.cmb252BRIVIVEL160F010.Location = New System.Drawing.Point(696, 323)
        Me.cmb252BRIVIVEL160F010.MaxLength = 8
        Me.cmb252BRIVIVEL160F010.Name = "cmb252BRIVIVEL160F010"
        Me.cmb252BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb252BRIVIVEL160F010.StaffCombo = True
        Me.cmb252BRIVIVEL160F010.TabIndex = 74
        Me.cmb252BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl253BRIVIVEL160F010
        '
        Me.lbl253BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl253BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl253BRIVIVEL160F010.Location = New System.Drawing.Point(784, 325)
        Me.lbl253BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl253BRIVIVEL160F010.Name = "lbl253BRIVIVEL160F010"
        Me.lbl253BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl253BRIVIVEL160F010.TabIndex = 166
        Me.lbl253BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb241BRIVIVEL160F010
        '
        Me.cmb241BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb241BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb241BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb241BRIVIVEL160F010.DoctorFlg = True
        Me.cmb241BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb241BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb241BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb241BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb241BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb241BRIVIVEL160F010.LinkControl = "lbl242BRIVIVEL160F010"
        Me.cmb241BRIVIVEL160F010.Location = New System.Drawing.Point(696, 300)
        Me.cmb241BRIVIVEL160F010.MaxLength = 8
        Me.cmb241BRIVIVEL160F010.Name = "cmb241BRIVIVEL160F010"
        Me.cmb241BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb241BRIVIVEL160F010.StaffCombo = True
        Me.cmb241BRIVIVEL160F010.TabIndex = 73
        Me.cmb241BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl242BRIVIVEL160F010
        '
        Me.lbl242BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl242BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl242BRIVIVEL160F010.Location = New System.Drawing.Point(784, 302)
        Me.lbl242BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl242BRIVIVEL160F010.Name = "lbl242BRIVIVEL160F010"
        Me.lbl242BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl242BRIVIVEL160F010.TabIndex = 155
        Me.lbl242BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb230BRIVIVEL160F010
        '
        Me.cmb230BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb230BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb230BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb230BRIVIVEL160F010.DoctorFlg = True
        Me.cmb230BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb230BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb230BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb230BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb230BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb230BRIVIVEL160F010.LinkControl = "lbl231BRIVIVEL160F010"
        Me.cmb230BRIVIVEL160F010.Location = New System.Drawing.Point(696, 277)
        Me.cmb230BRIVIVEL160F010.MaxLength = 8
        Me.cmb230BRIVIVEL160F010.Name = "cmb230BRIVIVEL160F010"
        Me.cmb230BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb230BRIVIVEL160F010.StaffCombo = True
        Me.cmb230BRIVIVEL160F010.TabIndex = 72
        Me.cmb230BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl231BRIVIVEL160F010
        '
        Me.lbl231BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl231BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl231BRIVIVEL160F010.Location = New System.Drawing.Point(784, 279)
        Me.lbl231BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl231BRIVIVEL160F010.Name = "lbl231BRIVIVEL160F010"
        Me.lbl231BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl231BRIVIVEL160F010.TabIndex = 144
        Me.lbl231BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb219BRIVIVEL160F010
        '
        Me.cmb219BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb219BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb219BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb219BRIVIVEL160F010.DoctorFlg = True
        Me.cmb219BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb219BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb219BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb219BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb219BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb219BRIVIVEL160F010.LinkControl = "lbl220BRIVIVEL160F010"
        Me.cmb219BRIVIVEL160F010.Location = New System.Drawing.Point(696, 254)
        Me.cmb219BRIVIVEL160F010.MaxLength = 8
        Me.cmb219BRIVIVEL160F010.Name = "cmb219BRIVIVEL160F010"
        Me.cmb219BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb219BRIVIVEL160F010.StaffCombo = True
        Me.cmb219BRIVIVEL160F010.TabIndex = 71
        Me.cmb219BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl220BRIVIVEL160F010
        '
        Me.lbl220BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl220BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl220BRIVIVEL160F010.Location = New System.Drawing.Point(784, 256)
        Me.lbl220BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl220BRIVIVEL160F010.Name = "lbl220BRIVIVEL160F010"
        Me.lbl220BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl220BRIVIVEL160F010.TabIndex = 133
        Me.lbl220BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb208BRIVIVEL160F010
        '
        Me.cmb208BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb208BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb208BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb208BRIVIVEL160F010.DoctorFlg = True
        Me.cmb208BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb208BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb208BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb208BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb208BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb208BRIVIVEL160F010.LinkControl = "lbl209BRIVIVEL160F010"
        Me.cmb208BRIVIVEL160F010.Location = New System.Drawing.Point(696, 231)
        Me.cmb208BRIVIVEL160F010.MaxLength = 8
        Me.cmb208BRIVIVEL160F010.Name = "cmb208BRIVIVEL160F010"
        Me.cmb208BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb208BRIVIVEL160F010.StaffCombo = True
        Me.cmb208BRIVIVEL160F010.TabIndex = 70
        Me.cmb208BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl209BRIVIVEL160F010
        '
        Me.lbl209BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl209BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl209BRIVIVEL160F010.Location = New System.Drawing.Point(784, 233)
        Me.lbl209BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl209BRIVIVEL160F010.Name = "lbl209BRIVIVEL160F010"
        Me.lbl209BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl209BRIVIVEL160F010.TabIndex = 122
        Me.lbl209BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb197BRIVIVEL160F010
        '
        Me.cmb197BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb197BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb197BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb197BRIVIVEL160F010.DoctorFlg = True
        Me.cmb197BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb197BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb197BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb197BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb197BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb197BRIVIVEL160F010.LinkControl = "lbl198BRIVIVEL160F010"
        Me.cmb197BRIVIVEL160F010.Location = New System.Drawing.Point(696, 208)
        Me.cmb197BRIVIVEL160F010.MaxLength = 8
        Me.cmb197BRIVIVEL160F010.Name = "cmb197BRIVIVEL160F010"
        Me.cmb197BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb197BRIVIVEL160F010.StaffCombo = True
        Me.cmb197BRIVIVEL160F010.TabIndex = 69
        Me.cmb197BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl198BRIVIVEL160F010
        '
        Me.lbl198BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl198BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl198BRIVIVEL160F010.Location = New System.Drawing.Point(784, 210)
        Me.lbl198BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl198BRIVIVEL160F010.Name = "lbl198BRIVIVEL160F010"
        Me.lbl198BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl198BRIVIVEL160F010.TabIndex = 111
        Me.lbl198BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb186BRIVIVEL160F010
        '
        Me.cmb186BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb186BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb186BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb186BRIVIVEL160F010.DoctorFlg = True
        Me.cmb186BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb186BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb186BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb186BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb186BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb186BRIVIVEL160F010.LinkControl = "lbl187BRIVIVEL160F010"
        Me.cmb186BRIVIVEL160F010.Location = New System.Drawing.Point(696, 185)
        Me.cmb186BRIVIVEL160F010.MaxLength = 8
        Me.cmb186BRIVIVEL160F010.Name = "cmb186BRIVIVEL160F010"
        Me.cmb186BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb186BRIVIVEL160F010.StaffCombo = True
        Me.cmb186BRIVIVEL160F010.TabIndex = 68
        Me.cmb186BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl187BRIVIVEL160F010
        '
        Me.lbl187BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl187BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl187BRIVIVEL160F010.Location = New System.Drawing.Point(784, 187)
        Me.lbl187BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl187BRIVIVEL160F010.Name = "lbl187BRIVIVEL160F010"
        Me.lbl187BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl187BRIVIVEL160F010.TabIndex = 100
        Me.lbl187BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb175BRIVIVEL160F010
        '
        Me.cmb175BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb175BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb175BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb175BRIVIVEL160F010.DoctorFlg = True
        Me.cmb175BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb175BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb175BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb175BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb175BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb175BRIVIVEL160F010.LinkControl = "lbl176BRIVIVEL160F010"
        Me.cmb175BRIVIVEL160F010.Location = New System.Drawing.Point(696, 162)
        Me.cmb175BRIVIVEL160F010.MaxLength = 8
        Me.cmb175BRIVIVEL160F010.Name = "cmb175BRIVIVEL160F010"
        Me.cmb175BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb175BRIVIVEL160F010.StaffCombo = True
        Me.cmb175BRIVIVEL160F010.TabIndex = 67
        Me.cmb175BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl176BRIVIVEL160F010
        '
        Me.lbl176BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl176BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl176BRIVIVEL160F010.Location = New System.Drawing.Point(784, 164)
        Me.lbl176BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl176BRIVIVEL160F010.Name = "lbl176BRIVIVEL160F010"
        Me.lbl176BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl176BRIVIVEL160F010.TabIndex = 89
        Me.lbl176BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb164BRIVIVEL160F010
        '
        Me.cmb164BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb164BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb164BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb164BRIVIVEL160F010.DoctorFlg = True
        Me.cmb164BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb164BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb164BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb164BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb164BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb164BRIVIVEL160F010.LinkControl = "lbl165BRIVIVEL160F010"
        Me.cmb164BRIVIVEL160F010.Location = New System.Drawing.Point(696, 139)
        Me.cmb164BRIVIVEL160F010.MaxLength = 8
        Me.cmb164BRIVIVEL160F010.Name = "cmb164BRIVIVEL160F010"
        Me.cmb164BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb164BRIVIVEL160F010.StaffCombo = True
        Me.cmb164BRIVIVEL160F010.TabIndex = 66
        Me.cmb164BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl165BRIVIVEL160F010
        '
        Me.lbl165BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl165BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl165BRIVIVEL160F010.Location = New System.Drawing.Point(784, 141)
        Me.lbl165BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl165BRIVIVEL160F010.Name = "lbl165BRIVIVEL160F010"
        Me.lbl165BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl165BRIVIVEL160F010.TabIndex = 78
        Me.lbl165BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb153BRIVIVEL160F010
        '
        Me.cmb153BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb153BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb153BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb153BRIVIVEL160F010.DoctorFlg = True
        Me.cmb153BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb153BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb153BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb153BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb153BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb153BRIVIVEL160F010.LinkControl = "lbl154BRIVIVEL160F010"
        Me.cmb153BRIVIVEL160F010.Location = New System.Drawing.Point(696, 116)
        Me.cmb153BRIVIVEL160F010.MaxLength = 8
        Me.cmb153BRIVIVEL160F010.Name = "cmb153BRIVIVEL160F010"
        Me.cmb153BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb153BRIVIVEL160F010.StaffCombo = True
        Me.cmb153BRIVIVEL160F010.TabIndex = 65
        Me.cmb153BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl154BRIVIVEL160F010
        '
        Me.lbl154BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl154BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl154BRIVIVEL160F010.Location = New System.Drawing.Point(784, 118)
        Me.lbl154BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl154BRIVIVEL160F010.Name = "lbl154BRIVIVEL160F010"
        Me.lbl154BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl154BRIVIVEL160F010.TabIndex = 67
        Me.lbl154BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb142BRIVIVEL160F010
        '
        Me.cmb142BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb142BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb142BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb142BRIVIVEL160F010.DoctorFlg = True
        Me.cmb142BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb142BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb142BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb142BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb142BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb142BRIVIVEL160F010.LinkControl = "lbl143BRIVIVEL160F010"
        Me.cmb142BRIVIVEL160F010.Location = New System.Drawing.Point(696, 93)
        Me.cmb142BRIVIVEL160F010.MaxLength = 8
        Me.cmb142BRIVIVEL160F010.Name = "cmb142BRIVIVEL160F010"
        Me.cmb142BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb142BRIVIVEL160F010.StaffCombo = True
        Me.cmb142BRIVIVEL160F010.TabIndex = 64
        Me.cmb142BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl143BRIVIVEL160F010
        '
        Me.lbl143BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl143BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl143BRIVIVEL160F010.Location = New System.Drawing.Point(784, 95)
        Me.lbl143BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl143BRIVIVEL160F010.Name = "lbl143BRIVIVEL160F010"
        Me.lbl143BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl143BRIVIVEL160F010.TabIndex = 56
        Me.lbl143BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb131BRIVIVEL160F010
        '
        Me.cmb131BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb131BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb131BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb131BRIVIVEL160F010.DoctorFlg = True
        Me.cmb131BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb131BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb131BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb131BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb131BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb131BRIVIVEL160F010.LinkControl = "lbl132BRIVIVEL160F010"
        Me.cmb131BRIVIVEL160F010.Location = New System.Drawing.Point(696, 70)
        Me.cmb131BRIVIVEL160F010.MaxLength = 8
        Me.cmb131BRIVIVEL160F010.Name = "cmb131BRIVIVEL160F010"
        Me.cmb131BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb131BRIVIVEL160F010.StaffCombo = True
        Me.cmb131BRIVIVEL160F010.TabIndex = 63
        Me.cmb131BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl132BRIVIVEL160F010
        '
        Me.lbl132BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl132BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl132BRIVIVEL160F010.Location = New System.Drawing.Point(784, 72)
        Me.lbl132BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl132BRIVIVEL160F010.Name = "lbl132BRIVIVEL160F010"
        Me.lbl132BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl132BRIVIVEL160F010.TabIndex = 45
        Me.lbl132BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb120BRIVIVEL160F010
        '
        Me.cmb120BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb120BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb120BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb120BRIVIVEL160F010.DoctorFlg = True
        Me.cmb120BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb120BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb120BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb120BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb120BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb120BRIVIVEL160F010.LinkControl = "lbl121BRIVIVEL160F010"
        Me.cmb120BRIVIVEL160F010.Location = New System.Drawing.Point(696, 47)
        Me.cmb120BRIVIVEL160F010.MaxLength = 8
        Me.cmb120BRIVIVEL160F010.Name = "cmb120BRIVIVEL160F010"
        Me.cmb120BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb120BRIVIVEL160F010.StaffCombo = True
        Me.cmb120BRIVIVEL160F010.TabIndex = 62
        Me.cmb120BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl121BRIVIVEL160F010
        '
        Me.lbl121BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl121BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl121BRIVIVEL160F010.Location = New System.Drawing.Point(784, 48)
        Me.lbl121BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl121BRIVIVEL160F010.Name = "lbl121BRIVIVEL160F010"
        Me.lbl121BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl121BRIVIVEL160F010.TabIndex = 34
        Me.lbl121BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb109BRIVIVEL160F010
        '
        Me.cmb109BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb109BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb109BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb109BRIVIVEL160F010.DoctorFlg = True
        Me.cmb109BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb109BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb109BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb109BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb109BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb109BRIVIVEL160F010.LinkControl = "lbl110BRIVIVEL160F010"
        Me.cmb109BRIVIVEL160F010.Location = New System.Drawing.Point(696, 24)
        Me.cmb109BRIVIVEL160F010.MaxLength = 8
        Me.cmb109BRIVIVEL160F010.Name = "cmb109BRIVIVEL160F010"
        Me.cmb109BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb109BRIVIVEL160F010.StaffCombo = True
        Me.cmb109BRIVIVEL160F010.TabIndex = 61
        Me.cmb109BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl110BRIVIVEL160F010
        '
        Me.lbl110BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl110BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl110BRIVIVEL160F010.Location = New System.Drawing.Point(784, 25)
        Me.lbl110BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl110BRIVIVEL160F010.Name = "lbl110BRIVIVEL160F010"
        Me.lbl110BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl110BRIVIVEL160F010.TabIndex = 23
        Me.lbl110BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb098BRIVIVEL160F010
        '
        Me.cmb098BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb098BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb098BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb098BRIVIVEL160F010.DoctorFlg = True
        Me.cmb098BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb098BRIVIVEL160F010.DropDownWidth = 271
        Me.cmb098BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb098BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb098BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb098BRIVIVEL160F010.LinkControl = "lbl099BRIVIVEL160F010"
        Me.cmb098BRIVIVEL160F010.Location = New System.Drawing.Point(696, 1)
        Me.cmb098BRIVIVEL160F010.MaxLength = 8
        Me.cmb098BRIVIVEL160F010.Name = "cmb098BRIVIVEL160F010"
        Me.cmb098BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb098BRIVIVEL160F010.StaffCombo = True
        Me.cmb098BRIVIVEL160F010.TabIndex = 60
        Me.cmb098BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl099BRIVIVEL160F010
        '
        Me.lbl099BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl099BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl099BRIVIVEL160F010.Location = New System.Drawing.Point(784, 2)
        Me.lbl099BRIVIVEL160F010.Name = "lbl099BRIVIVEL160F010"
        Me.lbl099BRIVIVEL160F010.Size = New System.Drawing.Size(135, Global.BRIVIVEL.BRIVIVEL160F010.C_CTL_COUNT)
        Me.lbl099BRIVIVEL160F010.TabIndex = 11
        Me.lbl099BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb304BRIVIVEL160F010
        '
        Me.cmb304BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb304BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb304BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb304BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb304BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb304BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb304BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb304BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb304BRIVIVEL160F010.LinkControl = "lbl305BRIVIVEL160F010"
        Me.cmb304BRIVIVEL160F010.Location = New System.Drawing.Point(504, 437)
        Me.cmb304BRIVIVEL160F010.MaxLength = 1
        Me.cmb304BRIVIVEL160F010.Name = "cmb304BRIVIVEL160F010"
        Me.cmb304BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb304BRIVIVEL160F010.TabIndex = 59
        Me.cmb304BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl305BRIVIVEL160F010
        '
        Me.lbl305BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl305BRIVIVEL160F010.Location = New System.Drawing.Point(539, 440)
        Me.lbl305BRIVIVEL160F010.Name = "lbl305BRIVIVEL160F010"
        Me.lbl305BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl305BRIVIVEL160F010.TabIndex = 218
        Me.lbl305BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb302BRIVIVEL160F010
        '
        Me.cmb302BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb302BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb302BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb302BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb302BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb302BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb302BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb302BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb302BRIVIVEL160F010.LinkControl = "lbl303BRIVIVEL160F010"
        Me.cmb302BRIVIVEL160F010.Location = New System.Drawing.Point(437, 437)
        Me.cmb302BRIVIVEL160F010.MaxLength = 1
        Me.cmb302BRIVIVEL160F010.Name = "cmb302BRIVIVEL160F010"
        Me.cmb302BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb302BRIVIVEL160F010.TabIndex = 39
        Me.cmb302BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl303BRIVIVEL160F010
        '
        Me.lbl303BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl303BRIVIVEL160F010.Location = New System.Drawing.Point(472, 439)
        Me.lbl303BRIVIVEL160F010.Name = "lbl303BRIVIVEL160F010"
        Me.lbl303BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl303BRIVIVEL160F010.TabIndex = 216
        Me.lbl303BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb300BRIVIVEL160F010
        '
        Me.cmb300BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb300BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb300BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb300BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb300BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb300BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb300BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb300BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb300BRIVIVEL160F010.LinkControl = "lbl301BRIVIVEL160F010"
        Me.cmb300BRIVIVEL160F010.Location = New System.Drawing.Point(370, 437)
        Me.cmb300BRIVIVEL160F010.MaxLength = 1
        Me.cmb300BRIVIVEL160F010.Name = "cmb300BRIVIVEL160F010"
        Me.cmb300BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb300BRIVIVEL160F010.TabIndex = 19
        Me.cmb300BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl301BRIVIVEL160F010
        '
        Me.lbl301BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl301BRIVIVEL160F010.Location = New System.Drawing.Point(405, 440)
        Me.lbl301BRIVIVEL160F010.Name = "lbl301BRIVIVEL160F010"
        Me.lbl301BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl301BRIVIVEL160F010.TabIndex = 214
        Me.lbl301BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb293BRIVIVEL160F010
        '
        Me.cmb293BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb293BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb293BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb293BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb293BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb293BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb293BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb293BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb293BRIVIVEL160F010.LinkControl = "lbl294BRIVIVEL160F010"
        Me.cmb293BRIVIVEL160F010.Location = New System.Drawing.Point(504, 414)
        Me.cmb293BRIVIVEL160F010.MaxLength = 1
        Me.cmb293BRIVIVEL160F010.Name = "cmb293BRIVIVEL160F010"
        Me.cmb293BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb293BRIVIVEL160F010.TabIndex = 58
        Me.cmb293BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl294BRIVIVEL160F010
        '
        Me.lbl294BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl294BRIVIVEL160F010.Location = New System.Drawing.Point(539, 416)
        Me.lbl294BRIVIVEL160F010.Name = "lbl294BRIVIVEL160F010"
        Me.lbl294BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl294BRIVIVEL160F010.TabIndex = 207
        Me.lbl294BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb291BRIVIVEL160F010
        '
        Me.cmb291BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb291BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb291BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb291BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb291BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb291BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb291BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb291BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb291BRIVIVEL160F010.LinkControl = "lbl292BRIVIVEL160F010"
        Me.cmb291BRIVIVEL160F010.Location = New System.Drawing.Point(437, 414)
        Me.cmb291BRIVIVEL160F010.MaxLength = 1
        Me.cmb291BRIVIVEL160F010.Name = "cmb291BRIVIVEL160F010"
        Me.cmb291BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb291BRIVIVEL160F010.TabIndex = 38
        Me.cmb291BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl292BRIVIVEL160F010
        '
        Me.lbl292BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl292BRIVIVEL160F010.Location = New System.Drawing.Point(472, 416)
        Me.lbl292BRIVIVEL160F010.Name = "lbl292BRIVIVEL160F010"
        Me.lbl292BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl292BRIVIVEL160F010.TabIndex = 205
        Me.lbl292BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb289BRIVIVEL160F010
        '
        Me.cmb289BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb289BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb289BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb289BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb289BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb289BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb289BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb289BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb289BRIVIVEL160F010.LinkControl = "lbl290BRIVIVEL160F010"
        Me.cmb289BRIVIVEL160F010.Location = New System.Drawing.Point(370, 414)
        Me.cmb289BRIVIVEL160F010.MaxLength = 1
        Me.cmb289BRIVIVEL160F010.Name = "cmb289BRIVIVEL160F010"
        Me.cmb289BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb289BRIVIVEL160F010.TabIndex = 18
        Me.cmb289BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl290BRIVIVEL160F010
        '
        Me.lbl290BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl290BRIVIVEL160F010.Location = New System.Drawing.Point(405, 417)
        Me.lbl290BRIVIVEL160F010.Name = "lbl290BRIVIVEL160F010"
        Me.lbl290BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl290BRIVIVEL160F010.TabIndex = 203
        Me.lbl290BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb282BRIVIVEL160F010
        '
        Me.cmb282BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb282BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb282BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb282BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb282BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb282BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb282BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb282BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb282BRIVIVEL160F010.LinkControl = "lbl283BRIVIVEL160F010"
        Me.cmb282BRIVIVEL160F010.Location = New System.Drawing.Point(504, 391)
        Me.cmb282BRIVIVEL160F010.MaxLength = 1
        Me.cmb282BRIVIVEL160F010.Name = "cmb282BRIVIVEL160F010"
        Me.cmb282BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb282BRIVIVEL160F010.TabIndex = 57
        Me.cmb282BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl283BRIVIVEL160F010
        '
        Me.lbl283BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl283BRIVIVEL160F010.Location = New System.Drawing.Point(539, 393)
        Me.lbl283BRIVIVEL160F010.Name = "lbl283BRIVIVEL160F010"
        Me.lbl283BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl283BRIVIVEL160F010.TabIndex = 196
        Me.lbl283BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb280BRIVIVEL160F010
        '
        Me.cmb280BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb280BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb280BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb280BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb280BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb280BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb280BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb280BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb280BRIVIVEL160F010.LinkControl = "lbl281BRIVIVEL160F010"
        Me.cmb280BRIVIVEL160F010.Location = New System.Drawing.Point(437, 391)
        Me.cmb280BRIVIVEL160F010.MaxLength = 1
        Me.cmb280BRIVIVEL160F010.Name = "cmb280BRIVIVEL160F010"
        Me.cmb280BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb280BRIVIVEL160F010.TabIndex = 37
        Me.cmb280BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl281BRIVIVEL160F010
        '
        Me.lbl281BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl281BRIVIVEL160F010.Location = New System.Drawing.Point(472, 393)
        Me.lbl281BRIVIVEL160F010.Name = "lbl281BRIVIVEL160F010"
        Me.lbl281BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl281BRIVIVEL160F010.TabIndex = 194
        Me.lbl281BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb278BRIVIVEL160F010
        '
        Me.cmb278BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb278BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb278BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb278BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb278BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb278BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb278BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb278BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb278BRIVIVEL160F010.LinkControl = "lbl279BRIVIVEL160F010"
        Me.cmb278BRIVIVEL160F010.Location = New System.Drawing.Point(370, 391)
        Me.cmb278BRIVIVEL160F010.MaxLength = 1
        Me.cmb278BRIVIVEL160F010.Name = "cmb278BRIVIVEL160F010"
        Me.cmb278BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
    End Sub

End Class
