Partial Public Class MSR010C010
    Inherits MSR000C020

    Friend WithEvents tpg085MSR010C010 As System.Windows.Forms.TabPage
    Friend WithEvents dte182MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents dte180MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents lbl181MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk179MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents dte178MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents dte176MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents lbl177MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk175MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents num163MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl162MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num161MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents chk160MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents num125MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl124MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num123MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents chk122MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb121MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk118MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb119MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl120MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents msk117MSR010C010 As TELREMEX.BT_Mask
    Friend WithEvents msk115MSR010C010 As TELREMEX.BT_Mask
    Friend WithEvents lbl116MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk114MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents btn172MSR010C010 As System.Windows.Forms.Button
    Friend WithEvents lbl174MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents cmb173MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk171MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents dte170MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents dte168MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents lbl169MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk167MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk164MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb165MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl166MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl147MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num159MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl158MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num157MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents chk156MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk152MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb155MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb153MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl154MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk148MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb151MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb149MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl150MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num146MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl145MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num144MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl143MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl142MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num141MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl140MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num139MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents chk138MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents dte137MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents dte135MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents lbl136MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk134MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents dte133MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents dte131MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents lbl132MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk130MSR010C010 As TELREMEX.BT_CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.tpg085MSR010C010.Controls.Add(Me.cmb099MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.btn111MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl113MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb112MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk110MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb101MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk100MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk107MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb108MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl109MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk105MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk102MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb103MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl104MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk096MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb097MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl098MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.msk095MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.msk093MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl094MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk092MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb091MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk090MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb089MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk088MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb087MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk086MSR010C010)
        Me.tpg085MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg085MSR010C010.Name = "tpg085MSR010C010"
        Me.tpg085MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg085MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg085MSR010C010.TabIndex = 2
        Me.tpg085MSR010C010.Text = "科歴"
        '
        'dte182MSR010C010
        '
        Me.dte182MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte182MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte182MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte182MSR010C010.Location = New System.Drawing.Point(844, 331)
        Me.dte182MSR010C010.Name = "dte182MSR010C010"
        Me.dte182MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte182MSR010C010.TabIndex = 97
        '
        'dte180MSR010C010
        '
        Me.dte180MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte180MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte180MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte180MSR010C010.Location = New System.Drawing.Point(706, 331)
        Me.dte180MSR010C010.Name = "dte180MSR010C010"
        Me.dte180MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte180MSR010C010.TabIndex = 95
        Me.dte180MSR010C010.ToDateLinkControl = "dte182MSR010C010"
        '
        'lbl181MSR010C010
        '
        Me.lbl181MSR010C010.AutoSize = True
        Me.lbl181MSR010C010.Location = New System.Drawing.Point(818, 336)
        Me.lbl181MSR010C010.Name = "lbl181MSR010C010"
        Me.lbl181MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl181MSR010C010.TabIndex = 96
        Me.lbl181MSR010C010.Text = "～"
        '
        'chk179MSR010C010
        '
        Me.chk179MSR010C010.Comment = "データ取込日"
        Me.chk179MSR010C010.LinkControls = New String() {"dte180MSR010C010", "dte182MSR010C010"}
        Me.chk179MSR010C010.Location = New System.Drawing.Point(566, 334)
        Me.chk179MSR010C010.Name = "chk179MSR010C010"
        Me.chk179MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk179MSR010C010.TabIndex = 94
        Me.chk179MSR010C010.Text = "データ取込日"
        Me.chk179MSR010C010.UseVisualStyleBackColor = True
        '
        'dte178MSR010C010
        '
        Me.dte178MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte178MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte178MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte178MSR010C010.Location = New System.Drawing.Point(844, 305)
        Me.dte178MSR010C010.Name = "dte178MSR010C010"
        Me.dte178MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte178MSR010C010.TabIndex = 93
        '
        'dte176MSR010C010
        '
        Me.dte176MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte176MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte176MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte176MSR010C010.Location = New System.Drawing.Point(706, 305)
        Me.dte176MSR010C010.Name = "dte176MSR010C010"
        Me.dte176MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte176MSR010C010.TabIndex = 91
        Me.dte176MSR010C010.ToDateLinkControl = "dte178MSR010C010"
        '
        'lbl177MSR010C010
        '
        Me.lbl177MSR010C010.AutoSize = True
        Me.lbl177MSR010C010.Location = New System.Drawing.Point(818, 310)
        Me.lbl177MSR010C010.Name = "lbl177MSR010C010"
        Me.lbl177MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl177MSR010C010.TabIndex = 92
        Me.lbl177MSR010C010.Text = "～"
        '
        'chk175MSR010C010
        '
        Me.chk175MSR010C010.Comment = "最終更新日"
        Me.chk175MSR010C010.LinkControls = New String() {"dte176MSR010C010", "dte178MSR010C010"}
        Me.chk175MSR010C010.Location = New System.Drawing.Point(566, 308)
        Me.chk175MSR010C010.Name = "chk175MSR010C010"
        Me.chk175MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk175MSR010C010.TabIndex = 90
        Me.chk175MSR010C010.Text = "最終更新日"
        Me.chk175MSR010C010.UseVisualStyleBackColor = True
        '
        'num163MSR010C010
        '
        Me.num163MSR010C010.CommaFormat = True
        Me.num163MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num163MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num163MSR010C010.Location = New System.Drawing.Point(864, 196)
        Me.num163MSR010C010.Maximum = "99999999999"
        Me.num163MSR010C010.MaxLength = 14
        Me.num163MSR010C010.Minimum = "0"
        Me.num163MSR010C010.Name = "num163MSR010C010"
        Me.num163MSR010C010.Size = New System.Drawing.Size(135, 22)
        Me.num163MSR010C010.TabIndex = 78
        Me.num163MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl162MSR010C010
        '
        Me.lbl162MSR010C010.AutoSize = True
        Me.lbl162MSR010C010.Location = New System.Drawing.Point(841, 200)
        Me.lbl162MSR010C010.Name = "lbl162MSR010C010"
        Me.lbl162MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl162MSR010C010.TabIndex = 77
        Me.lbl162MSR010C010.Text = "～"
        '
        'num161MSR010C010
        '
        Me.num161MSR010C010.CommaFormat = True
        Me.num161MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num161MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num161MSR010C010.Location = New System.Drawing.Point(706, 197)
        Me.num161MSR010C010.Maximum = "99999999999"
        Me.num161MSR010C010.MaxLength = 14
        Me.num161MSR010C010.Minimum = "0"
        Me.num161MSR010C010.Name = "num161MSR010C010"
        Me.num161MSR010C010.Size = New System.Drawing.Size(135, 22)
        Me.num161MSR010C010.TabIndex = 76
        Me.num161MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk160MSR010C010
        '
        Me.chk160MSR010C010.Comment = "医療費"
        Me.chk160MSR010C010.LinkControls = New String() {"num161MSR010C010", "num163MSR010C010"}
        Me.chk160MSR010C010.Location = New System.Drawing.Point(566, 199)
        Me.chk160MSR010C010.Name = "chk160MSR010C010"
        Me.chk160MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk160MSR010C010.TabIndex = 75
        Me.chk160MSR010C010.Text = "医療費"
        Me.chk160MSR010C010.UseVisualStyleBackColor = True
        '
        'num125MSR010C010
        '
        Me.num125MSR010C010.CommaFormat = True
        Me.num125MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num125MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num125MSR010C010.Location = New System.Drawing.Point(318, 331)
        Me.num125MSR010C010.Maximum = "99999999999"
        Me.num125MSR010C010.MaxLength = 14
        Me.num125MSR010C010.Minimum = "0"
        Me.num125MSR010C010.Name = "num125MSR010C010"
        Me.num125MSR010C010.Size = New System.Drawing.Size(135, 22)
        Me.num125MSR010C010.TabIndex = 40
        Me.num125MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl124MSR010C010
        '
        Me.lbl124MSR010C010.AutoSize = True
        Me.lbl124MSR010C010.Location = New System.Drawing.Point(295, 335)
        Me.lbl124MSR010C010.Name = "lbl124MSR010C010"
        Me.lbl124MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl124MSR010C010.TabIndex = 39
        Me.lbl124MSR010C010.Text = "～"
        '
        'num123MSR010C010
        '
        Me.num123MSR010C010.CommaFormat = True
        Me.num123MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num123MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num123MSR010C010.Location = New System.Drawing.Point(160, 332)
        Me.num123MSR010C010.Maximum = "99999999999"
        Me.num123MSR010C010.MaxLength = 14
        Me.num123MSR010C010.Minimum = "0"
        Me.num123MSR010C010.Name = "num123MSR010C010"
        Me.num123MSR010C010.Size = New System.Drawing.Size(135, 22)
        Me.num123MSR010C010.TabIndex = 38
        Me.num123MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk122MSR010C010
        '
        Me.chk122MSR010C010.Comment = "がん登録数"
        Me.chk122MSR010C010.LinkControls = New String() {"num123MSR010C010", "num125MSR010C010"}
        Me.chk122MSR010C010.Location = New System.Drawing.Point(20, 334)
        Me.chk122MSR010C010.Name = "chk122MSR010C010"
        Me.chk122MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk122MSR010C010.TabIndex = 37
        Me.chk122MSR010C010.Text = "がん登録数"
        Me.chk122MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb121MSR010C010
        '
        Me.cmb121MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb121MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb121MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb121MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb121MSR010C010.DropDownWidth = 48
        Me.cmb121MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb121MSR010C010.Location = New System.Drawing.Point(457, 304)
        Me.cmb121MSR010C010.MaxLength = 3
        Me.cmb121MSR010C010.Name = "cmb121MSR010C010"
        Me.cmb121MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb121MSR010C010.TabIndex = 36
        Me.cmb121MSR010C010.ValueMember = "NOT_CD"
        '
        'chk118MSR010C010
        '
        Me.chk118MSR010C010.Comment = "診療圏コード"
        Me.chk118MSR010C010.LinkControls = New String() {"cmb119MSR010C010", "cmb121MSR010C010"}
        Me.chk118MSR010C010.Location = New System.Drawing.Point(20, 307)
        Me.chk118MSR010C010.Name = "chk118MSR010C010"
        Me.chk118MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk118MSR010C010.TabIndex = 33
        Me.chk118MSR010C010.Text = "診療圏"
        Me.chk118MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb119MSR010C010
        '
        Me.cmb119MSR010C010.ColWidths = New String() {"11", "30"}
        Me.cmb119MSR010C010.DisplayMember = "AREA_CD"
        Me.cmb119MSR010C010.DisplayMemberEx = "AREA_NM"
        Me.cmb119MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb119MSR010C010.DropDownWidth = 335
        Me.cmb119MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb119MSR010C010.LinkControl = "lbl120MSR010C010"
        Me.cmb119MSR010C010.Location = New System.Drawing.Point(160, 305)
        Me.cmb119MSR010C010.MaxLength = 11
        Me.cmb119MSR010C010.Name = "cmb119MSR010C010"
        Me.cmb119MSR010C010.Size = New System.Drawing.Size(120, 23)
        Me.cmb119MSR010C010.TabIndex = 34
        Me.cmb119MSR010C010.ValueMember = "AREA_CD"
        '
        'lbl120MSR010C010
        '
        Me.lbl120MSR010C010.AutoEllipsis = True
        Me.lbl120MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl120MSR010C010.Location = New System.Drawing.Point(283, 306)
        Me.lbl120MSR010C010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl120MSR010C010.Name = "lbl120MSR010C010"
        Me.lbl120MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl120MSR010C010.TabIndex = 35
        Me.lbl120MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk117MSR010C010
        '
        Me.msk117MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk117MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk117MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk117MSR010C010.Location = New System.Drawing.Point(261, 278)
        Me.msk117MSR010C010.Mask = "000-0000"
        Me.msk117MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.POST
        Me.msk117MSR010C010.Name = "msk117MSR010C010"
        Me.msk117MSR010C010.ResetOnSpace = False
        Me.msk117MSR010C010.Size = New System.Drawing.Size(72, 22)
        Me.msk117MSR010C010.TabIndex = 32
        '
        'msk115MSR010C010
        '
        Me.msk115MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk115MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk115MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk115MSR010C010.Location = New System.Drawing.Point(160, 278)
        Me.msk115MSR010C010.Mask = "000-0000"
        Me.msk115MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.POST
        Me.msk115MSR010C010.Name = "msk115MSR010C010"
        Me.msk115MSR010C010.ResetOnSpace = False
        Me.msk115MSR010C010.Size = New System.Drawing.Size(72, 22)
        Me.msk115MSR010C010.TabIndex = 30
        '
        'lbl116MSR010C010
        '
        Me.lbl116MSR010C010.AutoSize = True
        Me.lbl116MSR010C010.Location = New System.Drawing.Point(235, 282)
        Me.lbl116MSR010C010.Name = "lbl116MSR010C010"
        Me.lbl116MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl116MSR010C010.TabIndex = 31
        Me.lbl116MSR010C010.Text = "～"
        '
        'chk114MSR010C010
        '
        Me.chk114MSR010C010.LinkControls = New String() {"msk115MSR010C010", "msk117MSR010C010"}
        Me.chk114MSR010C010.Location = New System.Drawing.Point(20, 280)
        Me.chk114MSR010C010.Name = "chk114MSR010C010"
        Me.chk114MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk114MSR010C010.TabIndex = 29
        Me.chk114MSR010C010.Text = "郵便番号"
        Me.chk114MSR010C010.UseVisualStyleBackColor = True
        '
        'btn172MSR010C010
        '
        Me.btn172MSR010C010.Location = New System.Drawing.Point(582, 278)
        Me.btn172MSR010C010.Name = "btn172MSR010C010"
        Me.btn172MSR010C010.Size = New System.Drawing.Size(87, 23)
        Me.btn172MSR010C010.TabIndex = 87
        Me.btn172MSR010C010.TabStop = False
        Me.btn172MSR010C010.Text = "登録者"
        Me.btn172MSR010C010.UseVisualStyleBackColor = True
        '
        'lbl174MSR010C010
        '
        Me.lbl174MSR010C010.AutoEllipsis = True
        Me.lbl174MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl174MSR010C010.Location = New System.Drawing.Point(802, 279)
        Me.lbl174MSR010C010.Name = "lbl174MSR010C010"
        Me.lbl174MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl174MSR010C010.TabIndex = 89
        Me.lbl174MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb173MSR010C010
        '
        Me.cmb173MSR010C010.ColWidths = New String() {"8", "20"}
        Me.cmb173MSR010C010.DisplayMember = "STAFF_CD"
        Me.cmb173MSR010C010.DisplayMemberEx = "STAFF_NM"
        Me.cmb173MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb173MSR010C010.DropDownWidth = 204
        Me.cmb173MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb173MSR010C010.LinkControl = "lbl174MSR010C010"
        Me.cmb173MSR010C010.Location = New System.Drawing.Point(706, 278)
        Me.cmb173MSR010C010.MaxLength = 8
        Me.cmb173MSR010C010.Name = "cmb173MSR010C010"
        Me.cmb173MSR010C010.Size = New System.Drawing.Size(93, 23)
        Me.cmb173MSR010C010.StaffCombo = True
        Me.cmb173MSR010C010.TabIndex = 88
        Me.cmb173MSR010C010.ValueMember = "STAFF_CD"
        '
        'chk171MSR010C010
        '
        Me.chk171MSR010C010.Comment = "職員コード"
        Me.chk171MSR010C010.LinkControls = New String() {"cmb173MSR010C010", "btn172MSR010C010"}
        Me.chk171MSR010C010.Location = New System.Drawing.Point(566, 280)
        Me.chk171MSR010C010.Name = "chk171MSR010C010"
        Me.chk171MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk171MSR010C010.TabIndex = 86
        Me.chk171MSR010C010.Tag = "　"
        Me.chk171MSR010C010.UseVisualStyleBackColor = True
        '
        'dte170MSR010C010
        '
        Me.dte170MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte170MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte170MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte170MSR010C010.Location = New System.Drawing.Point(844, 250)
        Me.dte170MSR010C010.Name = "dte170MSR010C010"
        Me.dte170MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte170MSR010C010.TabIndex = 85
        '
        'dte168MSR010C010
        '
        Me.dte168MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte168MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte168MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte168MSR010C010.Location = New System.Drawing.Point(706, 250)
        Me.dte168MSR010C010.Name = "dte168MSR010C010"
        Me.dte168MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte168MSR010C010.TabIndex = 83
        Me.dte168MSR010C010.ToDateLinkControl = "dte170MSR010C010"
        '
        'lbl169MSR010C010
        '
        Me.lbl169MSR010C010.AutoSize = True
        Me.lbl169MSR010C010.Location = New System.Drawing.Point(818, 255)
        Me.lbl169MSR010C010.Name = "lbl169MSR010C010"
        Me.lbl169MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl169MSR010C010.TabIndex = 84
        Me.lbl169MSR010C010.Text = "～"
        '
        'chk167MSR010C010
        '
        Me.chk167MSR010C010.Comment = "登録完了日"
        Me.chk167MSR010C010.LinkControls = New String() {"dte168MSR010C010", "dte170MSR010C010"}
        Me.chk167MSR010C010.Location = New System.Drawing.Point(566, 253)
        Me.chk167MSR010C010.Name = "chk167MSR010C010"
        Me.chk167MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk167MSR010C010.TabIndex = 82
        Me.chk167MSR010C010.Text = "登録完了日"
        Me.chk167MSR010C010.UseVisualStyleBackColor = True
        '
        'chk164MSR010C010
        '
        Me.chk164MSR010C010.Comment = "登録状況コード"
        Me.chk164MSR010C010.LinkControls = New String() {"cmb165MSR010C010"}
        Me.chk164MSR010C010.Location = New System.Drawing.Point(566, 226)
        Me.chk164MSR010C010.Name = "chk164MSR010C010"
        Me.chk164MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk164MSR010C010.TabIndex = 79
        Me.chk164MSR010C010.Text = "登録状況"
        Me.chk164MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb165MSR010C010
        '
        Me.cmb165MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb165MSR010C010.DisplayMember = "REG_STATUS_CD"
        Me.cmb165MSR010C010.DisplayMemberEx = "REG_STATUS_NM"
        Me.cmb165MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb165MSR010C010.DropDownWidth = 188
        Me.cmb165MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb165MSR010C010.LinkControl = "lbl166MSR010C010"
        Me.cmb165MSR010C010.Location = New System.Drawing.Point(706, 224)
        Me.cmb165MSR010C010.MaxLength = 2
        Me.cmb165MSR010C010.Name = "cmb165MSR010C010"
        Me.cmb165MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb165MSR010C010.TabIndex = 80
        Me.cmb165MSR010C010.ValueMember = "REG_STATUS_CD"
        '
        'lbl166MSR010C010
        '
        Me.lbl166MSR010C010.AutoEllipsis = True
        Me.lbl166MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl166MSR010C010.Location = New System.Drawing.Point(764, 225)
        Me.lbl166MSR010C010.Name = "lbl166MSR010C010"
        Me.lbl166MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl166MSR010C010.TabIndex = 81
        Me.lbl166MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl147MSR010C010
        '
        Me.lbl147MSR010C010.AutoSize = True
        Me.lbl147MSR010C010.Location = New System.Drawing.Point(1037, 93)
        Me.lbl147MSR010C010.Name = "lbl147MSR010C010"
        Me.lbl147MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl147MSR010C010.TabIndex = 62
        Me.lbl147MSR010C010.Text = "月"
        '
        'num159MSR010C010
        '
        Me.num159MSR010C010.CommaFormat = True
        Me.num159MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num159MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num159MSR010C010.Location = New System.Drawing.Point(809, 170)
        Me.num159MSR010C010.Maximum = "99999"
        Me.num159MSR010C010.MaxLength = 6
        Me.num159MSR010C010.Minimum = "0"
        Me.num159MSR010C010.Name = "num159MSR010C010"
        Me.num159MSR010C010.Size = New System.Drawing.Size(75, 22)
        Me.num159MSR010C010.TabIndex = 74
        Me.num159MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl158MSR010C010
        '
        Me.lbl158MSR010C010.AutoSize = True
        Me.lbl158MSR010C010.Location = New System.Drawing.Point(783, 174)
        Me.lbl158MSR010C010.Name = "lbl158MSR010C010"
        Me.lbl158MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl158MSR010C010.TabIndex = 73
        Me.lbl158MSR010C010.Text = "～"
        '
        'num157MSR010C010
        '
        Me.num157MSR010C010.CommaFormat = True
        Me.num157MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num157MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num157MSR010C010.Location = New System.Drawing.Point(706, 170)
        Me.num157MSR010C010.Maximum = "99999"
        Me.num157MSR010C010.MaxLength = 6
        Me.num157MSR010C010.Minimum = "0"
        Me.num157MSR010C010.Name = "num157MSR010C010"
        Me.num157MSR010C010.Size = New System.Drawing.Size(75, 22)
        Me.num157MSR010C010.TabIndex = 72
        Me.num157MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk156MSR010C010
        '
        Me.chk156MSR010C010.Comment = "在院日数"
        Me.chk156MSR010C010.LinkControls = New String() {"num157MSR010C010", "num159MSR010C010"}
        Me.chk156MSR010C010.Location = New System.Drawing.Point(566, 172)
        Me.chk156MSR010C010.Name = "chk156MSR010C010"
        Me.chk156MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk156MSR010C010.TabIndex = 71
        Me.chk156MSR010C010.Text = "在院日数"
        Me.chk156MSR010C010.UseVisualStyleBackColor = True
        '
        'chk152MSR010C010
        '
        Me.chk152MSR010C010.Comment = "終了転帰コード"
        Me.chk152MSR010C010.LinkControls = New String() {"cmb153MSR010C010", "cmb155MSR010C010"}
        Me.chk152MSR010C010.Location = New System.Drawing.Point(566, 145)
        Me.chk152MSR010C010.Name = "chk152MSR010C010"
        Me.chk152MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk152MSR010C010.TabIndex = 67
        Me.chk152MSR010C010.Text = "終了転帰"
        Me.chk152MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb155MSR010C010
        '
        Me.cmb155MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb155MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb155MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb155MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb155MSR010C010.DropDownWidth = 48
        Me.cmb155MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb155MSR010C010.Location = New System.Drawing.Point(937, 143)
        Me.cmb155MSR010C010.MaxLength = 3
        Me.cmb155MSR010C010.Name = "cmb155MSR010C010"
        Me.cmb155MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb155MSR010C010.TabIndex = 70
        Me.cmb155MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb153MSR010C010
        '
        Me.cmb153MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb153MSR010C010.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb153MSR010C010.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb153MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb153MSR010C010.DropDownWidth = 188
        Me.cmb153MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb153MSR010C010.LinkControl = "lbl154MSR010C010"
        Me.cmb153MSR010C010.Location = New System.Drawing.Point(706, 143)
        Me.cmb153MSR010C010.MaxLength = 2
        Me.cmb153MSR010C010.Name = "cmb153MSR010C010"
        Me.cmb153MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb153MSR010C010.TabIndex = 68
        Me.cmb153MSR010C010.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl154MSR010C010
        '
        Me.lbl154MSR010C010.AutoEllipsis = True
        Me.lbl154MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl154MSR010C010.Location = New System.Drawing.Point(764, 144)
        Me.lbl154MSR010C010.Name = "lbl154MSR010C010"
        Me.lbl154MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl154MSR010C010.TabIndex = 69
        Me.lbl154MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk148MSR010C010
        '
        Me.chk148MSR010C010.Comment = "終了経路コード"
        Me.chk148MSR010C010.LinkControls = New String() {"cmb149MSR010C010", "cmb151MSR010C010"}
        Me.chk148MSR010C010.Location = New System.Drawing.Point(566, 118)
        Me.chk148MSR010C010.Name = "chk148MSR010C010"
        Me.chk148MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk148MSR010C010.TabIndex = 63
        Me.chk148MSR010C010.Text = "終了経路"
        Me.chk148MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb151MSR010C010
        '
        Me.cmb151MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb151MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb151MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb151MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb151MSR010C010.DropDownWidth = 48
        Me.cmb151MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb151MSR010C010.Location = New System.Drawing.Point(937, 116)
        Me.cmb151MSR010C010.MaxLength = 3
        Me.cmb151MSR010C010.Name = "cmb151MSR010C010"
        Me.cmb151MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb151MSR010C010.TabIndex = 66
        Me.cmb151MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb149MSR010C010
        '
        Me.cmb149MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb149MSR010C010.DisplayMember = "OUT_HSP_CNL_CD"
        Me.cmb149MSR010C010.DisplayMemberEx = "OUT_HSP_CNL_NM"
        Me.cmb149MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb149MSR010C010.DropDownWidth = 188
        Me.cmb149MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb149MSR010C010.LinkControl = "lbl150MSR010C010"
        Me.cmb149MSR010C010.Location = New System.Drawing.Point(706, 116)
        Me.cmb149MSR010C010.MaxLength = 2
        Me.cmb149MSR010C010.Name = "cmb149MSR010C010"
        Me.cmb149MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb149MSR010C010.TabIndex = 64
        Me.cmb149MSR010C010.ValueMember = "OUT_HSP_CNL_CD"
        '
        'lbl150MSR010C010
        '
        Me.lbl150MSR010C010.AutoEllipsis = True
        Me.lbl150MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl150MSR010C010.Location = New System.Drawing.Point(764, 117)
        Me.lbl150MSR010C010.Name = "lbl150MSR010C010"
        Me.lbl150MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl150MSR010C010.TabIndex = 65
        Me.lbl150MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num146MSR010C010
        '
        Me.num146MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num146MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num146MSR010C010.Location = New System.Drawing.Point(980, 89)
        Me.num146MSR010C010.Maximum = "99"
        Me.num146MSR010C010.MaxLength = 2
        Me.num146MSR010C010.Minimum = "0"
        Me.num146MSR010C010.Name = "num146MSR010C010"
        Me.num146MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num146MSR010C010.TabIndex = 61
        Me.num146MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl145MSR010C010
        '
        Me.lbl145MSR010C010.AutoSize = True
        Me.lbl145MSR010C010.Location = New System.Drawing.Point(954, 93)
        Me.lbl145MSR010C010.Name = "lbl145MSR010C010"
        Me.lbl145MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl145MSR010C010.TabIndex = 60
        Me.lbl145MSR010C010.Text = "歳"
        '
        'num144MSR010C010
        '
        Me.num144MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num144MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num144MSR010C010.Location = New System.Drawing.Point(897, 89)
        Me.num144MSR010C010.Maximum = "999"
        Me.num144MSR010C010.MaxLength = 3
        Me.num144MSR010C010.Minimum = "0"
        Me.num144MSR010C010.Name = "num144MSR010C010"
        Me.num144MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num144MSR010C010.TabIndex = 59
        Me.num144MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl143MSR010C010
        '
        Me.lbl143MSR010C010.AutoSize = True
        Me.lbl143MSR010C010.Location = New System.Drawing.Point(871, 93)
        Me.lbl143MSR010C010.Name = "lbl143MSR010C010"
        Me.lbl143MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl143MSR010C010.TabIndex = 58
        Me.lbl143MSR010C010.Text = "～"
        '
        'lbl142MSR010C010
        '
        Me.lbl142MSR010C010.AutoSize = True
        Me.lbl142MSR010C010.Location = New System.Drawing.Point(846, 93)
        Me.lbl142MSR010C010.Name = "lbl142MSR010C010"
        Me.lbl142MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl142MSR010C010.TabIndex = 57
        Me.lbl142MSR010C010.Text = "月"
        '
        'num141MSR010C010
        '
        Me.num141MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num141MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num141MSR010C010.Location = New System.Drawing.Point(789, 89)
        Me.num141MSR010C010.Maximum = "99"
        Me.num141MSR010C010.MaxLength = 2
        Me.num141MSR010C010.Minimum = "0"
        Me.num141MSR010C010.Name = "num141MSR010C010"
        Me.num141MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num141MSR010C010.TabIndex = 56
        Me.num141MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl140MSR010C010
        '
        Me.lbl140MSR010C010.AutoSize = True
        Me.lbl140MSR010C010.Location = New System.Drawing.Point(763, 93)
        Me.lbl140MSR010C010.Name = "lbl140MSR010C010"
        Me.lbl140MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl140MSR010C010.TabIndex = 55
        Me.lbl140MSR010C010.Text = "歳"
        '
        'num139MSR010C010
        '
        Me.num139MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num139MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num139MSR010C010.Location = New System.Drawing.Point(706, 89)
        Me.num139MSR010C010.Maximum = "999"
        Me.num139MSR010C010.MaxLength = 3
        Me.num139MSR010C010.Minimum = "0"
        Me.num139MSR010C010.Name = "num139MSR010C010"
        Me.num139MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num139MSR010C010.TabIndex = 54
        Me.num139MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk138MSR010C010
        '
        Me.chk138MSR010C010.Comment = "終了時年齢"
        Me.chk138MSR010C010.LinkControls = New String() {"num139MSR010C010", "num141MSR010C010", "num144MSR010C010", "num146MSR010C010"}
        Me.chk138MSR010C010.Location = New System.Drawing.Point(566, 91)
        Me.chk138MSR010C010.Name = "chk138MSR010C010"
        Me.chk138MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk138MSR010C010.TabIndex = 53
        Me.chk138MSR010C010.Text = "終了時年齢"
        Me.chk138MSR010C010.UseVisualStyleBackColor = True
        '
        'dte137MSR010C010
        '
        Me.dte137MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte137MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte137MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte137MSR010C010.Location = New System.Drawing.Point(844, 61)
        Me.dte137MSR010C010.Name = "dte137MSR010C010"
        Me.dte137MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte137MSR010C010.TabIndex = 52
        '
        'dte135MSR010C010
        '
        Me.dte135MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte135MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte135MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte135MSR010C010.Location = New System.Drawing.Point(706, 61)
        Me.dte135MSR010C010.Name = "dte135MSR010C010"
        Me.dte135MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte135MSR010C010.TabIndex = 50
        Me.dte135MSR010C010.ToDateLinkControl = "dte137MSR010C010"
        '
        'lbl136MSR010C010
        '
        Me.lbl136MSR010C010.AutoSize = True
        Me.lbl136MSR010C010.Location = New System.Drawing.Point(818, 66)
        Me.lbl136MSR010C010.Name = "lbl136MSR010C010"
        Me.lbl136MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl136MSR010C010.TabIndex = 51
        Me.lbl136MSR010C010.Text = "～"
        '
        'chk134MSR010C010
        '
        Me.chk134MSR010C010.Comment = "終了日"
        Me.chk134MSR010C010.LinkControls = New String() {"dte135MSR010C010", "dte137MSR010C010"}
        Me.chk134MSR010C010.Location = New System.Drawing.Point(566, 64)
        Me.chk134MSR010C010.Name = "chk134MSR010C010"
        Me.chk134MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk134MSR010C010.TabIndex = 49
        Me.chk134MSR010C010.Text = "終了日"
        Me.chk134MSR010C010.UseVisualStyleBackColor = True
        '
        'dte133MSR010C010
        '
        Me.dte133MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte133MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte133MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte133MSR010C010.Location = New System.Drawing.Point(844, 35)
        Me.dte133MSR010C010.Name = "dte133MSR010C010"
        Me.dte133MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte133MSR010C010.TabIndex = 48
        '
        'dte131MSR010C010
        '
        Me.dte131MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte131MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte131MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte131MSR010C010.Location = New System.Drawing.Point(706, 35)
        Me.dte131MSR010C010.Name = "dte131MSR010C010"
        Me.dte131MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte131MSR010C010.TabIndex = 46
        Me.dte131MSR010C010.ToDateLinkControl = "dte133MSR010C010"
        '
        'lbl132MSR010C010
        '
        Me.lbl132MSR010C010.AutoSize = True
        Me.lbl132MSR010C010.Location = New System.Drawing.Point(818, 40)
        Me.lbl132MSR010C010.Name = "lbl132MSR010C010"
        Me.lbl132MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl132MSR010C010.TabIndex = 47
        Me.lbl132MSR010C010.Text = "～"
        '
        'chk130MSR010C010
        '
        Me.chk130MSR010C010.Comment = "開始日"
        Me.chk130MSR010C010.LinkControls = New String() {"dte131MSR010C010", "dte133MSR010C010"}
        Me.chk130MSR010C010.Location = New System.Drawing.Point(566, 37)
        Me.chk130MSR010C010.Name = "chk130MSR010C010"
    End Sub
End Class
