Partial Class MSR010C030
    Inherits MSR000C030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して修正できます。  
    'コード エディターを使って修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'tpg043MSR010C030
        '
        Me.tpg043MSR010C030.Controls.Add(Me.chk070MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl064MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk062MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk059MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb060MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl061MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lik058MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt057MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk056MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt055MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt053MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl054MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk052MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt051MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt049MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl050MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk048MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk044MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb047MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb045MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl046MSR010C030)
        Me.tpg043MSR010C030.Location = New System.Drawing.Point(4, 25)
        Me.tpg043MSR010C030.Name = "tpg043MSR010C030"
        Me.tpg043MSR010C030.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg043MSR010C030.Size = New System.Drawing.Size(1132, 411)
        Me.tpg043MSR010C030.TabIndex = 4
        Me.tpg043MSR010C030.Text = "病名１"
        '
        'msk065MSR010C030
        '
        Me.msk065MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk065MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk065MSR010C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk065MSR010C030.Location = New System.Drawing.Point(259, 170)
        Me.msk065MSR010C030.Mask = "00000000"
        Me.msk065MSR010C030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.MEDIS_NO
        Me.msk065MSR010C030.Name = "msk065MSR010C030"
        Me.msk065MSR010C030.ResetOnSpace = False
        Me.msk065MSR010C030.Size = New System.Drawing.Size(72, 22)
        Me.msk065MSR010C030.TabIndex = 22
        Me.msk065MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk063MSR010C030
        '
        Me.msk063MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk063MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk063MSR010C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk063MSR010C030.Location = New System.Drawing.Point(160, 170)
        Me.msk063MSR010C030.Mask = "00000000"
        Me.msk063MSR010C030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.MEDIS_NO
        Me.msk063MSR010C030.Name = "msk063MSR010C030"
        Me.msk063MSR010C030.ResetOnSpace = False
        Me.msk063MSR010C030.Size = New System.Drawing.Size(72, 22)
        Me.msk063MSR010C030.TabIndex = 20
        Me.msk063MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb120MSR010C030
        '
        Me.cmb120MSR010C030.ColWidths = New String() {"0", "6"}
        Me.cmb120MSR010C030.DisplayMember = "CHK_NM"
        Me.cmb120MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb120MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb120MSR010C030.DropDownWidth = 55
        Me.cmb120MSR010C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb120MSR010C030.Location = New System.Drawing.Point(706, 332)
        Me.cmb120MSR010C030.MaxLength = 3
        Me.cmb120MSR010C030.Name = "cmb120MSR010C030"
        Me.cmb120MSR010C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb120MSR010C030.TabIndex = 77
        Me.cmb120MSR010C030.ValueMember = "CHK_CD"
        '
        'chk119MSR010C030
        '
        Me.chk119MSR010C030.Comment = "直接死因病名"
        Me.chk119MSR010C030.LinkControls = New String() {"cmb120MSR010C030"}
        Me.chk119MSR010C030.Location = New System.Drawing.Point(566, 334)
        Me.chk119MSR010C030.Name = "chk119MSR010C030"
        Me.chk119MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk119MSR010C030.TabIndex = 76
        Me.chk119MSR010C030.Text = "直接死因病名"
        Me.chk119MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb118MSR010C030
        '
        Me.cmb118MSR010C030.ColWidths = New String() {"0", "6"}
        Me.cmb118MSR010C030.DisplayMember = "CHK_NM"
        Me.cmb118MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb118MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb118MSR010C030.DropDownWidth = 55
        Me.cmb118MSR010C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb118MSR010C030.Location = New System.Drawing.Point(706, 305)
        Me.cmb118MSR010C030.MaxLength = 3
        Me.cmb118MSR010C030.Name = "cmb118MSR010C030"
        Me.cmb118MSR010C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb118MSR010C030.TabIndex = 75
        Me.cmb118MSR010C030.ValueMember = "CHK_CD"
        '
        'chk117MSR010C030
        '
        Me.chk117MSR010C030.Comment = "原死因外因"
        Me.chk117MSR010C030.LinkControls = New String() {"cmb118MSR010C030"}
        Me.chk117MSR010C030.Location = New System.Drawing.Point(566, 307)
        Me.chk117MSR010C030.Name = "chk117MSR010C030"
        Me.chk117MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk117MSR010C030.TabIndex = 74
        Me.chk117MSR010C030.Text = "原死因外因"
        Me.chk117MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb116MSR010C030
        '
        Me.cmb116MSR010C030.ColWidths = New String() {"0", "6"}
        Me.cmb116MSR010C030.DisplayMember = "CHK_NM"
        Me.cmb116MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb116MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb116MSR010C030.DropDownWidth = 55
        Me.cmb116MSR010C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb116MSR010C030.Location = New System.Drawing.Point(706, 278)
        Me.cmb116MSR010C030.MaxLength = 3
        Me.cmb116MSR010C030.Name = "cmb116MSR010C030"
        Me.cmb116MSR010C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb116MSR010C030.TabIndex = 73
        Me.cmb116MSR010C030.ValueMember = "CHK_CD"
        '
        'chk115MSR010C030
        '
        Me.chk115MSR010C030.Comment = "原死因病名"
        Me.chk115MSR010C030.LinkControls = New String() {"cmb116MSR010C030"}
        Me.chk115MSR010C030.Location = New System.Drawing.Point(566, 280)
        Me.chk115MSR010C030.Name = "chk115MSR010C030"
        Me.chk115MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk115MSR010C030.TabIndex = 72
        Me.chk115MSR010C030.Text = "原死因病名"
        Me.chk115MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb114MSR010C030
        '
        Me.cmb114MSR010C030.ColWidths = New String() {"0", "6"}
        Me.cmb114MSR010C030.DisplayMember = "CHK_NM"
        Me.cmb114MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb114MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb114MSR010C030.DropDownWidth = 55
        Me.cmb114MSR010C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb114MSR010C030.Location = New System.Drawing.Point(706, 251)
        Me.cmb114MSR010C030.MaxLength = 3
        Me.cmb114MSR010C030.Name = "cmb114MSR010C030"
        Me.cmb114MSR010C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb114MSR010C030.TabIndex = 71
        Me.cmb114MSR010C030.ValueMember = "CHK_CD"
        '
        'chk113MSR010C030
        '
        Me.chk113MSR010C030.Comment = "入院後発症"
        Me.chk113MSR010C030.LinkControls = New String() {"cmb114MSR010C030"}
        Me.chk113MSR010C030.Location = New System.Drawing.Point(566, 253)
        Me.chk113MSR010C030.Name = "chk113MSR010C030"
        Me.chk113MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk113MSR010C030.TabIndex = 70
        Me.chk113MSR010C030.Text = "入院後発症"
        Me.chk113MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb112MSR010C030
        '
        Me.cmb112MSR010C030.ColWidths = New String() {"0", "6"}
        Me.cmb112MSR010C030.DisplayMember = "CHK_NM"
        Me.cmb112MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb112MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb112MSR010C030.DropDownWidth = 55
        Me.cmb112MSR010C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb112MSR010C030.Location = New System.Drawing.Point(706, 224)
        Me.cmb112MSR010C030.MaxLength = 3
        Me.cmb112MSR010C030.Name = "cmb112MSR010C030"
        Me.cmb112MSR010C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb112MSR010C030.TabIndex = 69
        Me.cmb112MSR010C030.ValueMember = "CHK_CD"
        '
        'chk111MSR010C030
        '
        Me.chk111MSR010C030.Comment = "入院時併存"
        Me.chk111MSR010C030.LinkControls = New String() {"cmb112MSR010C030"}
        Me.chk111MSR010C030.Location = New System.Drawing.Point(566, 226)
        Me.chk111MSR010C030.Name = "chk111MSR010C030"
        Me.chk111MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk111MSR010C030.TabIndex = 68
        Me.chk111MSR010C030.Text = "入院時併存"
        Me.chk111MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb110MSR010C030
        '
        Me.cmb110MSR010C030.ColWidths = New String() {"0", "6"}
        Me.cmb110MSR010C030.DisplayMember = "CHK_NM"
        Me.cmb110MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb110MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb110MSR010C030.DropDownWidth = 55
        Me.cmb110MSR010C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb110MSR010C030.Location = New System.Drawing.Point(706, 197)
        Me.cmb110MSR010C030.MaxLength = 3
        Me.cmb110MSR010C030.Name = "cmb110MSR010C030"
        Me.cmb110MSR010C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb110MSR010C030.TabIndex = 67
        Me.cmb110MSR010C030.ValueMember = "CHK_CD"
        '
        'chk109MSR010C030
        '
        Me.chk109MSR010C030.Comment = "医療資源２"
        Me.chk109MSR010C030.LinkControls = New String() {"cmb110MSR010C030"}
        Me.chk109MSR010C030.Location = New System.Drawing.Point(566, 199)
        Me.chk109MSR010C030.Name = "chk109MSR010C030"
        Me.chk109MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk109MSR010C030.TabIndex = 66
        Me.chk109MSR010C030.Text = "医療資源２"
        Me.chk109MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb108MSR010C030
        '
        Me.cmb108MSR010C030.ColWidths = New String() {"0", "6"}
        Me.cmb108MSR010C030.DisplayMember = "CHK_NM"
        Me.cmb108MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb108MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb108MSR010C030.DropDownWidth = 55
        Me.cmb108MSR010C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb108MSR010C030.Location = New System.Drawing.Point(706, 170)
        Me.cmb108MSR010C030.MaxLength = 3
        Me.cmb108MSR010C030.Name = "cmb108MSR010C030"
        Me.cmb108MSR010C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb108MSR010C030.TabIndex = 65
        Me.cmb108MSR010C030.ValueMember = "CHK_CD"
        '
        'chk107MSR010C030
        '
        Me.chk107MSR010C030.Comment = "医療資源１"
        Me.chk107MSR010C030.LinkControls = New String() {"cmb108MSR010C030"}
        Me.chk107MSR010C030.Location = New System.Drawing.Point(566, 172)
        Me.chk107MSR010C030.Name = "chk107MSR010C030"
        Me.chk107MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk107MSR010C030.TabIndex = 64
        Me.chk107MSR010C030.Text = "医療資源１"
        Me.chk107MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb106MSR010C030
        '
        Me.cmb106MSR010C030.ColWidths = New String() {"0", "6"}
        Me.cmb106MSR010C030.DisplayMember = "CHK_NM"
        Me.cmb106MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb106MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb106MSR010C030.DropDownWidth = 55
        Me.cmb106MSR010C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb106MSR010C030.Location = New System.Drawing.Point(706, 143)
        Me.cmb106MSR010C030.MaxLength = 3
        Me.cmb106MSR010C030.Name = "cmb106MSR010C030"
        Me.cmb106MSR010C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb106MSR010C030.TabIndex = 63
        Me.cmb106MSR010C030.ValueMember = "CHK_CD"
        '
        'chk105MSR010C030
        '
        Me.chk105MSR010C030.Comment = "入院契機"
        Me.chk105MSR010C030.LinkControls = New String() {"cmb106MSR010C030"}
        Me.chk105MSR010C030.Location = New System.Drawing.Point(566, 145)
        Me.chk105MSR010C030.Name = "chk105MSR010C030"
        Me.chk105MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk105MSR010C030.TabIndex = 62
        Me.chk105MSR010C030.Text = "入院契機"
        Me.chk105MSR010C030.UseVisualStyleBackColor = True
        '
        'lik104MSR010C030
        '
        Me.lik104MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik104MSR010C030.LinkNextFocusControl = "txt103MSR010C030"
        Me.lik104MSR010C030.Location = New System.Drawing.Point(706, 112)
        Me.lik104MSR010C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik104MSR010C030.Name = "lik104MSR010C030"
        Me.lik104MSR010C030.Size = New System.Drawing.Size(195, 22)
        Me.lik104MSR010C030.TabIndex = 61
        '
        'txt103MSR010C030
        '
        Me.txt103MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt103MSR010C030.Location = New System.Drawing.Point(706, 89)
        Me.txt103MSR010C030.MaxLength = 100
        Me.txt103MSR010C030.Name = "txt103MSR010C030"
        Me.txt103MSR010C030.Size = New System.Drawing.Size(230, 22)
        Me.txt103MSR010C030.TabIndex = 60
        '
        'chk102MSR010C030
        '
        Me.chk102MSR010C030.Comment = "病名"
        Me.chk102MSR010C030.LinkControls = New String() {"txt103MSR010C030", "lik104MSR010C030"}
        Me.chk102MSR010C030.Location = New System.Drawing.Point(566, 91)
        Me.chk102MSR010C030.Name = "chk102MSR010C030"
        Me.chk102MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk102MSR010C030.TabIndex = 59
        Me.chk102MSR010C030.Text = "ＩＣＤＯ名"
        Me.chk102MSR010C030.UseVisualStyleBackColor = True
        '
        'msk101MSR010C030
        '
        Me.msk101MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk101MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk101MSR010C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk101MSR010C030.Location = New System.Drawing.Point(820, 62)
        Me.msk101MSR010C030.Mask = "MCCCCCCCCC"
        Me.msk101MSR010C030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.ICD_O_M
        Me.msk101MSR010C030.Name = "msk101MSR010C030"
        Me.msk101MSR010C030.ResetOnSpace = False
        Me.msk101MSR010C030.Size = New System.Drawing.Size(87, 22)
        Me.msk101MSR010C030.TabIndex = 58
        '
        'msk099MSR010C030
        '
        Me.msk099MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk099MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk099MSR010C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk099MSR010C030.Location = New System.Drawing.Point(706, 62)
        Me.msk099MSR010C030.Mask = "MCCCCCCCCC"
        Me.msk099MSR010C030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.ICD_O_M
        Me.msk099MSR010C030.Name = "msk099MSR010C030"
        Me.msk099MSR010C030.ResetOnSpace = False
        Me.msk099MSR010C030.Size = New System.Drawing.Size(87, 22)
        Me.msk099MSR010C030.TabIndex = 56
        '
        'lbl100MSR010C030
        '
        Me.lbl100MSR010C030.Location = New System.Drawing.Point(794, 66)
        Me.lbl100MSR010C030.Name = "lbl100MSR010C030"
        Me.lbl100MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl100MSR010C030.TabIndex = 57
        Me.lbl100MSR010C030.Text = "～"
        '
        'chk098MSR010C030
        '
        Me.chk098MSR010C030.LinkControls = New String() {"msk099MSR010C030", "msk101MSR010C030"}
        Me.chk098MSR010C030.Location = New System.Drawing.Point(566, 64)
        Me.chk098MSR010C030.Name = "chk098MSR010C030"
        Me.chk098MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk098MSR010C030.TabIndex = 55
        Me.chk098MSR010C030.Text = "ＩＣＤ－Ｏ－Ｍ"
        Me.chk098MSR010C030.UseVisualStyleBackColor = True
        '
        'txt097MSR010C030
        '
        Me.txt097MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt097MSR010C030.Location = New System.Drawing.Point(820, 35)
        Me.txt097MSR010C030.MaxLength = 3
        Me.txt097MSR010C030.Name = "txt097MSR010C030"
        Me.txt097MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt097MSR010C030.TabIndex = 54
        '
        'txt095MSR010C030
        '
        Me.txt095MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt095MSR010C030.Location = New System.Drawing.Point(706, 35)
        Me.txt095MSR010C030.MaxLength = 3
        Me.txt095MSR010C030.Name = "txt095MSR010C030"
        Me.txt095MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt095MSR010C030.TabIndex = 52
        '
        'lbl096MSR010C030
        '
        Me.lbl096MSR010C030.Location = New System.Drawing.Point(794, 39)
        Me.lbl096MSR010C030.Name = "lbl096MSR010C030"
        Me.lbl096MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl096MSR010C030.TabIndex = 53
        Me.lbl096MSR010C030.Text = "～"
        '
        'chk094MSR010C030
        '
        Me.chk094MSR010C030.LinkControls = New String() {"txt095MSR010C030", "txt097MSR010C030"}
        Me.chk094MSR010C030.Location = New System.Drawing.Point(566, 37)
        Me.chk094MSR010C030.Name = "chk094MSR010C030"
        Me.chk094MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk094MSR010C030.TabIndex = 51
        Me.chk094MSR010C030.Text = "外因分類"
        Me.chk094MSR010C030.UseVisualStyleBackColor = True
        '
        'txt093MSR010C030
        '
        Me.txt093MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt093MSR010C030.Location = New System.Drawing.Point(820, 8)
        Me.txt093MSR010C030.MaxLength = 6
        Me.txt093MSR010C030.Name = "txt093MSR010C030"
        Me.txt093MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt093MSR010C030.TabIndex = 50
        '
        'txt091MSR010C030
        '
        Me.txt091MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt091MSR010C030.Location = New System.Drawing.Point(706, 8)
        Me.txt091MSR010C030.MaxLength = 6
        Me.txt091MSR010C030.Name = "txt091MSR010C030"
        Me.txt091MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt091MSR010C030.TabIndex = 48
        '
        'lbl092MSR010C030
        '
        Me.lbl092MSR010C030.Location = New System.Drawing.Point(794, 12)
        Me.lbl092MSR010C030.Name = "lbl092MSR010C030"
        Me.lbl092MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl092MSR010C030.TabIndex = 49
        Me.lbl092MSR010C030.Text = "～"
        '
        'chk090MSR010C030
        '
        Me.chk090MSR010C030.LinkControls = New String() {"txt091MSR010C030", "txt093MSR010C030"}
        Me.chk090MSR010C030.Location = New System.Drawing.Point(566, 10)
        Me.chk090MSR010C030.Name = "chk090MSR010C030"
        Me.chk090MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk090MSR010C030.TabIndex = 47
        Me.chk090MSR010C030.Text = "複数分類"
        Me.chk090MSR010C030.UseVisualStyleBackColor = True
        '
        'txt089MSR010C030
        '
        Me.txt089MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt089MSR010C030.Location = New System.Drawing.Point(244, 332)
        Me.txt089MSR010C030.MaxLength = 5
        Me.txt089MSR010C030.Name = "txt089MSR010C030"
        Me.txt089MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt089MSR010C030.TabIndex = 46
        '
        'txt087MSR010C030
        '
        Me.txt087MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt087MSR010C030.Location = New System.Drawing.Point(160, 332)
        Me.txt087MSR010C030.MaxLength = 5
        Me.txt087MSR010C030.Name = "txt087MSR010C030"
        Me.txt087MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt087MSR010C030.TabIndex = 44
        '
        'lbl088MSR010C030
        '
        Me.lbl088MSR010C030.Location = New System.Drawing.Point(218, 336)
        Me.lbl088MSR010C030.Name = "lbl088MSR010C030"
        Me.lbl088MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl088MSR010C030.TabIndex = 45
        Me.lbl088MSR010C030.Text = "～"
        '
        'chk086MSR010C030
        '
        Me.chk086MSR010C030.LinkControls = New String() {"txt087MSR010C030", "txt089MSR010C030"}
        Me.chk086MSR010C030.Location = New System.Drawing.Point(20, 334)
        Me.chk086MSR010C030.Name = "chk086MSR010C030"
        Me.chk086MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk086MSR010C030.TabIndex = 43
        Me.chk086MSR010C030.Text = "ｃ分類"
        Me.chk086MSR010C030.UseVisualStyleBackColor = True
        '
        'txt085MSR010C030
        '
        Me.txt085MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt085MSR010C030.Location = New System.Drawing.Point(244, 305)
        Me.txt085MSR010C030.MaxLength = 5
        Me.txt085MSR010C030.Name = "txt085MSR010C030"
        Me.txt085MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt085MSR010C030.TabIndex = 42
        '
        'txt083MSR010C030
        '
        Me.txt083MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt083MSR010C030.Location = New System.Drawing.Point(160, 305)
        Me.txt083MSR010C030.MaxLength = 5
        Me.txt083MSR010C030.Name = "txt083MSR010C030"
        Me.txt083MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt083MSR010C030.TabIndex = 40
        '
        'lbl084MSR010C030
        '
        Me.lbl084MSR010C030.Location = New System.Drawing.Point(218, 309)
        Me.lbl084MSR010C030.Name = "lbl084MSR010C030"
        Me.lbl084MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl084MSR010C030.TabIndex = 41
        Me.lbl084MSR010C030.Text = "～"
        '
        'chk082MSR010C030
        '
        Me.chk082MSR010C030.LinkControls = New String() {"txt083MSR010C030", "txt085MSR010C030"}
        Me.chk082MSR010C030.Location = New System.Drawing.Point(20, 307)
        Me.chk082MSR010C030.Name = "chk082MSR010C030"
        Me.chk082MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk082MSR010C030.TabIndex = 39
        Me.chk082MSR010C030.Text = "ｂ分類"
        Me.chk082MSR010C030.UseVisualStyleBackColor = True
        '
        'txt081MSR010C030
        '
        Me.txt081MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt081MSR010C030.Location = New System.Drawing.Point(244, 278)
        Me.txt081MSR010C030.MaxLength = 5
        Me.txt081MSR010C030.Name = "txt081MSR010C030"
        Me.txt081MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt081MSR010C030.TabIndex = 38
        '
        'txt079MSR010C030
        '
        Me.txt079MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt079MSR010C030.Location = New System.Drawing.Point(160, 278)
        Me.txt079MSR010C030.MaxLength = 5
        Me.txt079MSR010C030.Name = "txt079MSR010C030"
        Me.txt079MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt079MSR010C030.TabIndex = 36
        '
        'lbl080MSR010C030
        '
        Me.lbl080MSR010C030.Location = New System.Drawing.Point(218, 282)
        Me.lbl080MSR010C030.Name = "lbl080MSR010C030"
        Me.lbl080MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl080MSR010C030.TabIndex = 37
        Me.lbl080MSR010C030.Text = "～"
        '
        'chk078MSR010C030
        '
        Me.chk078MSR010C030.LinkControls = New String() {"txt079MSR010C030", "txt081MSR010C030"}
        Me.chk078MSR010C030.Location = New System.Drawing.Point(20, 280)
        Me.chk078MSR010C030.Name = "chk078MSR010C030"
        Me.chk078MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk078MSR010C030.TabIndex = 35
        Me.chk078MSR010C030.Text = "ａ分類"
        Me.chk078MSR010C030.UseVisualStyleBackColor = True
        '
        'txt077MSR010C030
        '
        Me.txt077MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt077MSR010C030.Location = New System.Drawing.Point(244, 251)
        Me.txt077MSR010C030.MaxLength = 3
        Me.txt077MSR010C030.Name = "txt077MSR010C030"
        Me.txt077MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt077MSR010C030.TabIndex = 34
        '
        'txt075MSR010C030
        '
        Me.txt075MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt075MSR010C030.Location = New System.Drawing.Point(160, 251)
        Me.txt075MSR010C030.MaxLength = 3
        Me.txt075MSR010C030.Name = "txt075MSR010C030"
        Me.txt075MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt075MSR010C030.TabIndex = 32
        '
        'lbl076MSR010C030
        '
        Me.lbl076MSR010C030.Location = New System.Drawing.Point(218, 255)
        Me.lbl076MSR010C030.Name = "lbl076MSR010C030"
        Me.lbl076MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl076MSR010C030.TabIndex = 33
        Me.lbl076MSR010C030.Text = "～"
        '
        'chk074MSR010C030
        '
        Me.chk074MSR010C030.LinkControls = New String() {"txt075MSR010C030", "txt077MSR010C030"}
        Me.chk074MSR010C030.Location = New System.Drawing.Point(20, 253)
        Me.chk074MSR010C030.Name = "chk074MSR010C030"
        Me.chk074MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk074MSR010C030.TabIndex = 31
        Me.chk074MSR010C030.Text = "３００分類"
        Me.chk074MSR010C030.UseVisualStyleBackColor = True
        '
        'txt069MSR010C030
        '
        Me.txt069MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt069MSR010C030.Location = New System.Drawing.Point(244, 197)
        Me.txt069MSR010C030.MaxLength = 2
        Me.txt069MSR010C030.Name = "txt069MSR010C030"
        Me.txt069MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt069MSR010C030.TabIndex = 26
        '
        'txt067MSR010C030
        '
        Me.txt067MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt067MSR010C030.Location = New System.Drawing.Point(160, 197)
        Me.txt067MSR010C030.MaxLength = 2
        Me.txt067MSR010C030.Name = "txt067MSR010C030"
        Me.txt067MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt067MSR010C030.TabIndex = 24
        '
        'lbl068MSR010C030
        '
        Me.lbl068MSR010C030.Location = New System.Drawing.Point(218, 201)
        Me.lbl068MSR010C030.Name = "lbl068MSR010C030"
        Me.lbl068MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl068MSR010C030.TabIndex = 25
        Me.lbl068MSR010C030.Text = "～"
        '
        'chk066MSR010C030
        '
        Me.chk066MSR010C030.LinkControls = New String() {"txt067MSR010C030", "txt069MSR010C030"}
        Me.chk066MSR010C030.Location = New System.Drawing.Point(20, 199)
        Me.chk066MSR010C030.Name = "chk066MSR010C030"
        Me.chk066MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk066MSR010C030.TabIndex = 23
        Me.chk066MSR010C030.Text = "大分類"
        Me.chk066MSR010C030.UseVisualStyleBackColor = True
        '
        'txt073MSR010C030
        '
        Me.txt073MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt073MSR010C030.Location = New System.Drawing.Point(244, 224)
        Me.txt073MSR010C030.MaxLength = 3
        Me.txt073MSR010C030.Name = "txt073MSR010C030"
        Me.txt073MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt073MSR010C030.TabIndex = 30
        '
        'txt071MSR010C030
        '
        Me.txt071MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt071MSR010C030.Location = New System.Drawing.Point(160, 224)
        Me.txt071MSR010C030.MaxLength = 3
        Me.txt071MSR010C030.Name = "txt071MSR010C030"
        Me.txt071MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt071MSR010C030.TabIndex = 28
        '
        'lbl072MSR010C030
        '
        Me.lbl072MSR010C030.Location = New System.Drawing.Point(218, 228)
        Me.lbl072MSR010C030.Name = "lbl072MSR010C030"
        Me.lbl072MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl072MSR010C030.TabIndex = 29
        Me.lbl072MSR010C030.Text = "～"
        '
        'chk070MSR010C030
        '
        Me.chk070MSR010C030.LinkControls = New String() {"txt071MSR010C030", "txt073MSR010C030"}
        Me.chk070MSR010C030.Location = New System.Drawing.Point(20, 226)
        Me.chk070MSR010C030.Name = "chk070MSR010C030"
        Me.chk070MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk070MSR010C030.TabIndex = 27
        Me.chk070MSR010C030.Text = "中分類"
        Me.chk070MSR010C030.UseVisualStyleBackColor = True
        '
        'lbl064MSR010C030
        '
        Me.lbl064MSR010C030.Location = New System.Drawing.Point(234, 174)
        Me.lbl064MSR010C030.Name = "lbl064MSR010C030"
        Me.lbl064MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl064MSR010C030.TabIndex = 21
        Me.lbl064MSR010C030.Text = "～"
        '
        'chk062MSR010C030
        '
        Me.chk062MSR010C030.LinkControls = New String() {"msk063MSR010C030", "msk065MSR010C030"}
        Me.chk062MSR010C030.Location = New System.Drawing.Point(20, 172)
        Me.chk062MSR010C030.Name = "chk062MSR010C030"
        Me.chk062MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk062MSR010C030.TabIndex = 19
        Me.chk062MSR010C030.Text = "管理番号"
        Me.chk062MSR010C030.UseVisualStyleBackColor = True
        '
        'chk059MSR010C030
        '
        Me.chk059MSR010C030.Comment = "病名転帰コード"
        Me.chk059MSR010C030.LinkControls = New String() {"cmb060MSR010C030"}
        Me.chk059MSR010C030.Location = New System.Drawing.Point(20, 145)
        Me.chk059MSR010C030.Name = "chk059MSR010C030"
        Me.chk059MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk059MSR010C030.TabIndex = 16
        Me.chk059MSR010C030.Text = "病名転帰"
        Me.chk059MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb060MSR010C030
        '
        Me.cmb060MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb060MSR010C030.DisplayMember = "DISEASE_OUTCOME_CD"
        Me.cmb060MSR010C030.DisplayMemberEx = "DISEASE_OUTCOME_NM"
        Me.cmb060MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb060MSR010C030.DropDownWidth = 188
        Me.cmb060MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb060MSR010C030.LinkControl = "lbl061MSR010C030"
        Me.cmb060MSR010C030.Location = New System.Drawing.Point(160, 143)
        Me.cmb060MSR010C030.MaxLength = 2
        Me.cmb060MSR010C030.Name = "cmb060MSR010C030"
        Me.cmb060MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb060MSR010C030.TabIndex = 17
        Me.cmb060MSR010C030.ValueMember = "DISEASE_OUTCOME_CD"
        '
        'lbl061MSR010C030
        '
        Me.lbl061MSR010C030.AutoEllipsis = True
        Me.lbl061MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061MSR010C030.Location = New System.Drawing.Point(218, 144)
        Me.lbl061MSR010C030.Name = "lbl061MSR010C030"
        Me.lbl061MSR010C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl061MSR010C030.TabIndex = 18
        Me.lbl061MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lik058MSR010C030
        '
        Me.lik058MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik058MSR010C030.LinkNextFocusControl = "txt057MSR010C030"
        Me.lik058MSR010C030.Location = New System.Drawing.Point(160, 112)
        Me.lik058MSR010C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik058MSR010C030.Name = "lik058MSR010C030"
        Me.lik058MSR010C030.Size = New System.Drawing.Size(195, 22)
        Me.lik058MSR010C030.TabIndex = 15
        '
        'txt057MSR010C030
        '
        Me.txt057MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt057MSR010C030.Location = New System.Drawing.Point(160, 89)
        Me.txt057MSR010C030.MaxLength = 50
        Me.txt057MSR010C030.Name = "txt057MSR010C030"
        Me.txt057MSR010C030.Size = New System.Drawing.Size(230, 22)
        Me.txt057MSR010C030.TabIndex = 14
        '
        'chk056MSR010C030
        '
        Me.chk056MSR010C030.Comment = "病名"
        Me.chk056MSR010C030.LinkControls = New String() {"txt057MSR010C030", "lik058MSR010C030"}
        Me.chk056MSR010C030.Location = New System.Drawing.Point(20, 91)
        Me.chk056MSR010C030.Name = "chk056MSR010C030"
        Me.chk056MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk056MSR010C030.TabIndex = 13
        Me.chk056MSR010C030.Text = "病名"
        Me.chk056MSR010C030.UseVisualStyleBackColor = True
        '
        'txt055MSR010C030
        '
        Me.txt055MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt055MSR010C030.Location = New System.Drawing.Point(274, 62)
        Me.txt055MSR010C030.MaxLength = 9
        Me.txt055MSR010C030.Name = "txt055MSR010C030"
        Me.txt055MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt055MSR010C030.TabIndex = 12
        '
        'txt053MSR010C030
        '
        Me.txt053MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt053MSR010C030.Location = New System.Drawing.Point(160, 62)
        Me.txt053MSR010C030.MaxLength = 9
        Me.txt053MSR010C030.Name = "txt053MSR010C030"
        Me.txt053MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt053MSR010C030.TabIndex = 10
        '
        'lbl054MSR010C030
        '
        Me.lbl054MSR010C030.Location = New System.Drawing.Point(248, 66)
        Me.lbl054MSR010C030.Name = "lbl054MSR010C030"
        Me.lbl054MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl054MSR010C030.TabIndex = 11
        Me.lbl054MSR010C030.Text = "～"
        '
        'chk052MSR010C030
        '
        Me.chk052MSR010C030.LinkControls = New String() {"txt053MSR010C030", "txt055MSR010C030"}
        Me.chk052MSR010C030.Location = New System.Drawing.Point(20, 64)
        Me.chk052MSR010C030.Name = "chk052MSR010C030"
        Me.chk052MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk052MSR010C030.TabIndex = 9
        Me.chk052MSR010C030.Text = "ＩＣＤ９"
        Me.chk052MSR010C030.UseVisualStyleBackColor = True
        '
        'txt051MSR010C030
        '
        Me.txt051MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt051MSR010C030.Location = New System.Drawing.Point(244, 35)
        Me.txt051MSR010C030.MaxLength = 6
        Me.txt051MSR010C030.Name = "txt051MSR010C030"
        Me.txt051MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt051MSR010C030.TabIndex = 8
        '
        'txt049MSR010C030
        '
        Me.txt049MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt049MSR010C030.Location = New System.Drawing.Point(160, 35)
        Me.txt049MSR010C030.MaxLength = 6
        Me.txt049MSR010C030.Name = "txt049MSR010C030"
        Me.txt049MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt049MSR010C030.TabIndex = 6
        '
        'lbl050MSR010C030
        '
        Me.lbl050MSR010C030.Location = New System.Drawing.Point(218, 39)
        Me.lbl050MSR010C030.Name = "lbl050MSR010C030"
    End Sub

End Class
