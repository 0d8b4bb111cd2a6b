Partial Public Class MSR010C010
    Inherits MSR.MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.chk130MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk130MSR010C010.TabIndex = 45
        Me.chk130MSR010C010.Text = "開始日"
        Me.chk130MSR010C010.UseVisualStyleBackColor = True
        '
        'chk126MSR010C010
        '
        Me.chk126MSR010C010.Comment = "開始経路コード"
        Me.chk126MSR010C010.LinkControls = New String() {"cmb127MSR010C010", _
                "cmb129MSR010C010"}
        Me.chk126MSR010C010.Location = New System.Drawing.Point(566, 10)
        Me.chk126MSR010C010.Name = "chk126MSR010C010"
        Me.chk126MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk126MSR010C010.TabIndex = 41
        Me.chk126MSR010C010.Text = "開始経路"
        Me.chk126MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb129MSR010C010
        '
        Me.cmb129MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb129MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb129MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb129MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb129MSR010C010.DropDownWidth = 48
        Me.cmb129MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb129MSR010C010.Location = New System.Drawing.Point(937, 8)
        Me.cmb129MSR010C010.MaxLength = 3
        Me.cmb129MSR010C010.Name = "cmb129MSR010C010"
        Me.cmb129MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb129MSR010C010.TabIndex = 44
        Me.cmb129MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb127MSR010C010
        '
        Me.cmb127MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb127MSR010C010.DisplayMember = "HSP_CNL_CD"
        Me.cmb127MSR010C010.DisplayMemberEx = "HSP_CNL_NM"
        Me.cmb127MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb127MSR010C010.DropDownWidth = 188
        Me.cmb127MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb127MSR010C010.LinkControl = "lbl128MSR010C010"
        Me.cmb127MSR010C010.Location = New System.Drawing.Point(706, 8)
        Me.cmb127MSR010C010.MaxLength = 2
        Me.cmb127MSR010C010.Name = "cmb127MSR010C010"
        Me.cmb127MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb127MSR010C010.TabIndex = 42
        Me.cmb127MSR010C010.ValueMember = "HSP_CNL_CD"
        '
        'lbl128MSR010C010
        '
        Me.lbl128MSR010C010.AutoEllipsis = True
        Me.lbl128MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl128MSR010C010.Location = New System.Drawing.Point(764, 9)
        Me.lbl128MSR010C010.Name = "lbl128MSR010C010"
        Me.lbl128MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl128MSR010C010.TabIndex = 43
        Me.lbl128MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb106MSR010C010
        '
        Me.cmb106MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb106MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb106MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb106MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb106MSR010C010.DropDownWidth = 55
        Me.cmb106MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb106MSR010C010.Location = New System.Drawing.Point(160, 197)
        Me.cmb106MSR010C010.MaxLength = 3
        Me.cmb106MSR010C010.Name = "cmb106MSR010C010"
        Me.cmb106MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb106MSR010C010.TabIndex = 21
        Me.cmb106MSR010C010.ValueMember = "CHK_CD"
        '
        'cmb099MSR010C010
        '
        Me.cmb099MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb099MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb099MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb099MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb099MSR010C010.DropDownWidth = 48
        Me.cmb099MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb099MSR010C010.Location = New System.Drawing.Point(357, 116)
        Me.cmb099MSR010C010.MaxLength = 3
        Me.cmb099MSR010C010.Name = "cmb099MSR010C010"
        Me.cmb099MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb099MSR010C010.TabIndex = 14
        Me.cmb099MSR010C010.ValueMember = "NOT_CD"
        '
        'btn111MSR010C010
        '
        Me.btn111MSR010C010.Location = New System.Drawing.Point(36, 251)
        Me.btn111MSR010C010.Name = "btn111MSR010C010"
        Me.btn111MSR010C010.Size = New System.Drawing.Size(103, 23)
        Me.btn111MSR010C010.TabIndex = 26
        Me.btn111MSR010C010.TabStop = False
        Me.btn111MSR010C010.Text = "医師"
        Me.btn111MSR010C010.UseVisualStyleBackColor = True
        '
        'lbl113MSR010C010
        '
        Me.lbl113MSR010C010.AutoEllipsis = True
        Me.lbl113MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl113MSR010C010.Location = New System.Drawing.Point(256, 252)
        Me.lbl113MSR010C010.Name = "lbl113MSR010C010"
        Me.lbl113MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl113MSR010C010.TabIndex = 28
        Me.lbl113MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb112MSR010C010
        '
        Me.cmb112MSR010C010.ColWidths = New String() {"8", "20"}
        Me.cmb112MSR010C010.DisplayMember = "STAFF_CD"
        Me.cmb112MSR010C010.DisplayMemberEx = "STAFF_NM"
        Me.cmb112MSR010C010.DoctorFlg = True
        Me.cmb112MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb112MSR010C010.DropDownWidth = 204
        Me.cmb112MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb112MSR010C010.LinkControl = "lbl113MSR010C010"
        Me.cmb112MSR010C010.Location = New System.Drawing.Point(160, 251)
        Me.cmb112MSR010C010.MaxLength = 8
        Me.cmb112MSR010C010.Name = "cmb112MSR010C010"
        Me.cmb112MSR010C010.Size = New System.Drawing.Size(93, 23)
        Me.cmb112MSR010C010.StaffCombo = True
        Me.cmb112MSR010C010.TabIndex = 27
        Me.cmb112MSR010C010.ValueMember = "STAFF_CD"
        '
        'chk110MSR010C010
        '
        Me.chk110MSR010C010.Comment = "医師コード"
        Me.chk110MSR010C010.LinkControls = New String() {"cmb112MSR010C010", "btn111MSR010C010"}
        Me.chk110MSR010C010.Location = New System.Drawing.Point(20, 253)
        Me.chk110MSR010C010.Name = "chk110MSR010C010"
        Me.chk110MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk110MSR010C010.TabIndex = 25
        Me.chk110MSR010C010.Tag = "　"
        Me.chk110MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb101MSR010C010
        '
        Me.cmb101MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb101MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb101MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb101MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb101MSR010C010.DropDownWidth = 55
        Me.cmb101MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb101MSR010C010.Location = New System.Drawing.Point(160, 143)
        Me.cmb101MSR010C010.MaxLength = 3
        Me.cmb101MSR010C010.Name = "cmb101MSR010C010"
        Me.cmb101MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb101MSR010C010.TabIndex = 16
        Me.cmb101MSR010C010.ValueMember = "CHK_CD"
        '
        'chk100MSR010C010
        '
        Me.chk100MSR010C010.Comment = "主病棟フラグ"
        Me.chk100MSR010C010.LinkControls = New String() {"cmb101MSR010C010"}
        Me.chk100MSR010C010.Location = New System.Drawing.Point(20, 145)
        Me.chk100MSR010C010.Name = "chk100MSR010C010"
        Me.chk100MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk100MSR010C010.TabIndex = 15
        Me.chk100MSR010C010.Text = "主病棟フラグ"
        Me.chk100MSR010C010.UseVisualStyleBackColor = True
        '
        'chk107MSR010C010
        '
        Me.chk107MSR010C010.Comment = "医師区分"
        Me.chk107MSR010C010.LinkControls = New String() {"cmb108MSR010C010"}
        Me.chk107MSR010C010.Location = New System.Drawing.Point(20, 226)
        Me.chk107MSR010C010.Name = "chk107MSR010C010"
        Me.chk107MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk107MSR010C010.TabIndex = 22
        Me.chk107MSR010C010.Text = "医師区分"
        Me.chk107MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb108MSR010C010
        '
        Me.cmb108MSR010C010.ColWidths = New String() {"2", "10"}
        Me.cmb108MSR010C010.DisplayMember = "DOCTOR_DIV_CD"
        Me.cmb108MSR010C010.DisplayMemberEx = "DOCTOR_DIV_NM"
        Me.cmb108MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb108MSR010C010.DropDownWidth = 111
        Me.cmb108MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb108MSR010C010.LinkControl = "lbl109MSR010C010"
        Me.cmb108MSR010C010.Location = New System.Drawing.Point(160, 224)
        Me.cmb108MSR010C010.MaxLength = 2
        Me.cmb108MSR010C010.Name = "cmb108MSR010C010"
        Me.cmb108MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb108MSR010C010.TabIndex = 23
        Me.cmb108MSR010C010.ValueMember = "DOCTOR_DIV_CD"
        '
        'lbl109MSR010C010
        '
        Me.lbl109MSR010C010.AutoEllipsis = True
        Me.lbl109MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl109MSR010C010.Location = New System.Drawing.Point(218, 225)
        Me.lbl109MSR010C010.Name = "lbl109MSR010C010"
        Me.lbl109MSR010C010.Size = New System.Drawing.Size(90, 20)
        Me.lbl109MSR010C010.TabIndex = 24
        Me.lbl109MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk105MSR010C010
        '
        Me.chk105MSR010C010.Comment = "代表医師フラグ"
        Me.chk105MSR010C010.LinkControls = New String() {"cmb106MSR010C010"}
        Me.chk105MSR010C010.Location = New System.Drawing.Point(20, 199)
        Me.chk105MSR010C010.Name = "chk105MSR010C010"
        Me.chk105MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk105MSR010C010.TabIndex = 20
        Me.chk105MSR010C010.Text = "代表医師フラグ"
        Me.chk105MSR010C010.UseVisualStyleBackColor = True
        '
        'chk102MSR010C010
        '
        Me.chk102MSR010C010.Comment = "病棟コード"
        Me.chk102MSR010C010.LinkControls = New String() {"cmb103MSR010C010"}
        Me.chk102MSR010C010.Location = New System.Drawing.Point(20, 172)
        Me.chk102MSR010C010.Name = "chk102MSR010C010"
        Me.chk102MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk102MSR010C010.TabIndex = 17
        Me.chk102MSR010C010.Text = "病棟"
        Me.chk102MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb103MSR010C010
        '
        Me.cmb103MSR010C010.ColWidths = New String() {"3", "16"}
        Me.cmb103MSR010C010.DisplayMember = "WARD_CD"
        Me.cmb103MSR010C010.DisplayMemberEx = "WARD_NM"
        Me.cmb103MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb103MSR010C010.DropDownWidth = 165
        Me.cmb103MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb103MSR010C010.LinkControl = "lbl104MSR010C010"
        Me.cmb103MSR010C010.Location = New System.Drawing.Point(160, 170)
        Me.cmb103MSR010C010.MaxLength = 3
        Me.cmb103MSR010C010.Name = "cmb103MSR010C010"
        Me.cmb103MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb103MSR010C010.TabIndex = 18
        Me.cmb103MSR010C010.ValueMember = "WARD_CD"
        '
        'lbl104MSR010C010
        '
        Me.lbl104MSR010C010.AutoEllipsis = True
        Me.lbl104MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl104MSR010C010.Location = New System.Drawing.Point(218, 171)
        Me.lbl104MSR010C010.Name = "lbl104MSR010C010"
        Me.lbl104MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl104MSR010C010.TabIndex = 19
        Me.lbl104MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk096MSR010C010
        '
        Me.chk096MSR010C010.Comment = "診療科コード"
        Me.chk096MSR010C010.LinkControls = New String() {"cmb097MSR010C010", "cmb099MSR010C010"}
        Me.chk096MSR010C010.Location = New System.Drawing.Point(20, 118)
        Me.chk096MSR010C010.Name = "chk096MSR010C010"
        Me.chk096MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk096MSR010C010.TabIndex = 11
        Me.chk096MSR010C010.Text = "診療科"
        Me.chk096MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb097MSR010C010
        '
        Me.cmb097MSR010C010.ColWidths = New String() {"2", "16"}
        Me.cmb097MSR010C010.DisplayMember = "DEPT_CD"
        Me.cmb097MSR010C010.DisplayMemberEx = "DEPT_NM"
        Me.cmb097MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb097MSR010C010.DropDownWidth = 157
        Me.cmb097MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb097MSR010C010.LinkControl = "lbl098MSR010C010"
        Me.cmb097MSR010C010.Location = New System.Drawing.Point(160, 116)
        Me.cmb097MSR010C010.MaxLength = 2
        Me.cmb097MSR010C010.Name = "cmb097MSR010C010"
        Me.cmb097MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb097MSR010C010.TabIndex = 12
        Me.cmb097MSR010C010.ValueMember = "DEPT_CD"
        '
        'lbl098MSR010C010
        '
        Me.lbl098MSR010C010.AutoEllipsis = True
        Me.lbl098MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl098MSR010C010.Location = New System.Drawing.Point(218, 117)
        Me.lbl098MSR010C010.Name = "lbl098MSR010C010"
        Me.lbl098MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl098MSR010C010.TabIndex = 13
        Me.lbl098MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk095MSR010C010
        '
        Me.msk095MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk095MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk095MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk095MSR010C010.Location = New System.Drawing.Point(274, 89)
        Me.msk095MSR010C010.Mask = "CCCCCCCCCC"
        Me.msk095MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk095MSR010C010.Name = "msk095MSR010C010"
        Me.msk095MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk095MSR010C010.TabIndex = 10
        '
        'msk093MSR010C010
        '
        Me.msk093MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk093MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk093MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk093MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.msk093MSR010C010.Mask = "CCCCCCCCCC"
        Me.msk093MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk093MSR010C010.Name = "msk093MSR010C010"
        Me.msk093MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk093MSR010C010.TabIndex = 8
        '
        'lbl094MSR010C010
        '
        Me.lbl094MSR010C010.AutoSize = True
        Me.lbl094MSR010C010.Location = New System.Drawing.Point(248, 92)
        Me.lbl094MSR010C010.Name = "lbl094MSR010C010"
        Me.lbl094MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl094MSR010C010.TabIndex = 9
        Me.lbl094MSR010C010.Text = "～"
        '
        'chk092MSR010C010
        '
        Me.chk092MSR010C010.Comment = "病歴番号"
        Me.chk092MSR010C010.LinkControls = New String() {"msk093MSR010C010", "msk095MSR010C010"}
        Me.chk092MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk092MSR010C010.Name = "chk092MSR010C010"
        Me.chk092MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk092MSR010C010.TabIndex = 7
        Me.chk092MSR010C010.Text = "病歴番号"
        Me.chk092MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb091MSR010C010
        '
        Me.cmb091MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb091MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb091MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb091MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb091MSR010C010.DropDownWidth = 55
        Me.cmb091MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb091MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.cmb091MSR010C010.MaxLength = 3
        Me.cmb091MSR010C010.Name = "cmb091MSR010C010"
        Me.cmb091MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb091MSR010C010.TabIndex = 6
        Me.cmb091MSR010C010.ValueMember = "CHK_CD"
        '
        'chk090MSR010C010
        '
        Me.chk090MSR010C010.Comment = "退院フラグ"
        Me.chk090MSR010C010.LinkControls = New String() {"cmb091MSR010C010"}
        Me.chk090MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk090MSR010C010.Name = "chk090MSR010C010"
        Me.chk090MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk090MSR010C010.TabIndex = 5
        Me.chk090MSR010C010.Text = "退院フラグ"
        Me.chk090MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb089MSR010C010
        '
        Me.cmb089MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb089MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb089MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb089MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb089MSR010C010.DropDownWidth = 55
        Me.cmb089MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb089MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.cmb089MSR010C010.MaxLength = 3
        Me.cmb089MSR010C010.Name = "cmb089MSR010C010"
        Me.cmb089MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb089MSR010C010.TabIndex = 4
        Me.cmb089MSR010C010.ValueMember = "CHK_CD"
        '
        'chk088MSR010C010
        '
        Me.chk088MSR010C010.Comment = "主科フラグ"
        Me.chk088MSR010C010.LinkControls = New String() {"cmb089MSR010C010"}
        Me.chk088MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk088MSR010C010.Name = "chk088MSR010C010"
        Me.chk088MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk088MSR010C010.TabIndex = 3
        Me.chk088MSR010C010.Text = "主科フラグ"
        Me.chk088MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb087MSR010C010
        '
        Me.cmb087MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb087MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb087MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb087MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb087MSR010C010.DropDownWidth = 55
        Me.cmb087MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb087MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.cmb087MSR010C010.MaxLength = 3
        Me.cmb087MSR010C010.Name = "cmb087MSR010C010"
        Me.cmb087MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb087MSR010C010.TabIndex = 2
        Me.cmb087MSR010C010.ValueMember = "CHK_CD"
        '
        'chk086MSR010C010
        '
        Me.chk086MSR010C010.Comment = "入院フラグ"
        Me.chk086MSR010C010.LinkControls = New String() {"cmb087MSR010C010"}
        Me.chk086MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk086MSR010C010.Name = "chk086MSR010C010"
        Me.chk086MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk086MSR010C010.TabIndex = 1
        Me.chk086MSR010C010.Text = "入院フラグ"
        Me.chk086MSR010C010.UseVisualStyleBackColor = True
        '
        'tpg183MSR010C010
        '
        Me.tpg183MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg183MSR010C010.Controls.Add(Me.lbl197MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.chk191MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.cmb192MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.lbl193MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.chk194MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.cmb195MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.lbl196MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.dte190MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.dte188MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.lbl189MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.chk187MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.chk184MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.cmb185MSR010C010)
        Me.tpg183MSR010C010.Controls.Add(Me.lbl186MSR010C010)
        Me.tpg183MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg183MSR010C010.Name = "tpg183MSR010C010"
        Me.tpg183MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg183MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg183MSR010C010.TabIndex = 3
        Me.tpg183MSR010C010.Text = "死亡"
        '
        'lbl197MSR010C010
        '
        Me.lbl197MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.lbl197MSR010C010.ForeColor = System.Drawing.Color.Red
        Me.lbl197MSR010C010.Location = New System.Drawing.Point(566, 10)
        Me.lbl197MSR010C010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl197MSR010C010.Name = "lbl197MSR010C010"
        Me.lbl197MSR010C010.Size = New System.Drawing.Size(400, 38)
        Me.lbl197MSR010C010.TabIndex = 14
        Me.lbl197MSR010C010.Text = "＊死亡場所＝「院内」の場合、" & "　　　　　" & "　　　　　" & "終了転帰が「死亡」に相当するものの条件が加わる"
        Me.lbl197MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk191MSR010C010
        '
        Me.chk191MSR010C010.Comment = "死亡区分"
        Me.chk191MSR010C010.LinkControls = New String() {"cmb192MSR010C010"}
        Me.chk191MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk191MSR010C010.Name = "chk191MSR010C010"
        Me.chk191MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk191MSR010C010.TabIndex = 8
        Me.chk191MSR010C010.Text = "死亡区分"
        Me.chk191MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb192MSR010C010
        '
        Me.cmb192MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb192MSR010C010.DisplayMember = "DEATH_DIV_CD"
        Me.cmb192MSR010C010.DisplayMemberEx = "DEATH_DIV_NM"
        Me.cmb192MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb192MSR010C010.DropDownWidth = 188
        Me.cmb192MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb192MSR010C010.LinkControl = "lbl193MSR010C010"
        Me.cmb192MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.cmb192MSR010C010.MaxLength = 2
        Me.cmb192MSR010C010.Name = "cmb192MSR010C010"
        Me.cmb192MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb192MSR010C010.TabIndex = 9
        Me.cmb192MSR010C010.ValueMember = "DEATH_DIV_CD"
        '
        'lbl193MSR010C010
        '
        Me.lbl193MSR010C010.AutoEllipsis = True
        Me.lbl193MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl193MSR010C010.Location = New System.Drawing.Point(218, 63)
        Me.lbl193MSR010C010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl193MSR010C010.Name = "lbl193MSR010C010"
        Me.lbl193MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl193MSR010C010.TabIndex = 10
        Me.lbl193MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk194MSR010C010
        '
        Me.chk194MSR010C010.Comment = "術後死亡区分"
        Me.chk194MSR010C010.LinkControls = New String() {"cmb195MSR010C010"}
        Me.chk194MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk194MSR010C010.Name = "chk194MSR010C010"
        Me.chk194MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk194MSR010C010.TabIndex = 11
        Me.chk194MSR010C010.Text = "術後死亡区分"
        Me.chk194MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb195MSR010C010
        '
        Me.cmb195MSR010C010.ColWidths = New String() {"2", "30"}
        Me.cmb195MSR010C010.DisplayMember = "AFTER_OPE_DEATH_DIV_CD"
        Me.cmb195MSR010C010.DisplayMemberEx = "AFTER_OPE_DEATH_DIV_NM"
        Me.cmb195MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb195MSR010C010.DropDownWidth = 265
        Me.cmb195MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb195MSR010C010.LinkControl = "lbl196MSR010C010"
        Me.cmb195MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.cmb195MSR010C010.MaxLength = 2
        Me.cmb195MSR010C010.Name = "cmb195MSR010C010"
        Me.cmb195MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb195MSR010C010.TabIndex = 12
        Me.cmb195MSR010C010.ValueMember = "AFTER_OPE_DEATH_DIV_CD"
        '
        'lbl196MSR010C010
        '
        Me.lbl196MSR010C010.AutoEllipsis = True
        Me.lbl196MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl196MSR010C010.Location = New System.Drawing.Point(218, 90)
        Me.lbl196MSR010C010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl196MSR010C010.Name = "lbl196MSR010C010"
        Me.lbl196MSR010C010.Size = New System.Drawing.Size(250, 20)
        Me.lbl196MSR010C010.TabIndex = 13
        Me.lbl196MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte190MSR010C010
        '
        Me.dte190MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte190MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte190MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte190MSR010C010.Location = New System.Drawing.Point(298, 35)
        Me.dte190MSR010C010.Name = "dte190MSR010C010"
        Me.dte190MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte190MSR010C010.TabIndex = 7
        '
        'dte188MSR010C010
        '
        Me.dte188MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte188MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte188MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte188MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.dte188MSR010C010.Name = "dte188MSR010C010"
        Me.dte188MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte188MSR010C010.TabIndex = 5
        Me.dte188MSR010C010.ToDateLinkControl = "dte190MSR010C010"
        '
        'lbl189MSR010C010
        '
        Me.lbl189MSR010C010.Location = New System.Drawing.Point(272, 40)
        Me.lbl189MSR010C010.Name = "lbl189MSR010C010"
        Me.lbl189MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl189MSR010C010.TabIndex = 6
        Me.lbl189MSR010C010.Text = "～"
        '
        'chk187MSR010C010
        '
        Me.chk187MSR010C010.Comment = "死亡日"
        Me.chk187MSR010C010.LinkControls = New String() {"dte188MSR010C010", "dte190MSR010C010"}
        Me.chk187MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk187MSR010C010.Name = "chk187MSR010C010"
        Me.chk187MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk187MSR010C010.TabIndex = 4
        Me.chk187MSR010C010.Text = "死亡日"
        Me.chk187MSR010C010.UseVisualStyleBackColor = True
        '
        'chk184MSR010C010
        '
        Me.chk184MSR010C010.Comment = "死亡場所"
        Me.chk184MSR010C010.LinkControls = New String() {"cmb185MSR010C010"}
        Me.chk184MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk184MSR010C010.Name = "chk184MSR010C010"
        Me.chk184MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk184MSR010C010.TabIndex = 1
        Me.chk184MSR010C010.Text = "死亡場所"
        Me.chk184MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb185MSR010C010
        '
        Me.cmb185MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb185MSR010C010.DisplayMember = "DEATH_LCT_CD"
        Me.cmb185MSR010C010.DisplayMemberEx = "DEATH_LCT_NM"
        Me.cmb185MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb185MSR010C010.DropDownWidth = 188
        Me.cmb185MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb185MSR010C010.LinkControl = "lbl186MSR010C010"
        Me.cmb185MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.cmb185MSR010C010.MaxLength = 2
        Me.cmb185MSR010C010.Name = "cmb185MSR010C010"
        Me.cmb185MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb185MSR010C010.TabIndex = 2
        Me.cmb185MSR010C010.ValueMember = "DEATH_LCT_CD"
        '
        'lbl186MSR010C010
        '
        Me.lbl186MSR010C010.AutoEllipsis = True
        Me.lbl186MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl186MSR010C010.Location = New System.Drawing.Point(218, 9)
        Me.lbl186MSR010C010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl186MSR010C010.Name = "lbl186MSR010C010"
        Me.lbl186MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl186MSR010C010.TabIndex = 3
        Me.lbl186MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg198MSR010C010
        '
        Me.tpg198MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg198MSR010C010.Controls.Add(Me.dte251MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.dte249MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lbl250MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk248MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk245MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.cmb246MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lbl247MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.cmb244MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk243MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.cmb242MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk241MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.cmb240MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk239MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.cmb238MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk237MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.cmb236MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk235MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.cmb234MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk233MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.msk232MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.msk230MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lbl231MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk229MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt228MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt226MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lbl227MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk225MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt224MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt222MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lbl223MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk221MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt220MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt218MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lbl219MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk217MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt210MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt208MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lbl209MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk207MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lik213MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt212MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk211MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.cmb202MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk214MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.cmb215MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lbl216MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk199MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.cmb200MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lbl201MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt206MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.txt204MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.lbl205MSR010C010)
        Me.tpg198MSR010C010.Controls.Add(Me.chk203MSR010C010)
        Me.tpg198MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg198MSR010C010.Name = "tpg198MSR010C010"
        Me.tpg198MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg198MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg198MSR010C010.TabIndex = 4
        Me.tpg198MSR010C010.Text = "病名"
        '
        'dte251MSR010C010
        '
        Me.dte251MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte251MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte251MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte251MSR010C010.Location = New System.Drawing.Point(844, 278)
        Me.dte251MSR010C010.Name = "dte251MSR010C010"
        Me.dte251MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte251MSR010C010.TabIndex = 53
        '
        'dte249MSR010C010
        '
        Me.dte249MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte249MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte249MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte249MSR010C010.Location = New System.Drawing.Point(706, 278)
        Me.dte249MSR010C010.Name = "dte249MSR010C010"
        Me.dte249MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte249MSR010C010.TabIndex = 51
        Me.dte249MSR010C010.ToDateLinkControl = "dte251MSR010C010"
        '
        'lbl250MSR010C010
        '
        Me.lbl250MSR010C010.Location = New System.Drawing.Point(818, 283)
        Me.lbl250MSR010C010.Name = "lbl250MSR010C010"
        Me.lbl250MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl250MSR010C010.TabIndex = 52
        Me.lbl250MSR010C010.Text = "～"
        '
        'chk248MSR010C010
        '
        Me.chk248MSR010C010.Comment = "がん登録抽出日"
        Me.chk248MSR010C010.LinkControls = New String() {"dte249MSR010C010", "dte251MSR010C010"}
        Me.chk248MSR010C010.Location = New System.Drawing.Point(566, 280)
        Me.chk248MSR010C010.Name = "chk248MSR010C010"
        Me.chk248MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk248MSR010C010.TabIndex = 50
        Me.chk248MSR010C010.Text = "がん登録抽出日"
        Me.chk248MSR010C010.UseVisualStyleBackColor = True
        '
        'chk245MSR010C010
        '
        Me.chk245MSR010C010.Comment = "登録状況コード"
        Me.chk245MSR010C010.LinkControls = New String() {"cmb246MSR010C010"}
        Me.chk245MSR010C010.Location = New System.Drawing.Point(566, 253)
        Me.chk245MSR010C010.Name = "chk245MSR010C010"
        Me.chk245MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk245MSR010C010.TabIndex = 47
        Me.chk245MSR010C010.Text = "がん登録状況"
        Me.chk245MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb246MSR010C010
        '
        Me.cmb246MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb246MSR010C010.DisplayMember = "REG_STATUS_CD"
        Me.cmb246MSR010C010.DisplayMemberEx = "REG_STATUS_NM"
        Me.cmb246MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb246MSR010C010.DropDownWidth = 188
        Me.cmb246MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb246MSR010C010.LinkControl = "lbl247MSR010C010"
        Me.cmb246MSR010C010.Location = New System.Drawing.Point(706, 251)
        Me.cmb246MSR010C010.MaxLength = 2
        Me.cmb246MSR010C010.Name = "cmb246MSR010C010"
        Me.cmb246MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb246MSR010C010.TabIndex = 48
        Me.cmb246MSR010C010.ValueMember = "REG_STATUS_CD"
        '
        'lbl247MSR010C010
        '
        Me.lbl247MSR010C010.AutoEllipsis = True
        Me.lbl247MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl247MSR010C010.Location = New System.Drawing.Point(764, 252)
        Me.lbl247MSR010C010.Name = "lbl247MSR010C010"
        Me.lbl247MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl247MSR010C010.TabIndex = 49
        Me.lbl247MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb244MSR010C010
        '
        Me.cmb244MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb244MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb244MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb244MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb244MSR010C010.DropDownWidth = 55
        Me.cmb244MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb244MSR010C010.Location = New System.Drawing.Point(706, 224)
        Me.cmb244MSR010C010.MaxLength = 3
        Me.cmb244MSR010C010.Name = "cmb244MSR010C010"
        Me.cmb244MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb244MSR010C010.TabIndex = 46
        Me.cmb244MSR010C010.ValueMember = "CHK_CD"
        '
        'chk243MSR010C010
        '
        Me.chk243MSR010C010.Comment = "直接死因病名"
    End Sub

End Class
