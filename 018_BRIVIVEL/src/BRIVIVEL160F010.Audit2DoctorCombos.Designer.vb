Partial Class BRIVIVEL160F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        'btn553BRIVIVEL160F010
        '
        Me.btn553BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn553BRIVIVEL160F010.Location = New System.Drawing.Point(575, 415)
        Me.btn553BRIVIVEL160F010.Name = "btn553BRIVIVEL160F010"
        Me.btn553BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn553BRIVIVEL160F010.TabIndex = 208
        Me.btn553BRIVIVEL160F010.TabStop = False
        '
        'cmb554BRIVIVEL160F010
        '
        Me.cmb554BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb554BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb554BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb554BRIVIVEL160F010.DoctorFlg = True
        Me.cmb554BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb554BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb554BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb554BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb554BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb554BRIVIVEL160F010.LinkControl = "lbl555BRIVIVEL160F010"
        Me.cmb554BRIVIVEL160F010.Location = New System.Drawing.Point(696, 415)
        Me.cmb554BRIVIVEL160F010.MaxLength = 8
        Me.cmb554BRIVIVEL160F010.Name = "cmb554BRIVIVEL160F010"
        Me.cmb554BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb554BRIVIVEL160F010.StaffCombo = True
        Me.cmb554BRIVIVEL160F010.TabIndex = 78
        Me.cmb554BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl555BRIVIVEL160F010
        '
        Me.lbl555BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl555BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl555BRIVIVEL160F010.Location = New System.Drawing.Point(784, 417)
        Me.lbl555BRIVIVEL160F010.Name = "lbl555BRIVIVEL160F010"
        Me.lbl555BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl555BRIVIVEL160F010.TabIndex = 210
        Me.lbl555BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn542BRIVIVEL160F010
        '
        Me.btn542BRIVIVEL160F010.ButtonText = ""
        Me.btn542BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn542BRIVIVEL160F010.Location = New System.Drawing.Point(575, 392)
        Me.btn542BRIVIVEL160F010.Name = "btn542BRIVIVEL160F010"
        Me.btn542BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn542BRIVIVEL160F010.TabIndex = 197
        Me.btn542BRIVIVEL160F010.TabStop = False
        '
        'cmb543BRIVIVEL160F010
        '
        Me.cmb543BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb543BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb543BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb543BRIVIVEL160F010.DoctorFlg = True
        Me.cmb543BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb543BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb543BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb543BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb543BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb543BRIVIVEL160F010.LinkControl = "lbl544BRIVIVEL160F010"
        Me.cmb543BRIVIVEL160F010.Location = New System.Drawing.Point(696, 392)
        Me.cmb543BRIVIVEL160F010.MaxLength = 8
        Me.cmb543BRIVIVEL160F010.Name = "cmb543BRIVIVEL160F010"
        Me.cmb543BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb543BRIVIVEL160F010.StaffCombo = True
        Me.cmb543BRIVIVEL160F010.TabIndex = 77
        Me.cmb543BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl544BRIVIVEL160F010
        '
        Me.lbl544BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl544BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl544BRIVIVEL160F010.Location = New System.Drawing.Point(784, 394)
        Me.lbl544BRIVIVEL160F010.Name = "lbl544BRIVIVEL160F010"
        Me.lbl544BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl544BRIVIVEL160F010.TabIndex = 199
        Me.lbl544BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn531BRIVIVEL160F010
        '
        Me.btn531BRIVIVEL160F010.ButtonText = ""
        Me.btn531BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn531BRIVIVEL160F010.Location = New System.Drawing.Point(575, 369)
        Me.btn531BRIVIVEL160F010.Name = "btn531BRIVIVEL160F010"
        Me.btn531BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn531BRIVIVEL160F010.TabIndex = 186
        Me.btn531BRIVIVEL160F010.TabStop = False
        '
        'cmb532BRIVIVEL160F010
        '
        Me.cmb532BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb532BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb532BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb532BRIVIVEL160F010.DoctorFlg = True
        Me.cmb532BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb532BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb532BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb532BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb532BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb532BRIVIVEL160F010.LinkControl = "lbl533BRIVIVEL160F010"
        Me.cmb532BRIVIVEL160F010.Location = New System.Drawing.Point(696, 369)
        Me.cmb532BRIVIVEL160F010.MaxLength = 8
        Me.cmb532BRIVIVEL160F010.Name = "cmb532BRIVIVEL160F010"
        Me.cmb532BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb532BRIVIVEL160F010.StaffCombo = True
        Me.cmb532BRIVIVEL160F010.TabIndex = 76
        Me.cmb532BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl533BRIVIVEL160F010
        '
        Me.lbl533BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl533BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl533BRIVIVEL160F010.Location = New System.Drawing.Point(784, 371)
        Me.lbl533BRIVIVEL160F010.Name = "lbl533BRIVIVEL160F010"
        Me.lbl533BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl533BRIVIVEL160F010.TabIndex = 188
        Me.lbl533BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn520BRIVIVEL160F010
        '
        Me.btn520BRIVIVEL160F010.ButtonText = ""
        Me.btn520BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn520BRIVIVEL160F010.Location = New System.Drawing.Point(575, 346)
        Me.btn520BRIVIVEL160F010.Name = "btn520BRIVIVEL160F010"
        Me.btn520BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn520BRIVIVEL160F010.TabIndex = 175
        Me.btn520BRIVIVEL160F010.TabStop = False
        '
        'cmb521BRIVIVEL160F010
        '
        Me.cmb521BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb521BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb521BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb521BRIVIVEL160F010.DoctorFlg = True
        Me.cmb521BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb521BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb521BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb521BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb521BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb521BRIVIVEL160F010.LinkControl = "lbl522BRIVIVEL160F010"
        Me.cmb521BRIVIVEL160F010.Location = New System.Drawing.Point(696, 346)
        Me.cmb521BRIVIVEL160F010.MaxLength = 8
        Me.cmb521BRIVIVEL160F010.Name = "cmb521BRIVIVEL160F010"
        Me.cmb521BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb521BRIVIVEL160F010.StaffCombo = True
        Me.cmb521BRIVIVEL160F010.TabIndex = 75
        Me.cmb521BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl522BRIVIVEL160F010
        '
        Me.lbl522BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl522BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl522BRIVIVEL160F010.Location = New System.Drawing.Point(784, 348)
        Me.lbl522BRIVIVEL160F010.Name = "lbl522BRIVIVEL160F010"
        Me.lbl522BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl522BRIVIVEL160F010.TabIndex = 177
        Me.lbl522BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn509BRIVIVEL160F010
        '
        Me.btn509BRIVIVEL160F010.ButtonText = ""
        Me.btn509BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn509BRIVIVEL160F010.Location = New System.Drawing.Point(575, 323)
        Me.btn509BRIVIVEL160F010.Name = "btn509BRIVIVEL160F010"
        Me.btn509BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn509BRIVIVEL160F010.TabIndex = 164
        Me.btn509BRIVIVEL160F010.TabStop = False
        '
        'cmb510BRIVIVEL160F010
        '
        Me.cmb510BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb510BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb510BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb510BRIVIVEL160F010.DoctorFlg = True
        Me.cmb510BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb510BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb510BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb510BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb510BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb510BRIVIVEL160F010.LinkControl = "lbl511BRIVIVEL160F010"
        Me.cmb510BRIVIVEL160F010.Location = New System.Drawing.Point(696, 323)
        Me.cmb510BRIVIVEL160F010.MaxLength = 8
        Me.cmb510BRIVIVEL160F010.Name = "cmb510BRIVIVEL160F010"
        Me.cmb510BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb510BRIVIVEL160F010.StaffCombo = True
        Me.cmb510BRIVIVEL160F010.TabIndex = 74
        Me.cmb510BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl511BRIVIVEL160F010
        '
        Me.lbl511BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl511BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl511BRIVIVEL160F010.Location = New System.Drawing.Point(784, 325)
        Me.lbl511BRIVIVEL160F010.Name = "lbl511BRIVIVEL160F010"
        Me.lbl511BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl511BRIVIVEL160F010.TabIndex = 166
        Me.lbl511BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn498BRIVIVEL160F010
        '
        Me.btn498BRIVIVEL160F010.ButtonText = ""
        Me.btn498BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn498BRIVIVEL160F010.Location = New System.Drawing.Point(575, 300)
        Me.btn498BRIVIVEL160F010.Name = "btn498BRIVIVEL160F010"
        Me.btn498BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn498BRIVIVEL160F010.TabIndex = 153
        Me.btn498BRIVIVEL160F010.TabStop = False
        '
        'cmb499BRIVIVEL160F010
        '
        Me.cmb499BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb499BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb499BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb499BRIVIVEL160F010.DoctorFlg = True
        Me.cmb499BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb499BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb499BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb499BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb499BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb499BRIVIVEL160F010.LinkControl = "lbl500BRIVIVEL160F010"
        Me.cmb499BRIVIVEL160F010.Location = New System.Drawing.Point(696, 300)
        Me.cmb499BRIVIVEL160F010.MaxLength = 8
        Me.cmb499BRIVIVEL160F010.Name = "cmb499BRIVIVEL160F010"
        Me.cmb499BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb499BRIVIVEL160F010.StaffCombo = True
        Me.cmb499BRIVIVEL160F010.TabIndex = 73
        Me.cmb499BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl500BRIVIVEL160F010
        '
        Me.lbl500BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl500BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl500BRIVIVEL160F010.Location = New System.Drawing.Point(784, 302)
        Me.lbl500BRIVIVEL160F010.Name = "lbl500BRIVIVEL160F010"
        Me.lbl500BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl500BRIVIVEL160F010.TabIndex = 155
        Me.lbl500BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn487BRIVIVEL160F010
        '
        Me.btn487BRIVIVEL160F010.ButtonText = ""
        Me.btn487BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn487BRIVIVEL160F010.Location = New System.Drawing.Point(575, 277)
        Me.btn487BRIVIVEL160F010.Name = "btn487BRIVIVEL160F010"
        Me.btn487BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn487BRIVIVEL160F010.TabIndex = 142
        Me.btn487BRIVIVEL160F010.TabStop = False
        '
        'cmb488BRIVIVEL160F010
        '
        Me.cmb488BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb488BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb488BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb488BRIVIVEL160F010.DoctorFlg = True
        Me.cmb488BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb488BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb488BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb488BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb488BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb488BRIVIVEL160F010.LinkControl = "lbl489BRIVIVEL160F010"
        Me.cmb488BRIVIVEL160F010.Location = New System.Drawing.Point(696, 277)
        Me.cmb488BRIVIVEL160F010.MaxLength = 8
        Me.cmb488BRIVIVEL160F010.Name = "cmb488BRIVIVEL160F010"
        Me.cmb488BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb488BRIVIVEL160F010.StaffCombo = True
        Me.cmb488BRIVIVEL160F010.TabIndex = 72
        Me.cmb488BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl489BRIVIVEL160F010
        '
        Me.lbl489BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl489BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl489BRIVIVEL160F010.Location = New System.Drawing.Point(784, 279)
        Me.lbl489BRIVIVEL160F010.Name = "lbl489BRIVIVEL160F010"
        Me.lbl489BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl489BRIVIVEL160F010.TabIndex = 144
        Me.lbl489BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn476BRIVIVEL160F010
        '
        Me.btn476BRIVIVEL160F010.ButtonText = ""
        Me.btn476BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn476BRIVIVEL160F010.Location = New System.Drawing.Point(575, 254)
        Me.btn476BRIVIVEL160F010.Name = "btn476BRIVIVEL160F010"
        Me.btn476BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn476BRIVIVEL160F010.TabIndex = 131
        Me.btn476BRIVIVEL160F010.TabStop = False
        '
        'cmb477BRIVIVEL160F010
        '
        Me.cmb477BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb477BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb477BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb477BRIVIVEL160F010.DoctorFlg = True
        Me.cmb477BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb477BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb477BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb477BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb477BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb477BRIVIVEL160F010.LinkControl = "lbl478BRIVIVEL160F010"
        Me.cmb477BRIVIVEL160F010.Location = New System.Drawing.Point(696, 254)
        Me.cmb477BRIVIVEL160F010.MaxLength = 8
        Me.cmb477BRIVIVEL160F010.Name = "cmb477BRIVIVEL160F010"
        Me.cmb477BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb477BRIVIVEL160F010.StaffCombo = True
        Me.cmb477BRIVIVEL160F010.TabIndex = 71
        Me.cmb477BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl478BRIVIVEL160F010
        '
        Me.lbl478BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl478BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl478BRIVIVEL160F010.Location = New System.Drawing.Point(784, 256)
        Me.lbl478BRIVIVEL160F010.Name = "lbl478BRIVIVEL160F010"
        Me.lbl478BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl478BRIVIVEL160F010.TabIndex = 133
        Me.lbl478BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn465BRIVIVEL160F010
        '
        Me.btn465BRIVIVEL160F010.ButtonText = ""
        Me.btn465BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn465BRIVIVEL160F010.Location = New System.Drawing.Point(575, 231)
        Me.btn465BRIVIVEL160F010.Name = "btn465BRIVIVEL160F010"
        Me.btn465BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn465BRIVIVEL160F010.TabIndex = 120
        Me.btn465BRIVIVEL160F010.TabStop = False
        '
        'cmb466BRIVIVEL160F010
        '
        Me.cmb466BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb466BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb466BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb466BRIVIVEL160F010.DoctorFlg = True
        Me.cmb466BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb466BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb466BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb466BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb466BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb466BRIVIVEL160F010.LinkControl = "lbl467BRIVIVEL160F010"
        Me.cmb466BRIVIVEL160F010.Location = New System.Drawing.Point(696, 231)
        Me.cmb466BRIVIVEL160F010.MaxLength = 8
        Me.cmb466BRIVIVEL160F010.Name = "cmb466BRIVIVEL160F010"
        Me.cmb466BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb466BRIVIVEL160F010.StaffCombo = True
        Me.cmb466BRIVIVEL160F010.TabIndex = 70
        Me.cmb466BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl467BRIVIVEL160F010
        '
        Me.lbl467BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl467BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl467BRIVIVEL160F010.Location = New System.Drawing.Point(784, 233)
        Me.lbl467BRIVIVEL160F010.Name = "lbl467BRIVIVEL160F010"
        Me.lbl467BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl467BRIVIVEL160F010.TabIndex = 122
        Me.lbl467BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn454BRIVIVEL160F010
        '
        Me.btn454BRIVIVEL160F010.ButtonText = ""
        Me.btn454BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn454BRIVIVEL160F010.Location = New System.Drawing.Point(575, 208)
        Me.btn454BRIVIVEL160F010.Name = "btn454BRIVIVEL160F010"
        Me.btn454BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn454BRIVIVEL160F010.TabIndex = 109
        Me.btn454BRIVIVEL160F010.TabStop = False
        '
        'cmb455BRIVIVEL160F010
        '
        Me.cmb455BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb455BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb455BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb455BRIVIVEL160F010.DoctorFlg = True
        Me.cmb455BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb455BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb455BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb455BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb455BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb455BRIVIVEL160F010.LinkControl = "lbl456BRIVIVEL160F010"
        Me.cmb455BRIVIVEL160F010.Location = New System.Drawing.Point(696, 208)
        Me.cmb455BRIVIVEL160F010.MaxLength = 8
        Me.cmb455BRIVIVEL160F010.Name = "cmb455BRIVIVEL160F010"
        Me.cmb455BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb455BRIVIVEL160F010.StaffCombo = True
        Me.cmb455BRIVIVEL160F010.TabIndex = 69
        Me.cmb455BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl456BRIVIVEL160F010
        '
        Me.lbl456BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl456BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl456BRIVIVEL160F010.Location = New System.Drawing.Point(784, 210)
        Me.lbl456BRIVIVEL160F010.Name = "lbl456BRIVIVEL160F010"
        Me.lbl456BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl456BRIVIVEL160F010.TabIndex = 111
        Me.lbl456BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn443BRIVIVEL160F010
        '
        Me.btn443BRIVIVEL160F010.ButtonText = ""
        Me.btn443BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn443BRIVIVEL160F010.Location = New System.Drawing.Point(575, 185)
        Me.btn443BRIVIVEL160F010.Name = "btn443BRIVIVEL160F010"
        Me.btn443BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn443BRIVIVEL160F010.TabIndex = 98
        Me.btn443BRIVIVEL160F010.TabStop = False
        '
        'cmb444BRIVIVEL160F010
        '
        Me.cmb444BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb444BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb444BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb444BRIVIVEL160F010.DoctorFlg = True
        Me.cmb444BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb444BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb444BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb444BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb444BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb444BRIVIVEL160F010.LinkControl = "lbl445BRIVIVEL160F010"
        Me.cmb444BRIVIVEL160F010.Location = New System.Drawing.Point(696, 185)
        Me.cmb444BRIVIVEL160F010.MaxLength = 8
        Me.cmb444BRIVIVEL160F010.Name = "cmb444BRIVIVEL160F010"
        Me.cmb444BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb444BRIVIVEL160F010.StaffCombo = True
        Me.cmb444BRIVIVEL160F010.TabIndex = 68
        Me.cmb444BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl445BRIVIVEL160F010
        '
        Me.lbl445BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl445BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl445BRIVIVEL160F010.Location = New System.Drawing.Point(784, 187)
        Me.lbl445BRIVIVEL160F010.Name = "lbl445BRIVIVEL160F010"
        Me.lbl445BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl445BRIVIVEL160F010.TabIndex = 100
        Me.lbl445BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn432BRIVIVEL160F010
        '
        Me.btn432BRIVIVEL160F010.ButtonText = ""
        Me.btn432BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn432BRIVIVEL160F010.Location = New System.Drawing.Point(575, 162)
        Me.btn432BRIVIVEL160F010.Name = "btn432BRIVIVEL160F010"
        Me.btn432BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn432BRIVIVEL160F010.TabIndex = 87
        Me.btn432BRIVIVEL160F010.TabStop = False
        '
        'cmb433BRIVIVEL160F010
        '
        Me.cmb433BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb433BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb433BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb433BRIVIVEL160F010.DoctorFlg = True
        Me.cmb433BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb433BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb433BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb433BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb433BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb433BRIVIVEL160F010.LinkControl = "lbl434BRIVIVEL160F010"
        Me.cmb433BRIVIVEL160F010.Location = New System.Drawing.Point(696, 162)
        Me.cmb433BRIVIVEL160F010.MaxLength = 8
        Me.cmb433BRIVIVEL160F010.Name = "cmb433BRIVIVEL160F010"
        Me.cmb433BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb433BRIVIVEL160F010.StaffCombo = True
        Me.cmb433BRIVIVEL160F010.TabIndex = 67
        Me.cmb433BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl434BRIVIVEL160F010
        '
        Me.lbl434BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl434BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl434BRIVIVEL160F010.Location = New System.Drawing.Point(784, 164)
        Me.lbl434BRIVIVEL160F010.Name = "lbl434BRIVIVEL160F010"
        Me.lbl434BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl434BRIVIVEL160F010.TabIndex = 89
        Me.lbl434BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn421BRIVIVEL160F010
        '
        Me.btn421BRIVIVEL160F010.ButtonText = ""
        Me.btn421BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn421BRIVIVEL160F010.Location = New System.Drawing.Point(575, 139)
        Me.btn421BRIVIVEL160F010.Name = "btn421BRIVIVEL160F010"
        Me.btn421BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn421BRIVIVEL160F010.TabIndex = 76
        Me.btn421BRIVIVEL160F010.TabStop = False
        '
        'cmb422BRIVIVEL160F010
        '
        Me.cmb422BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb422BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb422BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb422BRIVIVEL160F010.DoctorFlg = True
        Me.cmb422BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb422BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb422BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb422BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb422BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb422BRIVIVEL160F010.LinkControl = "lbl423BRIVIVEL160F010"
        Me.cmb422BRIVIVEL160F010.Location = New System.Drawing.Point(696, 139)
        Me.cmb422BRIVIVEL160F010.MaxLength = 8
        Me.cmb422BRIVIVEL160F010.Name = "cmb422BRIVIVEL160F010"
        Me.cmb422BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb422BRIVIVEL160F010.StaffCombo = True
        Me.cmb422BRIVIVEL160F010.TabIndex = 66
        Me.cmb422BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl423BRIVIVEL160F010
        '
        Me.lbl423BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl423BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl423BRIVIVEL160F010.Location = New System.Drawing.Point(784, 141)
        Me.lbl423BRIVIVEL160F010.Name = "lbl423BRIVIVEL160F010"
        Me.lbl423BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl423BRIVIVEL160F010.TabIndex = 78
        Me.lbl423BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn410BRIVIVEL160F010
        '
        Me.btn410BRIVIVEL160F010.ButtonText = ""
        Me.btn410BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn410BRIVIVEL160F010.Location = New System.Drawing.Point(575, 116)
        Me.btn410BRIVIVEL160F010.Name = "btn410BRIVIVEL160F010"
        Me.btn410BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn410BRIVIVEL160F010.TabIndex = 65
        Me.btn410BRIVIVEL160F010.TabStop = False
        '
        'cmb411BRIVIVEL160F010
        '
        Me.cmb411BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb411BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb411BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb411BRIVIVEL160F010.DoctorFlg = True
        Me.cmb411BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb411BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb411BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb411BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb411BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb411BRIVIVEL160F010.LinkControl = "lbl412BRIVIVEL160F010"
        Me.cmb411BRIVIVEL160F010.Location = New System.Drawing.Point(696, 116)
        Me.cmb411BRIVIVEL160F010.MaxLength = 8
        Me.cmb411BRIVIVEL160F010.Name = "cmb411BRIVIVEL160F010"
        Me.cmb411BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb411BRIVIVEL160F010.StaffCombo = True
        Me.cmb411BRIVIVEL160F010.TabIndex = 65
        Me.cmb411BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl412BRIVIVEL160F010
        '
        Me.lbl412BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl412BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl412BRIVIVEL160F010.Location = New System.Drawing.Point(784, 118)
        Me.lbl412BRIVIVEL160F010.Name = "lbl412BRIVIVEL160F010"
        Me.lbl412BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl412BRIVIVEL160F010.TabIndex = 67
        Me.lbl412BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn399BRIVIVEL160F010
        '
        Me.btn399BRIVIVEL160F010.ButtonText = ""
        Me.btn399BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn399BRIVIVEL160F010.Location = New System.Drawing.Point(575, 93)
        Me.btn399BRIVIVEL160F010.Name = "btn399BRIVIVEL160F010"
        Me.btn399BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn399BRIVIVEL160F010.TabIndex = 54
        Me.btn399BRIVIVEL160F010.TabStop = False
        '
        'cmb400BRIVIVEL160F010
        '
        Me.cmb400BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb400BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb400BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb400BRIVIVEL160F010.DoctorFlg = True
        Me.cmb400BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb400BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb400BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb400BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb400BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb400BRIVIVEL160F010.LinkControl = "lbl401BRIVIVEL160F010"
        Me.cmb400BRIVIVEL160F010.Location = New System.Drawing.Point(696, 93)
        Me.cmb400BRIVIVEL160F010.MaxLength = 8
        Me.cmb400BRIVIVEL160F010.Name = "cmb400BRIVIVEL160F010"
        Me.cmb400BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb400BRIVIVEL160F010.StaffCombo = True
        Me.cmb400BRIVIVEL160F010.TabIndex = 64
        Me.cmb400BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl401BRIVIVEL160F010
        '
        Me.lbl401BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl401BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl401BRIVIVEL160F010.Location = New System.Drawing.Point(784, 95)
        Me.lbl401BRIVIVEL160F010.Name = "lbl401BRIVIVEL160F010"
        Me.lbl401BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl401BRIVIVEL160F010.TabIndex = 56
        Me.lbl401BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn388BRIVIVEL160F010
        '
        Me.btn388BRIVIVEL160F010.ButtonText = ""
        Me.btn388BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn388BRIVIVEL160F010.Location = New System.Drawing.Point(575, 70)
        Me.btn388BRIVIVEL160F010.Name = "btn388BRIVIVEL160F010"
        Me.btn388BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn388BRIVIVEL160F010.TabIndex = 43
        Me.btn388BRIVIVEL160F010.TabStop = False
        '
        'cmb389BRIVIVEL160F010
        '
        Me.cmb389BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb389BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb389BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb389BRIVIVEL160F010.DoctorFlg = True
        Me.cmb389BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb389BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb389BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb389BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb389BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb389BRIVIVEL160F010.LinkControl = "lbl390BRIVIVEL160F010"
        Me.cmb389BRIVIVEL160F010.Location = New System.Drawing.Point(696, 70)
        Me.cmb389BRIVIVEL160F010.MaxLength = 8
        Me.cmb389BRIVIVEL160F010.Name = "cmb389BRIVIVEL160F010"
        Me.cmb389BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb389BRIVIVEL160F010.StaffCombo = True
        Me.cmb389BRIVIVEL160F010.TabIndex = 63
        Me.cmb389BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl390BRIVIVEL160F010
        '
        Me.lbl390BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl390BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl390BRIVIVEL160F010.Location = New System.Drawing.Point(784, 72)
        Me.lbl390BRIVIVEL160F010.Name = "lbl390BRIVIVEL160F010"
        Me.lbl390BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl390BRIVIVEL160F010.TabIndex = 45
        Me.lbl390BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn377BRIVIVEL160F010
        '
        Me.btn377BRIVIVEL160F010.ButtonText = ""
        Me.btn377BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn377BRIVIVEL160F010.Location = New System.Drawing.Point(575, 47)
        Me.btn377BRIVIVEL160F010.Name = "btn377BRIVIVEL160F010"
        Me.btn377BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn377BRIVIVEL160F010.TabIndex = 32
        Me.btn377BRIVIVEL160F010.TabStop = False
        '
        'cmb378BRIVIVEL160F010
        '
        Me.cmb378BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb378BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb378BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb378BRIVIVEL160F010.DoctorFlg = True
        Me.cmb378BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb378BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb378BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb378BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb378BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb378BRIVIVEL160F010.LinkControl = "lbl379BRIVIVEL160F010"
        Me.cmb378BRIVIVEL160F010.Location = New System.Drawing.Point(696, 47)
        Me.cmb378BRIVIVEL160F010.MaxLength = 8
        Me.cmb378BRIVIVEL160F010.Name = "cmb378BRIVIVEL160F010"
        Me.cmb378BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb378BRIVIVEL160F010.StaffCombo = True
        Me.cmb378BRIVIVEL160F010.TabIndex = 62
        Me.cmb378BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl379BRIVIVEL160F010
        '
        Me.lbl379BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl379BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl379BRIVIVEL160F010.Location = New System.Drawing.Point(784, 49)
        Me.lbl379BRIVIVEL160F010.Name = "lbl379BRIVIVEL160F010"
        Me.lbl379BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl379BRIVIVEL160F010.TabIndex = 34
        Me.lbl379BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn366BRIVIVEL160F010
        '
        Me.btn366BRIVIVEL160F010.ButtonText = ""
        Me.btn366BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn366BRIVIVEL160F010.Location = New System.Drawing.Point(575, 24)
        Me.btn366BRIVIVEL160F010.Name = "btn366BRIVIVEL160F010"
        Me.btn366BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn366BRIVIVEL160F010.TabIndex = 21
        Me.btn366BRIVIVEL160F010.TabStop = False
        '
        'cmb367BRIVIVEL160F010
        '
        Me.cmb367BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb367BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb367BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb367BRIVIVEL160F010.DoctorFlg = True
        Me.cmb367BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb367BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb367BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb367BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb367BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb367BRIVIVEL160F010.LinkControl = "lbl368BRIVIVEL160F010"
        Me.cmb367BRIVIVEL160F010.Location = New System.Drawing.Point(696, 24)
        Me.cmb367BRIVIVEL160F010.MaxLength = 8
        Me.cmb367BRIVIVEL160F010.Name = "cmb367BRIVIVEL160F010"
        Me.cmb367BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb367BRIVIVEL160F010.StaffCombo = True
        Me.cmb367BRIVIVEL160F010.TabIndex = 61
        Me.cmb367BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl368BRIVIVEL160F010
        '
        Me.lbl368BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl368BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl368BRIVIVEL160F010.Location = New System.Drawing.Point(784, 26)
        Me.lbl368BRIVIVEL160F010.Name = "lbl368BRIVIVEL160F010"
        Me.lbl368BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl368BRIVIVEL160F010.TabIndex = 23
        Me.lbl368BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn355BRIVIVEL160F010
        '
        Me.btn355BRIVIVEL160F010.ButtonText = ""
        Me.btn355BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn355BRIVIVEL160F010.Location = New System.Drawing.Point(575, 1)
        Me.btn355BRIVIVEL160F010.Name = "btn355BRIVIVEL160F010"
        Me.btn355BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn355BRIVIVEL160F010.TabIndex = 9
        Me.btn355BRIVIVEL160F010.TabStop = False
        '
        'cmb356BRIVIVEL160F010
        '
        Me.cmb356BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb356BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb356BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb356BRIVIVEL160F010.DoctorFlg = True
        Me.cmb356BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb356BRIVIVEL160F010.DropDownWidth = 271
        Me.cmb356BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb356BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb356BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb356BRIVIVEL160F010.LinkControl = "lbl357BRIVIVEL160F010"
        Me.cmb356BRIVIVEL160F010.Location = New System.Drawing.Point(696, 1)
        Me.cmb356BRIVIVEL160F010.MaxLength = 8
        Me.cmb356BRIVIVEL160F010.Name = "cmb356BRIVIVEL160F010"
        Me.cmb356BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb356BRIVIVEL160F010.StaffCombo = True
        Me.cmb356BRIVIVEL160F010.TabIndex = 60
        Me.cmb356BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl357BRIVIVEL160F010
        '
        Me.lbl357BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl357BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl357BRIVIVEL160F010.Location = New System.Drawing.Point(784, 2)
        Me.lbl357BRIVIVEL160F010.Name = "lbl357BRIVIVEL160F010"
        Me.lbl357BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl357BRIVIVEL160F010.TabIndex = 11
        Me.lbl357BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb562BRIVIVEL160F010
        '
        Me.cmb562BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb562BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb562BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb562BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    End Sub
End Class
