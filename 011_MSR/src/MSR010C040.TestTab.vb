Partial Public Class MSR010C040
    Inherits MSR000C030

    '''<summary>
    ''' メソッド名　：コンポーネント初期化（Part2)
    ''' </summary>
    ''' <remarks>デザイナから呼ばれる(触らない)</remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'txt025MSR010C040
        '
        Me.txt025MSR010C040.Name = "txt025MSR010C040"
        Me.txt025MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt025MSR010C040.TabIndex = 24
        '
        'lbl026MSR010C040
        '
        Me.lbl026MSR010C040.Location = New System.Drawing.Point(218, 201)
        Me.lbl026MSR010C040.Name = "lbl026MSR010C040"
        Me.lbl026MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl026MSR010C040.TabIndex = 25
        Me.lbl026MSR010C040.Text = "～"
        '
        'chk024MSR010C040
        '
        Me.chk024MSR010C040.LinkControls = New String() {"txt025MSR010C040", "txt027MSR010C040"}
        Me.chk024MSR010C040.Location = New System.Drawing.Point(20, 199)
        Me.chk024MSR010C040.Name = "chk024MSR010C040"
        Me.chk024MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk024MSR010C040.TabIndex = 23
        Me.chk024MSR010C040.Text = "大分類"
        Me.chk024MSR010C040.UseVisualStyleBackColor = True
        '
        'txt031MSR010C040
        '
        Me.txt031MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt031MSR010C040.Location = New System.Drawing.Point(244, 224)
        Me.txt031MSR010C040.MaxLength = 2
        Me.txt031MSR010C040.Name = "txt031MSR010C040"
        Me.txt031MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt031MSR010C040.TabIndex = 30
        '
        'txt029MSR010C040
        '
        Me.txt029MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt029MSR010C040.Location = New System.Drawing.Point(160, 224)
        Me.txt029MSR010C040.MaxLength = 2
        Me.txt029MSR010C040.Name = "txt029MSR010C040"
        Me.txt029MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt029MSR010C040.TabIndex = 28
        '
        'lbl030MSR010C040
        '
        Me.lbl030MSR010C040.Location = New System.Drawing.Point(218, 228)
        Me.lbl030MSR010C040.Name = "lbl030MSR010C040"
        Me.lbl030MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl030MSR010C040.TabIndex = 29
        Me.lbl030MSR010C040.Text = "～"
        '
        'chk028MSR010C040
        '
        Me.chk028MSR010C040.LinkControls = New String() {"txt029MSR010C040", "txt031MSR010C040"}
        Me.chk028MSR010C040.Location = New System.Drawing.Point(20, 226)
        Me.chk028MSR010C040.Name = "chk028MSR010C040"
        Me.chk028MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk028MSR010C040.TabIndex = 27
        Me.chk028MSR010C040.Text = "中分類"
        Me.chk028MSR010C040.UseVisualStyleBackColor = True
        '
        'lbl022MSR010C040
        '
        Me.lbl022MSR010C040.Location = New System.Drawing.Point(234, 174)
        Me.lbl022MSR010C040.Name = "lbl022MSR010C040"
        Me.lbl022MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl022MSR010C040.TabIndex = 21
        Me.lbl022MSR010C040.Text = "～"
        '
        'chk020MSR010C040
        '
        Me.chk020MSR010C040.LinkControls = New String() {"msk021MSR010C040", "msk023MSR010C040"}
        Me.chk020MSR010C040.Location = New System.Drawing.Point(20, 172)
        Me.chk020MSR010C040.Name = "chk020MSR010C040"
        Me.chk020MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk020MSR010C040.TabIndex = 19
        Me.chk020MSR010C040.Text = "管理番号"
        Me.chk020MSR010C040.UseVisualStyleBackColor = True
        '
        'chk017MSR010C040
        '
        Me.chk017MSR010C040.Comment = "管理記号"
        Me.chk017MSR010C040.LinkControls = New String() {"cmb018MSR010C040"}
        Me.chk017MSR010C040.Location = New System.Drawing.Point(20, 145)
        Me.chk017MSR010C040.Name = "chk017MSR010C040"
        Me.chk017MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk017MSR010C040.TabIndex = 16
        Me.chk017MSR010C040.Text = "管理記号"
        Me.chk017MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb018MSR010C040
        '
        Me.cmb018MSR010C040.ColWidths = New String() {"3", "16"}
        Me.cmb018MSR010C040.DisplayMember = "CD"
        Me.cmb018MSR010C040.DisplayMemberEx = "NM"
        Me.cmb018MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb018MSR010C040.DropDownWidth = 165
        Me.cmb018MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb018MSR010C040.FormattingEnabled = True
        Me.cmb018MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb018MSR010C040.LinkControl = "lbl019MSR010C040"
        Me.cmb018MSR010C040.Location = New System.Drawing.Point(160, 143)
        Me.cmb018MSR010C040.MaxLength = 3
        Me.cmb018MSR010C040.Name = "cmb018MSR010C040"
        Me.cmb018MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb018MSR010C040.TabIndex = 17
        Me.cmb018MSR010C040.ValueMember = "CD"
        '
        'lbl019MSR010C040
        '
        Me.lbl019MSR010C040.AutoEllipsis = True
        Me.lbl019MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019MSR010C040.Location = New System.Drawing.Point(218, 144)
        Me.lbl019MSR010C040.Name = "lbl019MSR010C040"
        Me.lbl019MSR010C040.Size = New System.Drawing.Size(135, 20)
        Me.lbl019MSR010C040.TabIndex = 18
        Me.lbl019MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lik016MSR010C040
        '
        Me.lik016MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik016MSR010C040.LinkNextFocusControl = "txt015MSR010C040"
        Me.lik016MSR010C040.Location = New System.Drawing.Point(160, 112)
        Me.lik016MSR010C040.Margin = New System.Windows.Forms.Padding(4)
        Me.lik016MSR010C040.Name = "lik016MSR010C040"
        Me.lik016MSR010C040.Size = New System.Drawing.Size(195, 22)
        Me.lik016MSR010C040.TabIndex = 15
        '
        'txt015MSR010C040
        '
        Me.txt015MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt015MSR010C040.Location = New System.Drawing.Point(160, 89)
        Me.txt015MSR010C040.MaxLength = 80
        Me.txt015MSR010C040.Name = "txt015MSR010C040"
        Me.txt015MSR010C040.Size = New System.Drawing.Size(230, 22)
        Me.txt015MSR010C040.TabIndex = 14
        '
        'chk014MSR010C040
        '
        Me.chk014MSR010C040.Comment = "治療処置名"
        Me.chk014MSR010C040.LinkControls = New String() {"txt015MSR010C040", "lik016MSR010C040"}
        Me.chk014MSR010C040.Location = New System.Drawing.Point(20, 91)
        Me.chk014MSR010C040.Name = "chk014MSR010C040"
        Me.chk014MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk014MSR010C040.TabIndex = 13
        Me.chk014MSR010C040.Text = "治療処置名"
        Me.chk014MSR010C040.UseVisualStyleBackColor = True
        '
        'chk010MSR010C040
        '
        Me.chk010MSR010C040.LinkControls = New String() {"txt011MSR010C040", "txt013MSR010C040"}
        Me.chk010MSR010C040.Location = New System.Drawing.Point(20, 64)
        Me.chk010MSR010C040.Name = "chk010MSR010C040"
        Me.chk010MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk010MSR010C040.TabIndex = 9
        Me.chk010MSR010C040.Text = "点数表コード"
        Me.chk010MSR010C040.UseVisualStyleBackColor = True
        '
        'txt009MSR010C040
        '
        Me.txt009MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt009MSR010C040.Location = New System.Drawing.Point(244, 35)
        Me.txt009MSR010C040.MaxLength = 5
        Me.txt009MSR010C040.Name = "txt009MSR010C040"
        Me.txt009MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt009MSR010C040.TabIndex = 8
        '
        'txt007MSR010C040
        '
        Me.txt007MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt007MSR010C040.Location = New System.Drawing.Point(160, 35)
        Me.txt007MSR010C040.MaxLength = 5
        Me.txt007MSR010C040.Name = "txt007MSR010C040"
        Me.txt007MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt007MSR010C040.TabIndex = 6
        '
        'lbl008MSR010C040
        '
        Me.lbl008MSR010C040.Location = New System.Drawing.Point(218, 39)
        Me.lbl008MSR010C040.Name = "lbl008MSR010C040"
        Me.lbl008MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl008MSR010C040.TabIndex = 7
        Me.lbl008MSR010C040.Text = "～"
        '
        'chk006MSR010C040
        '
        Me.chk006MSR010C040.LinkControls = New String() {"txt007MSR010C040", "txt009MSR010C040"}
        Me.chk006MSR010C040.Location = New System.Drawing.Point(20, 37)
        Me.chk006MSR010C040.Name = "chk006MSR010C040"
        Me.chk006MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk006MSR010C040.TabIndex = 5
        Me.chk006MSR010C040.Text = "ＩＣＤ９ＣＭ"
        Me.chk006MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb005MSR010C040
        '
        Me.cmb005MSR010C040.ColWidths = New String() {"0", "4"}
        Me.cmb005MSR010C040.DisplayMember = "NOT_NM"
        Me.cmb005MSR010C040.DisplayMemberEx = "NOT_NM"
        Me.cmb005MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MSR010C040.DropDownWidth = 40
        Me.cmb005MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb005MSR010C040.FormattingEnabled = True
        Me.cmb005MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb005MSR010C040.Location = New System.Drawing.Point(392, 8)
        Me.cmb005MSR010C040.MaxLength = 3
        Me.cmb005MSR010C040.Name = "cmb005MSR010C040"
        Me.cmb005MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb005MSR010C040.TabIndex = 4
        Me.cmb005MSR010C040.ValueMember = "NOT_CD"
        '
        'chk002MSR010C040
        '
        Me.chk002MSR010C040.Comment = "治療処置区分コード"
        Me.chk002MSR010C040.LinkControls = New String() {"cmb003MSR010C040", "cmb005MSR010C040"}
        Me.chk002MSR010C040.Location = New System.Drawing.Point(20, 10)
        Me.chk002MSR010C040.Name = "chk002MSR010C040"
        Me.chk002MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk002MSR010C040.TabIndex = 1
        Me.chk002MSR010C040.Text = "治療処置区分"
        Me.chk002MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb003MSR010C040
        '
        Me.cmb003MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb003MSR010C040.DisplayMember = "CARE_DIV_CD"
        Me.cmb003MSR010C040.DisplayMemberEx = "CARE_DIV_NM"
        Me.cmb003MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MSR010C040.DropDownWidth = 188
        Me.cmb003MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MSR010C040.FormattingEnabled = True
        Me.cmb003MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MSR010C040.LinkControl = "lbl004MSR010C040"
        Me.cmb003MSR010C040.Location = New System.Drawing.Point(160, 8)
        Me.cmb003MSR010C040.MaxLength = 2
        Me.cmb003MSR010C040.Name = "cmb003MSR010C040"
        Me.cmb003MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb003MSR010C040.TabIndex = 2
        Me.cmb003MSR010C040.ValueMember = "CARE_DIV_CD"
        '
        'lbl004MSR010C040
        '
        Me.lbl004MSR010C040.AutoEllipsis = True
        Me.lbl004MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MSR010C040.Location = New System.Drawing.Point(218, 9)
        Me.lbl004MSR010C040.Name = "lbl004MSR010C040"
        Me.lbl004MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl004MSR010C040.TabIndex = 3
        Me.lbl004MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg063MSR010C040
        '
        Me.tpg063MSR010C040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg063MSR010C040.Controls.Add(Me.msk085MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.msk083MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt075MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt073MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl074MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.dte124MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.dte122MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl123MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk121MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.dte120MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.dte118MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl119MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk117MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.dte116MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.dte114MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl115MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk113MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.num112MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.num110MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl111MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk109MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.cmb108MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lik107MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt106MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk105MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.cmb103MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl104MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk102MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.dte101MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.dte099MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl100MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk098MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt097MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt095MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl096MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk094MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt089MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt087MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl088MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk086MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt093MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt091MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl092MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk090MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl084MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk082MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk079MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.cmb080MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl081MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lik078MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt077MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk076MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk072MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt071MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.txt069MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl070MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk068MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.cmb067MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.chk064MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.cmb065MSR010C040)
        Me.tpg063MSR010C040.Controls.Add(Me.lbl066MSR010C040)
        Me.tpg063MSR010C040.Location = New System.Drawing.Point(4, 25)
        Me.tpg063MSR010C040.Name = "tpg063MSR010C040"
        Me.tpg063MSR010C040.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg063MSR010C040.Size = New System.Drawing.Size(1132, 411)
        Me.tpg063MSR010C040.TabIndex = 4
        Me.tpg063MSR010C040.Text = "検査"
        '
        'msk085MSR010C040
        '
        Me.msk085MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk085MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk085MSR010C040.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk085MSR010C040.Location = New System.Drawing.Point(259, 170)
        Me.msk085MSR010C040.Mask = "00000000"
        Me.msk085MSR010C040.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.MEDIS_NO
        Me.msk085MSR010C040.Name = "msk085MSR010C040"
        Me.msk085MSR010C040.ResetOnSpace = False
        Me.msk085MSR010C040.Size = New System.Drawing.Size(72, 22)
        Me.msk085MSR010C040.TabIndex = 22
        Me.msk085MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk083MSR010C040
        '
        Me.msk083MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk083MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk083MSR010C040.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk083MSR010C040.Location = New System.Drawing.Point(160, 170)
        Me.msk083MSR010C040.Mask = "00000000"
        Me.msk083MSR010C040.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.MEDIS_NO
        Me.msk083MSR010C040.Name = "msk083MSR010C040"
        Me.msk083MSR010C040.ResetOnSpace = False
        Me.msk083MSR010C040.Size = New System.Drawing.Size(72, 22)
        Me.msk083MSR010C040.TabIndex = 20
        Me.msk083MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt075MSR010C040
        '
        Me.txt075MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt075MSR010C040.Location = New System.Drawing.Point(308, 62)
        Me.txt075MSR010C040.MaxLength = 13
        Me.txt075MSR010C040.Name = "txt075MSR010C040"
        Me.txt075MSR010C040.Size = New System.Drawing.Size(120, 22)
        Me.txt075MSR010C040.TabIndex = 12
        Me.txt075MSR010C040.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        '
        'txt073MSR010C040
        '
        Me.txt073MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt073MSR010C040.Location = New System.Drawing.Point(160, 62)
        Me.txt073MSR010C040.MaxLength = 13
        Me.txt073MSR010C040.Name = "txt073MSR010C040"
        Me.txt073MSR010C040.Size = New System.Drawing.Size(120, 22)
        Me.txt073MSR010C040.TabIndex = 10
        Me.txt073MSR010C040.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        '
        'lbl074MSR010C040
        '
        Me.lbl074MSR010C040.Location = New System.Drawing.Point(282, 65)
        Me.lbl074MSR010C040.Name = "lbl074MSR010C040"
        Me.lbl074MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl074MSR010C040.TabIndex = 11
        Me.lbl074MSR010C040.Text = "～"
        '
        'dte124MSR010C040
        '
        Me.dte124MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte124MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte124MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte124MSR010C040.Location = New System.Drawing.Point(844, 332)
        Me.dte124MSR010C040.Name = "dte124MSR010C040"
        Me.dte124MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte124MSR010C040.TabIndex = 61
        '
        'dte122MSR010C040
        '
        Me.dte122MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte122MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte122MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte122MSR010C040.Location = New System.Drawing.Point(706, 332)
        Me.dte122MSR010C040.Name = "dte122MSR010C040"
        Me.dte122MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte122MSR010C040.TabIndex = 59
        Me.dte122MSR010C040.ToDateLinkControl = "dte124MSR010C040"
        '
        'lbl123MSR010C040
        '
        Me.lbl123MSR010C040.Location = New System.Drawing.Point(818, 337)
        Me.lbl123MSR010C040.Name = "lbl123MSR010C040"
        Me.lbl123MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl123MSR010C040.TabIndex = 60
        Me.lbl123MSR010C040.Text = "～"
        '
        'chk121MSR010C040
        '
        Me.chk121MSR010C040.Comment = "新規登録日"
        Me.chk121MSR010C040.LinkControls = New String() {"dte122MSR010C040", "dte124MSR010C040"}
        Me.chk121MSR010C040.Location = New System.Drawing.Point(566, 334)
        Me.chk121MSR010C040.Name = "chk121MSR010C040"
        Me.chk121MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk121MSR010C040.TabIndex = 58
        Me.chk121MSR010C040.Text = "新規登録日"
        Me.chk121MSR010C040.UseVisualStyleBackColor = True
        '
        'dte120MSR010C040
        '
        Me.dte120MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte120MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte120MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte120MSR010C040.Location = New System.Drawing.Point(844, 305)
        Me.dte120MSR010C040.Name = "dte120MSR010C040"
        Me.dte120MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte120MSR010C040.TabIndex = 57
        '
        'dte118MSR010C040
        '
        Me.dte118MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte118MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte118MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte118MSR010C040.Location = New System.Drawing.Point(706, 305)
        Me.dte118MSR010C040.Name = "dte118MSR010C040"
        Me.dte118MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte118MSR010C040.TabIndex = 55
        Me.dte118MSR010C040.ToDateLinkControl = "dte120MSR010C040"
        '
        'lbl119MSR010C040
        '
        Me.lbl119MSR010C040.Location = New System.Drawing.Point(818, 310)
        Me.lbl119MSR010C040.Name = "lbl119MSR010C040"
        Me.lbl119MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl119MSR010C040.TabIndex = 56
        Me.lbl119MSR010C040.Text = "～"
        '
        'chk117MSR010C040
        '
        Me.chk117MSR010C040.Comment = "データ取込日"
        Me.chk117MSR010C040.LinkControls = New String() {"dte118MSR010C040", "dte120MSR010C040"}
        Me.chk117MSR010C040.Location = New System.Drawing.Point(566, 307)
        Me.chk117MSR010C040.Name = "chk117MSR010C040"
        Me.chk117MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk117MSR010C040.TabIndex = 54
        Me.chk117MSR010C040.Text = "データ取込日"
        Me.chk117MSR010C040.UseVisualStyleBackColor = True
        '
        'dte116MSR010C040
        '
        Me.dte116MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte116MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte116MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte116MSR010C040.Location = New System.Drawing.Point(844, 278)
        Me.dte116MSR010C040.Name = "dte116MSR010C040"
        Me.dte116MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte116MSR010C040.TabIndex = 53
        '
        'dte114MSR010C040
        '
        Me.dte114MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte114MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte114MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte114MSR010C040.Location = New System.Drawing.Point(706, 278)
        Me.dte114MSR010C040.Name = "dte114MSR010C040"
        Me.dte114MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte114MSR010C040.TabIndex = 51
        Me.dte114MSR010C040.ToDateLinkControl = "dte116MSR010C040"
        '
        'lbl115MSR010C040
        '
        Me.lbl115MSR010C040.Location = New System.Drawing.Point(818, 283)
        Me.lbl115MSR010C040.Name = "lbl115MSR010C040"
        Me.lbl115MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl115MSR010C040.TabIndex = 52
        Me.lbl115MSR010C040.Text = "～"
        '
        'chk113MSR010C040
        '
        Me.chk113MSR010C040.Comment = "最終更新日"
        Me.chk113MSR010C040.LinkControls = New String() {"dte114MSR010C040", "dte116MSR010C040"}
        Me.chk113MSR010C040.Location = New System.Drawing.Point(566, 280)
        Me.chk113MSR010C040.Name = "chk113MSR010C040"
        Me.chk113MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk113MSR010C040.TabIndex = 50
        Me.chk113MSR010C040.Text = "最終更新日"
        Me.chk113MSR010C040.UseVisualStyleBackColor = True
        '
        'num112MSR010C040
        '
        Me.num112MSR010C040.DecimalPlaces = -1
        Me.num112MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num112MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num112MSR010C040.Location = New System.Drawing.Point(897, 116)
        Me.num112MSR010C040.Maximum = "999999999999999"
        Me.num112MSR010C040.MaxLength = 17
        Me.num112MSR010C040.Minimum = "-999999999999999"
        Me.num112MSR010C040.MinusFormat = True
        Me.num112MSR010C040.Name = "num112MSR010C040"
        Me.num112MSR010C040.Size = New System.Drawing.Size(165, 22)
        Me.num112MSR010C040.TabIndex = 49
        Me.num112MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num110MSR010C040
        '
        Me.num110MSR010C040.DecimalPlaces = -1
        Me.num110MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num110MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num110MSR010C040.Location = New System.Drawing.Point(706, 116)
        Me.num110MSR010C040.Maximum = "999999999999999"
        Me.num110MSR010C040.MaxLength = 17
        Me.num110MSR010C040.Minimum = "-999999999999999"
        Me.num110MSR010C040.MinusFormat = True
        Me.num110MSR010C040.Name = "num110MSR010C040"
        Me.num110MSR010C040.Size = New System.Drawing.Size(165, 22)
        Me.num110MSR010C040.TabIndex = 47
        Me.num110MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl111MSR010C040
        '
        Me.lbl111MSR010C040.Location = New System.Drawing.Point(873, 120)
        Me.lbl111MSR010C040.Name = "lbl111MSR010C040"
        Me.lbl111MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl111MSR010C040.TabIndex = 48
        Me.lbl111MSR010C040.Text = "～"
        '
        'chk109MSR010C040
        '
        Me.chk109MSR010C040.LinkControls = New String() {"num110MSR010C040", "num112MSR010C040"}
        Me.chk109MSR010C040.Location = New System.Drawing.Point(566, 118)
        Me.chk109MSR010C040.Name = "chk109MSR010C040"
        Me.chk109MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk109MSR010C040.TabIndex = 46
        Me.chk109MSR010C040.Text = "備考２"
        Me.chk109MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb108MSR010C040
        '
        Me.cmb108MSR010C040.ColWidths = New String() {"0", "4"}
        Me.cmb108MSR010C040.DisplayMember = "NOT_NM"
        Me.cmb108MSR010C040.DisplayMemberEx = "NOT_NM"
        Me.cmb108MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb108MSR010C040.DropDownWidth = 40
        Me.cmb108MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb108MSR010C040.FormattingEnabled = True
        Me.cmb108MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb108MSR010C040.Location = New System.Drawing.Point(939, 61)
        Me.cmb108MSR010C040.MaxLength = 3
        Me.cmb108MSR010C040.Name = "cmb108MSR010C040"
        Me.cmb108MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb108MSR010C040.TabIndex = 45
        Me.cmb108MSR010C040.ValueMember = "NOT_CD"
        '
        'lik107MSR010C040
        '
        Me.lik107MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik107MSR010C040.LinkNextFocusControl = "txt106MSR010C040"
        Me.lik107MSR010C040.Location = New System.Drawing.Point(706, 85)
        Me.lik107MSR010C040.Margin = New System.Windows.Forms.Padding(4)
        Me.lik107MSR010C040.Name = "lik107MSR010C040"
        Me.lik107MSR010C040.Size = New System.Drawing.Size(195, 22)
        Me.lik107MSR010C040.TabIndex = 44
        '
        'txt106MSR010C040
        '
        Me.txt106MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt106MSR010C040.Location = New System.Drawing.Point(706, 62)
        Me.txt106MSR010C040.MaxLength = 10
        Me.txt106MSR010C040.Name = "txt106MSR010C040"
        Me.txt106MSR010C040.Size = New System.Drawing.Size(230, 22)
        Me.txt106MSR010C040.TabIndex = 43
        '
        'chk105MSR010C040
        '
        Me.chk105MSR010C040.Comment = "備考１"
        Me.chk105MSR010C040.LinkControls = New String() {"txt106MSR010C040", "lik107MSR010C040", "cmb108MSR010C040"}
        Me.chk105MSR010C040.Location = New System.Drawing.Point(566, 64)
        Me.chk105MSR010C040.Name = "chk105MSR010C040"
        Me.chk105MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk105MSR010C040.TabIndex = 42
        Me.chk105MSR010C040.Text = "備考１"
        Me.chk105MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb103MSR010C040
        '
        Me.cmb103MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb103MSR010C040.DisplayMember = "TEST_ASST_DIV_CD"
        Me.cmb103MSR010C040.DisplayMemberEx = "TEST_ASST_DIV_NM"
        Me.cmb103MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb103MSR010C040.DropDownWidth = 188
        Me.cmb103MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb103MSR010C040.FormattingEnabled = True
        Me.cmb103MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb103MSR010C040.LinkControl = "lbl104MSR010C040"
        Me.cmb103MSR010C040.Location = New System.Drawing.Point(706, 35)
        Me.cmb103MSR010C040.MaxLength = 2
        Me.cmb103MSR010C040.Name = "cmb103MSR010C040"
        Me.cmb103MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb103MSR010C040.TabIndex = 40
        Me.cmb103MSR010C040.ValueMember = "TEST_ASST_DIV_CD"
        '
        'lbl104MSR010C040
        '
        Me.lbl104MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl104MSR010C040.Location = New System.Drawing.Point(764, 36)
        Me.lbl104MSR010C040.Name = "lbl104MSR010C040"
        Me.lbl104MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl104MSR010C040.TabIndex = 41
        Me.lbl104MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk102MSR010C040
        '
        Me.chk102MSR010C040.Comment = "治療処置補助区分コード"
        Me.chk102MSR010C040.LinkControls = New String() {"cmb103MSR010C040"}
        Me.chk102MSR010C040.Location = New System.Drawing.Point(566, 37)
        Me.chk102MSR010C040.Name = "chk102MSR010C040"
        Me.chk102MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk102MSR010C040.TabIndex = 39
        Me.chk102MSR010C040.Text = "補助区分"
        Me.chk102MSR010C040.UseVisualStyleBackColor = True
        '
        'dte101MSR010C040
        '
        Me.dte101MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte101MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte101MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte101MSR010C040.Location = New System.Drawing.Point(844, 8)
        Me.dte101MSR010C040.Name = "dte101MSR010C040"
        Me.dte101MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte101MSR010C040.TabIndex = 38
        '
        'dte099MSR010C040
        '
        Me.dte099MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte099MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte099MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte099MSR010C040.Location = New System.Drawing.Point(706, 8)
        Me.dte099MSR010C040.Name = "dte099MSR010C040"
        Me.dte099MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte099MSR010C040.TabIndex = 36
        Me.dte099MSR010C040.ToDateLinkControl = "dte101MSR010C040"
        '
        'lbl100MSR010C040
        '
        Me.lbl100MSR010C040.Location = New System.Drawing.Point(818, 13)
        Me.lbl100MSR010C040.Name = "lbl100MSR010C040"
        Me.lbl100MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl100MSR010C040.TabIndex = 37
        Me.lbl100MSR010C040.Text = "～"
        '
        'chk098MSR010C040
        '
        Me.chk098MSR010C040.Comment = "実施日"
        Me.chk098MSR010C040.LinkControls = New String() {"dte099MSR010C040", "dte101MSR010C040"}
        Me.chk098MSR010C040.Location = New System.Drawing.Point(566, 10)
        Me.chk098MSR010C040.Name = "chk098MSR010C040"
        Me.chk098MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk098MSR010C040.TabIndex = 35
        Me.chk098MSR010C040.Text = "実施日"
        Me.chk098MSR010C040.UseVisualStyleBackColor = True
        '
        'txt097MSR010C040
        '
        Me.txt097MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt097MSR010C040.Location = New System.Drawing.Point(274, 251)
        Me.txt097MSR010C040.MaxLength = 10
        Me.txt097MSR010C040.Name = "txt097MSR010C040"
        Me.txt097MSR010C040.Size = New System.Drawing.Size(86, 22)
        Me.txt097MSR010C040.TabIndex = 34
        '
        'txt095MSR010C040
        '
        Me.txt095MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt095MSR010C040.Location = New System.Drawing.Point(160, 251)
        Me.txt095MSR010C040.MaxLength = 10
        Me.txt095MSR010C040.Name = "txt095MSR010C040"
        Me.txt095MSR010C040.Size = New System.Drawing.Size(86, 22)
        Me.txt095MSR010C040.TabIndex = 32
        '
        'lbl096MSR010C040
        '
        Me.lbl096MSR010C040.Location = New System.Drawing.Point(248, 255)
        Me.lbl096MSR010C040.Name = "lbl096MSR010C040"
        Me.lbl096MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl096MSR010C040.TabIndex = 33
        Me.lbl096MSR010C040.Text = "～"
        '
        'chk094MSR010C040
        '
        Me.chk094MSR010C040.LinkControls = New String() {"txt095MSR010C040", "txt097MSR010C040"}
        Me.chk094MSR010C040.Location = New System.Drawing.Point(20, 253)
        Me.chk094MSR010C040.Name = "chk094MSR010C040"
        Me.chk094MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk094MSR010C040.TabIndex = 31
        Me.chk094MSR010C040.Text = "院内検査コード"
        Me.chk094MSR010C040.UseVisualStyleBackColor = True
        '
        'txt089MSR010C040
        '
        Me.txt089MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt089MSR010C040.Location = New System.Drawing.Point(244, 197)
        Me.txt089MSR010C040.MaxLength = 2
        Me.txt089MSR010C040.Name = "txt089MSR010C040"
        Me.txt089MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt089MSR010C040.TabIndex = 26
        '
        'txt087MSR010C040
        '
        Me.txt087MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt087MSR010C040.Location = New System.Drawing.Point(160, 197)
        Me.txt087MSR010C040.MaxLength = 2
        Me.txt087MSR010C040.Name = "txt087MSR010C040"
        Me.txt087MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt087MSR010C040.TabIndex = 24
        '
        'lbl088MSR010C040
        '
        Me.lbl088MSR010C040.Location = New System.Drawing.Point(218, 201)
        Me.lbl088MSR010C040.Name = "lbl088MSR010C040"
        Me.lbl088MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl088MSR010C040.TabIndex = 25
        Me.lbl088MSR010C040.Text = "～"
        '
        'chk086MSR010C040
        '
        Me.chk086MSR010C040.LinkControls = New String() {"txt087MSR010C040", "txt089MSR010C040"}
        Me.chk086MSR010C040.Location = New System.Drawing.Point(20, 199)
        Me.chk086MSR010C040.Name = "chk086MSR010C040"
        Me.chk086MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk086MSR010C040.TabIndex = 23
        Me.chk086MSR010C040.Text = "大分類"
        Me.chk086MSR010C040.UseVisualStyleBackColor = True
        '
        'txt093MSR010C040
        '
        Me.txt093MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt093MSR010C040.Location = New System.Drawing.Point(244, 224)
        Me.txt093MSR010C040.MaxLength = 2
        Me.txt093MSR010C040.Name = "txt093MSR010C040"
        Me.txt093MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt093MSR010C040.TabIndex = 30
        '
        'txt091MSR010C040
        '
        Me.txt091MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt091MSR010C040.Location = New System.Drawing.Point(160, 224)
        Me.txt091MSR010C040.MaxLength = 2
        Me.txt091MSR010C040.Name = "txt091MSR010C040"
        Me.txt091MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt091MSR010C040.TabIndex = 28
        '
        'lbl092MSR010C040
        '
        Me.lbl092MSR010C040.Location = New System.Drawing.Point(218, 228)
        Me.lbl092MSR010C040.Name = "lbl092MSR010C040"

    End Sub

End Class
