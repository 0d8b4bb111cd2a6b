Imports BRIVIVEL.CommonConst
Imports BRIVIVEL.CommonType
Imports MSR.MSR000C020.CommonValue
Imports XCM.CommonConstN
Imports XCM.CommonTypeN

Partial Public Class MSR010C020

    Inherits MSR000C020

#Region " Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'cmb109MSR010C020
        '
        Me.cmb109MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb109MSR010C020.DropDownWidth = 55
        Me.cmb109MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb109MSR010C020.Location = New System.Drawing.Point(160, 197)
        Me.cmb109MSR010C020.MaxLength = 3
        Me.cmb109MSR010C020.Name = "cmb109MSR010C020"
        Me.cmb109MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb109MSR010C020.TabIndex = 28
        Me.cmb109MSR010C020.ValueMember = "CHK_CD"
        '
        'chk108MSR010C020
        '
        Me.chk108MSR010C020.Comment = "休診"
        Me.chk108MSR010C020.LinkControls = New String() {"cmb109MSR010C020"}
        Me.chk108MSR010C020.Location = New System.Drawing.Point(20, 199)
        Me.chk108MSR010C020.Name = "chk108MSR010C020"
        Me.chk108MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk108MSR010C020.TabIndex = 27
        Me.chk108MSR010C020.Text = "時間外"
        Me.chk108MSR010C020.UseVisualStyleBackColor = True
        '
        'chk105MSR010C020
        '
        Me.chk105MSR010C020.Comment = "予定緊急コード"
        Me.chk105MSR010C020.LinkControls = New String() {"cmb106MSR010C020"}
        Me.chk105MSR010C020.Location = New System.Drawing.Point(20, 172)
        Me.chk105MSR010C020.Name = "chk105MSR010C020"
        Me.chk105MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk105MSR010C020.TabIndex = 24
        Me.chk105MSR010C020.Text = "予定緊急"
        Me.chk105MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb106MSR010C020
        '
        Me.cmb106MSR010C020.ColWidths = New String() {"2", "10"}
        Me.cmb106MSR010C020.DisplayMember = "PLAN_EMERGENCY_CD"
        Me.cmb106MSR010C020.DisplayMemberEx = "PLAN_EMERGENCY_NM"
        Me.cmb106MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb106MSR010C020.DropDownWidth = 111
        Me.cmb106MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb106MSR010C020.LinkControl = "lbl107MSR010C020"
        Me.cmb106MSR010C020.Location = New System.Drawing.Point(160, 170)
        Me.cmb106MSR010C020.MaxLength = 2
        Me.cmb106MSR010C020.Name = "cmb106MSR010C020"
        Me.cmb106MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb106MSR010C020.TabIndex = 25
        Me.cmb106MSR010C020.ValueMember = "PLAN_EMERGENCY_CD"
        '
        'lbl107MSR010C020
        '
        Me.lbl107MSR010C020.AutoEllipsis = True
        Me.lbl107MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl107MSR010C020.Location = New System.Drawing.Point(218, 171)
        Me.lbl107MSR010C020.Name = "lbl107MSR010C020"
        Me.lbl107MSR010C020.Size = New System.Drawing.Size(90, 20)
        Me.lbl107MSR010C020.TabIndex = 26
        Me.lbl107MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk101MSR010C020
        '
        Me.chk101MSR010C020.Comment = "入院経路コード"
        Me.chk101MSR010C020.LinkControls = New String() {"cmb102MSR010C020", "cmb104MSR010C020"}
        Me.chk101MSR010C020.Location = New System.Drawing.Point(20, 145)
        Me.chk101MSR010C020.Name = "chk101MSR010C020"
        Me.chk101MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk101MSR010C020.TabIndex = 20
        Me.chk101MSR010C020.Text = "入院経路"
        Me.chk101MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb104MSR010C020
        '
        Me.cmb104MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb104MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb104MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb104MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb104MSR010C020.DropDownWidth = 40
        Me.cmb104MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb104MSR010C020.Location = New System.Drawing.Point(392, 143)
        Me.cmb104MSR010C020.MaxLength = 3
        Me.cmb104MSR010C020.Name = "cmb104MSR010C020"
        Me.cmb104MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb104MSR010C020.TabIndex = 23
        Me.cmb104MSR010C020.ValueMember = "NOT_CD"
        '
        'cmb102MSR010C020
        '
        Me.cmb102MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb102MSR010C020.DisplayMember = "HSP_CNL_CD"
        Me.cmb102MSR010C020.DisplayMemberEx = "HSP_CNL_NM"
        Me.cmb102MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb102MSR010C020.DropDownWidth = 188
        Me.cmb102MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb102MSR010C020.LinkControl = "lbl103MSR010C020"
        Me.cmb102MSR010C020.Location = New System.Drawing.Point(160, 143)
        Me.cmb102MSR010C020.MaxLength = 2
        Me.cmb102MSR010C020.Name = "cmb102MSR010C020"
        Me.cmb102MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb102MSR010C020.TabIndex = 21
        Me.cmb102MSR010C020.ValueMember = "HSP_CNL_CD"
        '
        'lbl103MSR010C020
        '
        Me.lbl103MSR010C020.AutoEllipsis = True
        Me.lbl103MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl103MSR010C020.Location = New System.Drawing.Point(218, 144)
        Me.lbl103MSR010C020.Name = "lbl103MSR010C020"
        Me.lbl103MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl103MSR010C020.TabIndex = 22
        Me.lbl103MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn098MSR010C020
        '
        Me.btn098MSR010C020.Location = New System.Drawing.Point(37, 116)
        Me.btn098MSR010C020.Name = "btn098MSR010C020"
        Me.btn098MSR010C020.Size = New System.Drawing.Size(95, 23)
        Me.btn098MSR010C020.TabIndex = 17
        Me.btn098MSR010C020.TabStop = False
        Me.btn098MSR010C020.Text = "医師(代表)"
        Me.btn098MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl100MSR010C020
        '
        Me.lbl100MSR010C020.AutoEllipsis = True
        Me.lbl100MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl100MSR010C020.Location = New System.Drawing.Point(256, 117)
        Me.lbl100MSR010C020.Name = "lbl100MSR010C020"
        Me.lbl100MSR010C020.Size = New System.Drawing.Size(135, 20)
        Me.lbl100MSR010C020.TabIndex = 19
        Me.lbl100MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb099MSR010C020
        '
        Me.cmb099MSR010C020.ColWidths = New String() {"8", "20"}
        Me.cmb099MSR010C020.DisplayMember = "STAFF_CD"
        Me.cmb099MSR010C020.DisplayMemberEx = "STAFF_NM"
        Me.cmb099MSR010C020.DoctorFlg = True
        Me.cmb099MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb099MSR010C020.DropDownWidth = 235
        Me.cmb099MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb099MSR010C020.LinkControl = "lbl100MSR010C020"
        Me.cmb099MSR010C020.Location = New System.Drawing.Point(160, 116)
        Me.cmb099MSR010C020.MaxLength = 8
        Me.cmb099MSR010C020.Name = "cmb099MSR010C020"
        Me.cmb099MSR010C020.Size = New System.Drawing.Size(93, 23)
        Me.cmb099MSR010C020.StaffCombo = True
        Me.cmb099MSR010C020.TabIndex = 18
        Me.cmb099MSR010C020.ValueMember = "STAFF_CD"
        '
        'chk097MSR010C020
        '
        Me.chk097MSR010C020.Comment = "医師コード"
        Me.chk097MSR010C020.LinkControls = New String() {"cmb099MSR010C020", "btn098MSR010C020"}
        Me.chk097MSR010C020.Location = New System.Drawing.Point(20, 118)
        Me.chk097MSR010C020.Name = "chk097MSR010C020"
        Me.chk097MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk097MSR010C020.TabIndex = 16
        Me.chk097MSR010C020.Tag = "　"
        Me.chk097MSR010C020.UseVisualStyleBackColor = True
        '
        'chk094MSR010C020
        '
        Me.chk094MSR010C020.Comment = "病棟コード"
        Me.chk094MSR010C020.LinkControls = New String() {"cmb095MSR010C020"}
        Me.chk094MSR010C020.Location = New System.Drawing.Point(20, 91)
        Me.chk094MSR010C020.Name = "chk094MSR010C020"
        Me.chk094MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk094MSR010C020.TabIndex = 13
        Me.chk094MSR010C020.Text = "病棟(主病棟)"
        Me.chk094MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb095MSR010C020
        '
        Me.cmb095MSR010C020.ColWidths = New String() {"3", "16"}
        Me.cmb095MSR010C020.DisplayMember = "WARD_CD"
        Me.cmb095MSR010C020.DisplayMemberEx = "WARD_NM"
        Me.cmb095MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb095MSR010C020.DropDownWidth = 165
        Me.cmb095MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb095MSR010C020.LinkControl = "lbl096MSR010C020"
        Me.cmb095MSR010C020.Location = New System.Drawing.Point(160, 89)
        Me.cmb095MSR010C020.MaxLength = 3
        Me.cmb095MSR010C020.Name = "cmb095MSR010C020"
        Me.cmb095MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb095MSR010C020.TabIndex = 14
        Me.cmb095MSR010C020.ValueMember = "WARD_CD"
        '
        'lbl096MSR010C020
        '
        Me.lbl096MSR010C020.AutoEllipsis = True
        Me.lbl096MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl096MSR010C020.Location = New System.Drawing.Point(218, 90)
        Me.lbl096MSR010C020.Name = "lbl096MSR010C020"
        Me.lbl096MSR010C020.Size = New System.Drawing.Size(135, 20)
        Me.lbl096MSR010C020.TabIndex = 15
        Me.lbl096MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk090MSR010C020
        '
        Me.chk090MSR010C020.Comment = "診療科コード"
        Me.chk090MSR010C020.LinkControls = New String() {"cmb091MSR010C020", "cmb093MSR010C020"}
        Me.chk090MSR010C020.Location = New System.Drawing.Point(20, 64)
        Me.chk090MSR010C020.Name = "chk090MSR010C020"
        Me.chk090MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk090MSR010C020.TabIndex = 9
        Me.chk090MSR010C020.Text = "診療科(主科)"
        Me.chk090MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb093MSR010C020
        '
        Me.cmb093MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb093MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb093MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb093MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb093MSR010C020.DropDownWidth = 40
        Me.cmb093MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb093MSR010C020.Location = New System.Drawing.Point(356, 62)
        Me.cmb093MSR010C020.MaxLength = 3
        Me.cmb093MSR010C020.Name = "cmb093MSR010C020"
        Me.cmb093MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb093MSR010C020.TabIndex = 12
        Me.cmb093MSR010C020.ValueMember = "NOT_CD"
        '
        'cmb091MSR010C020
        '
        Me.cmb091MSR010C020.ColWidths = New String() {"2", "16"}
        Me.cmb091MSR010C020.DisplayMember = "DEPT_CD"
        Me.cmb091MSR010C020.DisplayMemberEx = "DEPT_NM"
        Me.cmb091MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb091MSR010C020.DropDownWidth = 157
        Me.cmb091MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb091MSR010C020.LinkControl = "lbl092MSR010C020"
        Me.cmb091MSR010C020.Location = New System.Drawing.Point(160, 62)
        Me.cmb091MSR010C020.MaxLength = 2
        Me.cmb091MSR010C020.Name = "cmb091MSR010C020"
        Me.cmb091MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb091MSR010C020.TabIndex = 10
        Me.cmb091MSR010C020.ValueMember = "DEPT_CD"
        '
        'lbl092MSR010C020
        '
        Me.lbl092MSR010C020.AutoEllipsis = True
        Me.lbl092MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl092MSR010C020.Location = New System.Drawing.Point(218, 63)
        Me.lbl092MSR010C020.Name = "lbl092MSR010C020"
        Me.lbl092MSR010C020.Size = New System.Drawing.Size(135, 20)
        Me.lbl092MSR010C020.TabIndex = 11
        Me.lbl092MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk089MSR010C020
        '
        Me.msk089MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk089MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk089MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk089MSR010C020.Location = New System.Drawing.Point(274, 35)
        Me.msk089MSR010C020.Mask = "CCCCCCCCCC"
        Me.msk089MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk089MSR010C020.Name = "msk089MSR010C020"
        Me.msk089MSR010C020.Size = New System.Drawing.Size(87, 22)
        Me.msk089MSR010C020.TabIndex = 8
        '
        'msk087MSR010C020
        '
        Me.msk087MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk087MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk087MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk087MSR010C020.Location = New System.Drawing.Point(160, 35)
        Me.msk087MSR010C020.Mask = "CCCCCCCCCC"
        Me.msk087MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk087MSR010C020.Name = "msk087MSR010C020"
        Me.msk087MSR010C020.Size = New System.Drawing.Size(87, 22)
        Me.msk087MSR010C020.TabIndex = 6
        '
        'lbl088MSR010C020
        '
        Me.lbl088MSR010C020.Location = New System.Drawing.Point(248, 39)
        Me.lbl088MSR010C020.Name = "lbl088MSR010C020"
        Me.lbl088MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl088MSR010C020.TabIndex = 7
        Me.lbl088MSR010C020.Text = "～"
        '
        'chk086MSR010C020
        '
        Me.chk086MSR010C020.LinkControls = New String() {"msk087MSR010C020", "msk089MSR010C020"}
        Me.chk086MSR010C020.Location = New System.Drawing.Point(20, 37)
        Me.chk086MSR010C020.Name = "chk086MSR010C020"
        Me.chk086MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk086MSR010C020.TabIndex = 5
        Me.chk086MSR010C020.Text = "病歴番号"
        Me.chk086MSR010C020.UseVisualStyleBackColor = True
        '
        'num085MSR010C020
        '
        Me.num085MSR010C020.CommaFormat = True
        Me.num085MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num085MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num085MSR010C020.Location = New System.Drawing.Point(243, 8)
        Me.num085MSR010C020.Maximum = "999"
        Me.num085MSR010C020.MaxLength = 3
        Me.num085MSR010C020.Minimum = "0"
        Me.num085MSR010C020.Name = "num085MSR010C020"
        Me.num085MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num085MSR010C020.TabIndex = 4
        Me.num085MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl084MSR010C020
        '
        Me.lbl084MSR010C020.Location = New System.Drawing.Point(217, 12)
        Me.lbl084MSR010C020.Name = "lbl084MSR010C020"
        Me.lbl084MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl084MSR010C020.TabIndex = 3
        Me.lbl084MSR010C020.Text = "～"
        '
        'num083MSR010C020
        '
        Me.num083MSR010C020.CommaFormat = True
        Me.num083MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num083MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num083MSR010C020.Location = New System.Drawing.Point(160, 8)
        Me.num083MSR010C020.Maximum = "999"
        Me.num083MSR010C020.MaxLength = 3
        Me.num083MSR010C020.Minimum = "0"
        Me.num083MSR010C020.Name = "num083MSR010C020"
        Me.num083MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num083MSR010C020.TabIndex = 2
        Me.num083MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk082MSR010C020
        '
        Me.chk082MSR010C020.Comment = "入退院歴番号"
        Me.chk082MSR010C020.LinkControls = New String() {"num083MSR010C020", "num085MSR010C020"}
        Me.chk082MSR010C020.Location = New System.Drawing.Point(20, 10)
        Me.chk082MSR010C020.Name = "chk082MSR010C020"
        Me.chk082MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk082MSR010C020.TabIndex = 1
        Me.chk082MSR010C020.Text = "入退院歴番号"
        Me.chk082MSR010C020.UseVisualStyleBackColor = True
        '
        'tpg171MSR010C020
        '
        Me.tpg171MSR010C020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg171MSR010C020.Controls.Add(Me.dte240MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.dte238MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl239MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk237MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.dte236MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.dte234MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl235MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk233MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.dte232MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.dte230MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl231MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk229MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb228MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk227MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb225MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl226MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb222MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl223MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb219MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl220MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb216MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl217MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb213MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl214MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb210MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl211MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb208MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lik207MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.txt206MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk205MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.txt204MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk203MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.num202MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl201MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.num200MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk199MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk196MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb197MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl198MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk193MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb194MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl195MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk190MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb191MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl192MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk187MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb188MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl189MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.dte186MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.dte184MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl185MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk183MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb182MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk181MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.dte180MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.dte178MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl179MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk177MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk174MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb175MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.lbl176MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.cmb173MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk172MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk224MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk221MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk218MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk215MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk212MSR010C020)
        Me.tpg171MSR010C020.Controls.Add(Me.chk209MSR010C020)
        Me.tpg171MSR010C020.Location = New System.Drawing.Point(4, 25)
        Me.tpg171MSR010C020.Name = "tpg171MSR010C020"
        Me.tpg171MSR010C020.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg171MSR010C020.Size = New System.Drawing.Size(1132, 411)
        Me.tpg171MSR010C020.TabIndex = 2
        Me.tpg171MSR010C020.Text = "入退院２"
        '
        'dte240MSR010C020
        '
        Me.dte240MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte240MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte240MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte240MSR010C020.Location = New System.Drawing.Point(858, 251)
        Me.dte240MSR010C020.Name = "dte240MSR010C020"
        Me.dte240MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte240MSR010C020.TabIndex = 69
        '
        'dte238MSR010C020
        '
        Me.dte238MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte238MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte238MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte238MSR010C020.Location = New System.Drawing.Point(720, 251)
        Me.dte238MSR010C020.Name = "dte238MSR010C020"
        Me.dte238MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte238MSR010C020.TabIndex = 67
        Me.dte238MSR010C020.ToDateLinkControl = "dte240MSR010C020"
        '
        'lbl239MSR010C020
        '
        Me.lbl239MSR010C020.Location = New System.Drawing.Point(832, 256)
        Me.lbl239MSR010C020.Name = "lbl239MSR010C020"
        Me.lbl239MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl239MSR010C020.TabIndex = 68
        Me.lbl239MSR010C020.Text = "～"
        '
        'chk237MSR010C020
        '
        Me.chk237MSR010C020.Comment = "新規登録日"
        Me.chk237MSR010C020.LinkControls = New String() {"dte238MSR010C020", "dte240MSR010C020"}
        Me.chk237MSR010C020.Location = New System.Drawing.Point(566, 253)
        Me.chk237MSR010C020.Name = "chk237MSR010C020"
        Me.chk237MSR010C020.Size = New System.Drawing.Size(154, 19)
        Me.chk237MSR010C020.TabIndex = 66
        Me.chk237MSR010C020.Text = "新規登録日"
        Me.chk237MSR010C020.UseVisualStyleBackColor = True
        '
        'dte236MSR010C020
        '
        Me.dte236MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte236MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte236MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte236MSR010C020.Location = New System.Drawing.Point(858, 224)
        Me.dte236MSR010C020.Name = "dte236MSR010C020"
        Me.dte236MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte236MSR010C020.TabIndex = 65
        '
        'dte234MSR010C020
        '
        Me.dte234MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte234MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte234MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte234MSR010C020.Location = New System.Drawing.Point(720, 224)
        Me.dte234MSR010C020.Name = "dte234MSR010C020"
        Me.dte234MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte234MSR010C020.TabIndex = 63
        Me.dte234MSR010C020.ToDateLinkControl = "dte236MSR010C020"
        '
        'lbl235MSR010C020
        '
        Me.lbl235MSR010C020.Location = New System.Drawing.Point(832, 229)
        Me.lbl235MSR010C020.Name = "lbl235MSR010C020"
        Me.lbl235MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl235MSR010C020.TabIndex = 64
        Me.lbl235MSR010C020.Text = "～"
        '
        'chk233MSR010C020
        '
        Me.chk233MSR010C020.Comment = "データ取込日"
        Me.chk233MSR010C020.LinkControls = New String() {"dte234MSR010C020", "dte236MSR010C020"}
        Me.chk233MSR010C020.Location = New System.Drawing.Point(566, 226)
        Me.chk233MSR010C020.Name = "chk233MSR010C020"
        Me.chk233MSR010C020.Size = New System.Drawing.Size(154, 19)
        Me.chk233MSR010C020.TabIndex = 62
        Me.chk233MSR010C020.Text = "データ取込日"
        Me.chk233MSR010C020.UseVisualStyleBackColor = True
        '
        'dte232MSR010C020
        '
        Me.dte232MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte232MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte232MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte232MSR010C020.Location = New System.Drawing.Point(858, 197)
        Me.dte232MSR010C020.Name = "dte232MSR010C020"
        Me.dte232MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte232MSR010C020.TabIndex = 61
        '
        'dte230MSR010C020
        '
        Me.dte230MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte230MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte230MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte230MSR010C020.Location = New System.Drawing.Point(720, 197)
        Me.dte230MSR010C020.Name = "dte230MSR010C020"
        Me.dte230MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte230MSR010C020.TabIndex = 59
        Me.dte230MSR010C020.ToDateLinkControl = "dte232MSR010C020"
        '
        'lbl231MSR010C020
        '
        Me.lbl231MSR010C020.Location = New System.Drawing.Point(832, 202)
        Me.lbl231MSR010C020.Name = "lbl231MSR010C020"
        Me.lbl231MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl231MSR010C020.TabIndex = 60
        Me.lbl231MSR010C020.Text = "～"
        '
        'chk229MSR010C020
        '
        Me.chk229MSR010C020.Comment = "最終更新日"
        Me.chk229MSR010C020.LinkControls = New String() {"dte230MSR010C020", "dte232MSR010C020"}
        Me.chk229MSR010C020.Location = New System.Drawing.Point(566, 199)
        Me.chk229MSR010C020.Name = "chk229MSR010C020"
        Me.chk229MSR010C020.Size = New System.Drawing.Size(154, 19)
        Me.chk229MSR010C020.TabIndex = 58
        Me.chk229MSR010C020.Text = "最終更新日"
        Me.chk229MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb228MSR010C020
        '
        Me.cmb228MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb228MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb228MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb228MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb228MSR010C020.DropDownWidth = 55
        Me.cmb228MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb228MSR010C020.Location = New System.Drawing.Point(720, 170)
        Me.cmb228MSR010C020.MaxLength = 3
        Me.cmb228MSR010C020.Name = "cmb228MSR010C020"
        Me.cmb228MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb228MSR010C020.TabIndex = 57
        Me.cmb228MSR010C020.ValueMember = "CHK_CD"
        '
        'chk227MSR010C020
        '
        Me.chk227MSR010C020.Comment = "疾病再入院"
        Me.chk227MSR010C020.LinkControls = New String() {"cmb228MSR010C020"}
        Me.chk227MSR010C020.Location = New System.Drawing.Point(566, 172)
        Me.chk227MSR010C020.Name = "chk227MSR010C020"
        Me.chk227MSR010C020.Size = New System.Drawing.Size(154, 19)
        Me.chk227MSR010C020.TabIndex = 56
        Me.chk227MSR010C020.Text = "統計対象外フラグ"
        Me.chk227MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb225MSR010C020
        '
        Me.cmb225MSR010C020.ColWidths = New String() {"0", "5", "20"}
        Me.cmb225MSR010C020.DisplayMember = "CNT_CD"
        Me.cmb225MSR010C020.DisplayMemberEx = "CNT_NM"
        Me.cmb225MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb225MSR010C020.DropDownWidth = 211
        Me.cmb225MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb225MSR010C020.LinkControl = "lbl226MSR010C020"
        Me.cmb225MSR010C020.Location = New System.Drawing.Point(830, 143)
        Me.cmb225MSR010C020.MaxLength = 5
        Me.cmb225MSR010C020.Name = "cmb225MSR010C020"
        Me.cmb225MSR010C020.Size = New System.Drawing.Size(66, 23)
        Me.cmb225MSR010C020.TabIndex = 54
        Me.cmb225MSR010C020.ValueMember = "CNT_CD"
        Me.cmb225MSR010C020.Visible = False
        '
        'lbl226MSR010C020
        '
        Me.lbl226MSR010C020.AutoEllipsis = True
        Me.lbl226MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl226MSR010C020.Location = New System.Drawing.Point(899, 144)
        Me.lbl226MSR010C020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl226MSR010C020.Name = "lbl226MSR010C020"
        Me.lbl226MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl226MSR010C020.TabIndex = 55
        Me.lbl226MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl226MSR010C020.Visible = False
        '
        'cmb222MSR010C020
        '
        Me.cmb222MSR010C020.ColWidths = New String() {"0", "5", "20"}
        Me.cmb222MSR010C020.DisplayMember = "CNT_CD"
        Me.cmb222MSR010C020.DisplayMemberEx = "CNT_NM"
        Me.cmb222MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb222MSR010C020.DropDownWidth = 211
        Me.cmb222MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb222MSR010C020.LinkControl = "lbl223MSR010C020"
        Me.cmb222MSR010C020.Location = New System.Drawing.Point(830, 116)
        Me.cmb222MSR010C020.MaxLength = 5
        Me.cmb222MSR010C020.Name = "cmb222MSR010C020"
        Me.cmb222MSR010C020.Size = New System.Drawing.Size(66, 23)
        Me.cmb222MSR010C020.TabIndex = 51
        Me.cmb222MSR010C020.ValueMember = "CNT_CD"
        Me.cmb222MSR010C020.Visible = False
        '
        'lbl223MSR010C020
        '
        Me.lbl223MSR010C020.AutoEllipsis = True
        Me.lbl223MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl223MSR010C020.Location = New System.Drawing.Point(899, 117)
        Me.lbl223MSR010C020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl223MSR010C020.Name = "lbl223MSR010C020"
        Me.lbl223MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl223MSR010C020.TabIndex = 52
        Me.lbl223MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl223MSR010C020.Visible = False
        '
        'cmb219MSR010C020
        '
        Me.cmb219MSR010C020.ColWidths = New String() {"0", "5", "20"}
        Me.cmb219MSR010C020.DisplayMember = "CNT_CD"
        Me.cmb219MSR010C020.DisplayMemberEx = "CNT_NM"
        Me.cmb219MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb219MSR010C020.DropDownWidth = 211
        Me.cmb219MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb219MSR010C020.LinkControl = "lbl220MSR010C020"
        Me.cmb219MSR010C020.Location = New System.Drawing.Point(830, 89)
        Me.cmb219MSR010C020.MaxLength = 5
        Me.cmb219MSR010C020.Name = "cmb219MSR010C020"
        Me.cmb219MSR010C020.Size = New System.Drawing.Size(66, 23)
        Me.cmb219MSR010C020.TabIndex = 48
        Me.cmb219MSR010C020.ValueMember = "CNT_CD"
        Me.cmb219MSR010C020.Visible = False
        '
        'lbl220MSR010C020
        '
        Me.lbl220MSR010C020.AutoEllipsis = True
        Me.lbl220MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl220MSR010C020.Location = New System.Drawing.Point(899, 90)
        Me.lbl220MSR010C020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl220MSR010C020.Name = "lbl220MSR010C020"
        Me.lbl220MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl220MSR010C020.TabIndex = 49
        Me.lbl220MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl220MSR010C020.Visible = False
        '
        'cmb216MSR010C020
        '
        Me.cmb216MSR010C020.ColWidths = New String() {"0", "5", "20"}
        Me.cmb216MSR010C020.DisplayMember = "CNT_CD"
        Me.cmb216MSR010C020.DisplayMemberEx = "CNT_NM"
        Me.cmb216MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb216MSR010C020.DropDownWidth = 211
        Me.cmb216MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb216MSR010C020.LinkControl = "lbl217MSR010C020"
        Me.cmb216MSR010C020.Location = New System.Drawing.Point(830, 62)
        Me.cmb216MSR010C020.MaxLength = 5
        Me.cmb216MSR010C020.Name = "cmb216MSR010C020"
        Me.cmb216MSR010C020.Size = New System.Drawing.Size(66, 23)
        Me.cmb216MSR010C020.TabIndex = 45
        Me.cmb216MSR010C020.ValueMember = "CNT_CD"
        Me.cmb216MSR010C020.Visible = False
        '
        'lbl217MSR010C020
        '
        Me.lbl217MSR010C020.AutoEllipsis = True
        Me.lbl217MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl217MSR010C020.Location = New System.Drawing.Point(899, 63)
        Me.lbl217MSR010C020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl217MSR010C020.Name = "lbl217MSR010C020"
        Me.lbl217MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl217MSR010C020.TabIndex = 46
        Me.lbl217MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl217MSR010C020.Visible = False
        '
        'cmb213MSR010C020
        '
        Me.cmb213MSR010C020.ColWidths = New String() {"0", "5", "20"}
        Me.cmb213MSR010C020.DisplayMember = "CNT_CD"
        Me.cmb213MSR010C020.DisplayMemberEx = "CNT_NM"
        Me.cmb213MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb213MSR010C020.DropDownWidth = 211
        Me.cmb213MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb213MSR010C020.LinkControl = "lbl214MSR010C020"
        Me.cmb213MSR010C020.Location = New System.Drawing.Point(830, 35)
        Me.cmb213MSR010C020.MaxLength = 5
        Me.cmb213MSR010C020.Name = "cmb213MSR010C020"
        Me.cmb213MSR010C020.Size = New System.Drawing.Size(66, 23)
        Me.cmb213MSR010C020.TabIndex = 42
        Me.cmb213MSR010C020.ValueMember = "CNT_CD"
        Me.cmb213MSR010C020.Visible = False
        '
        'lbl214MSR010C020
        '
        Me.lbl214MSR010C020.AutoEllipsis = True
        Me.lbl214MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl214MSR010C020.Location = New System.Drawing.Point(899, 36)
        Me.lbl214MSR010C020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl214MSR010C020.Name = "lbl214MSR010C020"
        Me.lbl214MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl214MSR010C020.TabIndex = 43
        Me.lbl214MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl214MSR010C020.Visible = False
        '
        'cmb210MSR010C020
        '
        Me.cmb210MSR010C020.ColWidths = New String() {"0", "5", "20"}
        Me.cmb210MSR010C020.DisplayMember = "CNT_CD"
        Me.cmb210MSR010C020.DisplayMemberEx = "CNT_NM"
        Me.cmb210MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb210MSR010C020.DropDownWidth = 211
        Me.cmb210MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb210MSR010C020.LinkControl = "lbl211MSR010C020"
        Me.cmb210MSR010C020.Location = New System.Drawing.Point(830, 8)
        Me.cmb210MSR010C020.MaxLength = 5
        Me.cmb210MSR010C020.Name = "cmb210MSR010C020"
        Me.cmb210MSR010C020.Size = New System.Drawing.Size(66, 23)
        Me.cmb210MSR010C020.TabIndex = 39
        Me.cmb210MSR010C020.ValueMember = "CNT_CD"
        Me.cmb210MSR010C020.Visible = False
        '
        'lbl211MSR010C020
        '
        Me.lbl211MSR010C020.AutoEllipsis = True
        Me.lbl211MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl211MSR010C020.Location = New System.Drawing.Point(899, 9)
        Me.lbl211MSR010C020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl211MSR010C020.Name = "lbl211MSR010C020"
        Me.lbl211MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl211MSR010C020.TabIndex = 40
        Me.lbl211MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl211MSR010C020.Visible = False
        '
        'cmb208MSR010C020
        '
        Me.cmb208MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb208MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb208MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb208MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb208MSR010C020.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb208MSR010C020.DropDownWidth = 48
        Me.cmb208MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb208MSR010C020.Location = New System.Drawing.Point(392, 305)
        Me.cmb208MSR010C020.MaxLength = 3
        Me.cmb208MSR010C020.Name = "cmb208MSR010C020"
        Me.cmb208MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb208MSR010C020.TabIndex = 37
        Me.cmb208MSR010C020.ValueMember = "NOT_CD"

    End Sub

#End Region

End Class
