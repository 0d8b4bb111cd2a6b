Partial Class MSR010C020
    Inherits MSR.MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.tpg081MSR010C020.Controls.Add(Me.lbl150MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl149MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num148MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl147MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num146MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk145MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.msk144MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl143MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.msk142MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk141MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.dte140MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.dte138MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl139MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk137MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl136MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num135MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl134MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num133MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl132MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl131MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num130MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl129MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num128MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk127MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.msk126MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl125MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.msk124MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk123MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.dte122MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.dte120MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl121MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk119MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk116MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb117MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl118MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk113MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb114MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl115MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb111MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk110MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb109MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk108MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk105MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb106MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl107MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk101MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb104MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb102MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl103MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.btn098MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl100MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb099MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk097MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk094MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb095MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl096MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk090MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb093MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb091MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl092MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.msk089MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.msk087MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl088MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk086MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num085MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl084MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num083MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk082MSR010C020)
        Me.tpg081MSR010C020.Location = New System.Drawing.Point(4, 25)
        Me.tpg081MSR010C020.Name = "tpg081MSR010C020"
        Me.tpg081MSR010C020.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg081MSR010C020.Size = New System.Drawing.Size(1132, 411)
        Me.tpg081MSR010C020.TabIndex = 1
        Me.tpg081MSR010C020.Text = "入退院１"
        '
        'lbl112MSR010C020
        '
        Me.lbl112MSR010C020.AutoEllipsis = True
        Me.lbl112MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl112MSR010C020.Location = New System.Drawing.Point(218, 225)
        Me.lbl112MSR010C020.Name = "lbl112MSR010C020"
        Me.lbl112MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl112MSR010C020.TabIndex = 31
        Me.lbl112MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num170MSR010C020
        '
        Me.num170MSR010C020.CommaFormat = True
        Me.num170MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num170MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num170MSR010C020.Location = New System.Drawing.Point(809, 251)
        Me.num170MSR010C020.Maximum = "99999"
        Me.num170MSR010C020.MaxLength = 6
        Me.num170MSR010C020.Minimum = "0"
        Me.num170MSR010C020.Name = "num170MSR010C020"
        Me.num170MSR010C020.Size = New System.Drawing.Size(75, 22)
        Me.num170MSR010C020.TabIndex = 89
        Me.num170MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl169MSR010C020
        '
        Me.lbl169MSR010C020.Location = New System.Drawing.Point(783, 255)
        Me.lbl169MSR010C020.Name = "lbl169MSR010C020"
        Me.lbl169MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl169MSR010C020.TabIndex = 88
        Me.lbl169MSR010C020.Text = "～"
        '
        'num168MSR010C020
        '
        Me.num168MSR010C020.CommaFormat = True
        Me.num168MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num168MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num168MSR010C020.Location = New System.Drawing.Point(706, 251)
        Me.num168MSR010C020.Maximum = "99999"
        Me.num168MSR010C020.MaxLength = 6
        Me.num168MSR010C020.Minimum = "0"
        Me.num168MSR010C020.Name = "num168MSR010C020"
        Me.num168MSR010C020.Size = New System.Drawing.Size(75, 22)
        Me.num168MSR010C020.TabIndex = 87
        Me.num168MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk167MSR010C020
        '
        Me.chk167MSR010C020.Comment = "在院日数"
        Me.chk167MSR010C020.LinkControls = New String() {"num168MSR010C020", "num170MSR010C020"}
        Me.chk167MSR010C020.Location = New System.Drawing.Point(566, 253)
        Me.chk167MSR010C020.Name = "chk167MSR010C020"
        Me.chk167MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk167MSR010C020.TabIndex = 86
        Me.chk167MSR010C020.Text = "在院日数"
        Me.chk167MSR010C020.UseVisualStyleBackColor = True
        '
        'chk163MSR010C020
        '
        Me.chk163MSR010C020.Comment = "退院転帰コード"
        Me.chk163MSR010C020.LinkControls = New String() {"cmb164MSR010C020", "cmb166MSR010C020"}
        Me.chk163MSR010C020.Location = New System.Drawing.Point(566, 226)
        Me.chk163MSR010C020.Name = "chk163MSR010C020"
        Me.chk163MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk163MSR010C020.TabIndex = 82
        Me.chk163MSR010C020.Text = "退院転帰"
        Me.chk163MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb166MSR010C020
        '
        Me.cmb166MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb166MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb166MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb166MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb166MSR010C020.DropDownWidth = 48
        Me.cmb166MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb166MSR010C020.Location = New System.Drawing.Point(938, 224)
        Me.cmb166MSR010C020.MaxLength = 3
        Me.cmb166MSR010C020.Name = "cmb166MSR010C020"
        Me.cmb166MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb166MSR010C020.TabIndex = 85
        Me.cmb166MSR010C020.ValueMember = "NOT_CD"
        '
        'cmb164MSR010C020
        '
        Me.cmb164MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb164MSR010C020.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb164MSR010C020.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb164MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb164MSR010C020.DropDownWidth = 188
        Me.cmb164MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb164MSR010C020.LinkControl = "lbl165MSR010C020"
        Me.cmb164MSR010C020.Location = New System.Drawing.Point(706, 224)
        Me.cmb164MSR010C020.MaxLength = 2
        Me.cmb164MSR010C020.Name = "cmb164MSR010C020"
        Me.cmb164MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb164MSR010C020.TabIndex = 83
        Me.cmb164MSR010C020.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl165MSR010C020
        '
        Me.lbl165MSR010C020.AutoEllipsis = True
        Me.lbl165MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl165MSR010C020.Location = New System.Drawing.Point(764, 225)
        Me.lbl165MSR010C020.Name = "lbl165MSR010C020"
        Me.lbl165MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl165MSR010C020.TabIndex = 84
        Me.lbl165MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk159MSR010C020
        '
        Me.chk159MSR010C020.Comment = "退院経路コード"
        Me.chk159MSR010C020.LinkControls = New String() {"cmb160MSR010C020", "cmb162MSR010C020"}
        Me.chk159MSR010C020.Location = New System.Drawing.Point(566, 199)
        Me.chk159MSR010C020.Name = "chk159MSR010C020"
        Me.chk159MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk159MSR010C020.TabIndex = 78
        Me.chk159MSR010C020.Text = "退院経路"
        Me.chk159MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb162MSR010C020
        '
        Me.cmb162MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb162MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb162MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb162MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb162MSR010C020.DropDownWidth = 48
        Me.cmb162MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb162MSR010C020.Location = New System.Drawing.Point(938, 197)
        Me.cmb162MSR010C020.MaxLength = 3
        Me.cmb162MSR010C020.Name = "cmb162MSR010C020"
        Me.cmb162MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb162MSR010C020.TabIndex = 81
        Me.cmb162MSR010C020.ValueMember = "NOT_CD"
        '
        'cmb160MSR010C020
        '
        Me.cmb160MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb160MSR010C020.DisplayMember = "OUT_HSP_CNL_CD"
        Me.cmb160MSR010C020.DisplayMemberEx = "OUT_HSP_CNL_NM"
        Me.cmb160MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb160MSR010C020.DropDownWidth = 188
        Me.cmb160MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb160MSR010C020.LinkControl = "lbl161MSR010C020"
        Me.cmb160MSR010C020.Location = New System.Drawing.Point(706, 197)
        Me.cmb160MSR010C020.MaxLength = 2
        Me.cmb160MSR010C020.Name = "cmb160MSR010C020"
        Me.cmb160MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb160MSR010C020.TabIndex = 79
        Me.cmb160MSR010C020.ValueMember = "OUT_HSP_CNL_CD"
        '
        'lbl161MSR010C020
        '
        Me.lbl161MSR010C020.AutoEllipsis = True
        Me.lbl161MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl161MSR010C020.Location = New System.Drawing.Point(764, 198)
        Me.lbl161MSR010C020.Name = "lbl161MSR010C020"
        Me.lbl161MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl161MSR010C020.TabIndex = 80
        Me.lbl161MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num158MSR010C020
        '
        Me.num158MSR010C020.CommaFormat = True
        Me.num158MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num158MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num158MSR010C020.Location = New System.Drawing.Point(789, 170)
        Me.num158MSR010C020.Maximum = "999"
        Me.num158MSR010C020.MaxLength = 3
        Me.num158MSR010C020.Minimum = "0"
        Me.num158MSR010C020.Name = "num158MSR010C020"
        Me.num158MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num158MSR010C020.TabIndex = 77
        Me.num158MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl157MSR010C020
        '
        Me.lbl157MSR010C020.Location = New System.Drawing.Point(763, 174)
        Me.lbl157MSR010C020.Name = "lbl157MSR010C020"
        Me.lbl157MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl157MSR010C020.TabIndex = 76
        Me.lbl157MSR010C020.Text = "～"
        '
        'num156MSR010C020
        '
        Me.num156MSR010C020.CommaFormat = True
        Me.num156MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num156MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num156MSR010C020.Location = New System.Drawing.Point(706, 170)
        Me.num156MSR010C020.Maximum = "999"
        Me.num156MSR010C020.MaxLength = 3
        Me.num156MSR010C020.Minimum = "0"
        Me.num156MSR010C020.Name = "num156MSR010C020"
        Me.num156MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num156MSR010C020.TabIndex = 75
        Me.num156MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk155MSR010C020
        '
        Me.chk155MSR010C020.Comment = "退院時日齢"
        Me.chk155MSR010C020.LinkControls = New String() {"num156MSR010C020", "num158MSR010C020"}
        Me.chk155MSR010C020.Location = New System.Drawing.Point(566, 172)
        Me.chk155MSR010C020.Name = "chk155MSR010C020"
        Me.chk155MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk155MSR010C020.TabIndex = 74
        Me.chk155MSR010C020.Text = "退院時日齢"
        Me.chk155MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl154MSR010C020
        '
        Me.lbl154MSR010C020.Location = New System.Drawing.Point(1037, 149)
        Me.lbl154MSR010C020.Name = "lbl154MSR010C020"
        Me.lbl154MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl154MSR010C020.TabIndex = 73
        Me.lbl154MSR010C020.Text = "月"
        '
        'num153MSR010C020
        '
        Me.num153MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num153MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num153MSR010C020.Location = New System.Drawing.Point(980, 143)
        Me.num153MSR010C020.Maximum = "99"
        Me.num153MSR010C020.MaxLength = 2
        Me.num153MSR010C020.Minimum = "0"
        Me.num153MSR010C020.Name = "num153MSR010C020"
        Me.num153MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num153MSR010C020.TabIndex = 72
        Me.num153MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl152MSR010C020
        '
        Me.lbl152MSR010C020.Location = New System.Drawing.Point(954, 147)
        Me.lbl152MSR010C020.Name = "lbl152MSR010C020"
        Me.lbl152MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl152MSR010C020.TabIndex = 71
        Me.lbl152MSR010C020.Text = "歳"
        '
        'num151MSR010C020
        '
        Me.num151MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num151MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num151MSR010C020.Location = New System.Drawing.Point(897, 143)
        Me.num151MSR010C020.Maximum = "999"
        Me.num151MSR010C020.MaxLength = 3
        Me.num151MSR010C020.Minimum = "0"
        Me.num151MSR010C020.Name = "num151MSR010C020"
        Me.num151MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num151MSR010C020.TabIndex = 70
        Me.num151MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl150MSR010C020
        '
        Me.lbl150MSR010C020.Location = New System.Drawing.Point(871, 147)
        Me.lbl150MSR010C020.Name = "lbl150MSR010C020"
        Me.lbl150MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl150MSR010C020.TabIndex = 69
        Me.lbl150MSR010C020.Text = "～"
        '
        'lbl149MSR010C020
        '
        Me.lbl149MSR010C020.Location = New System.Drawing.Point(846, 147)
        Me.lbl149MSR010C020.Name = "lbl149MSR010C020"
        Me.lbl149MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl149MSR010C020.TabIndex = 68
        Me.lbl149MSR010C020.Text = "月"
        '
        'num148MSR010C020
        '
        Me.num148MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num148MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num148MSR010C020.Location = New System.Drawing.Point(789, 143)
        Me.num148MSR010C020.Maximum = "99"
        Me.num148MSR010C020.MaxLength = 2
        Me.num148MSR010C020.Minimum = "0"
        Me.num148MSR010C020.Name = "num148MSR010C020"
        Me.num148MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num148MSR010C020.TabIndex = 67
        Me.num148MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl147MSR010C020
        '
        Me.lbl147MSR010C020.Location = New System.Drawing.Point(763, 147)
        Me.lbl147MSR010C020.Name = "lbl147MSR010C020"
        Me.lbl147MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl147MSR010C020.TabIndex = 66
        Me.lbl147MSR010C020.Text = "歳"
        '
        'num146MSR010C020
        '
        Me.num146MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num146MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num146MSR010C020.Location = New System.Drawing.Point(706, 143)
        Me.num146MSR010C020.Maximum = "999"
        Me.num146MSR010C020.MaxLength = 3
        Me.num146MSR010C020.Minimum = "0"
        Me.num146MSR010C020.Name = "num146MSR010C020"
        Me.num146MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num146MSR010C020.TabIndex = 65
        Me.num146MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk145MSR010C020
        '
        Me.chk145MSR010C020.Comment = "退院時年齢"
        Me.chk145MSR010C020.LinkControls = New String() {"num146MSR010C020", "num148MSR010C020", "num151MSR010C020", "num153MSR010C020"}
        Me.chk145MSR010C020.Location = New System.Drawing.Point(566, 145)
        Me.chk145MSR010C020.Name = "chk145MSR010C020"
        Me.chk145MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk145MSR010C020.TabIndex = 64
        Me.chk145MSR010C020.Text = "退院時年齢"
        Me.chk145MSR010C020.UseVisualStyleBackColor = True
        '
        'msk144MSR010C020
        '
        Me.msk144MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk144MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk144MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk144MSR010C020.Location = New System.Drawing.Point(777, 116)
        Me.msk144MSR010C020.Mask = "99:99"
        Me.msk144MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.TIME
        Me.msk144MSR010C020.Name = "msk144MSR010C020"
        Me.msk144MSR010C020.ResetOnSpace = False
        Me.msk144MSR010C020.Size = New System.Drawing.Size(48, 22)
        Me.msk144MSR010C020.TabIndex = 63
        Me.msk144MSR010C020.ValidatingType = GetType(Date)
        '
        'lbl143MSR010C020
        '
        Me.lbl143MSR010C020.Location = New System.Drawing.Point(754, 120)
        Me.lbl143MSR010C020.Name = "lbl143MSR010C020"
        Me.lbl143MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl143MSR010C020.TabIndex = 62
        Me.lbl143MSR010C020.Text = "～"
        '
        'msk142MSR010C020
        '
        Me.msk142MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk142MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk142MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk142MSR010C020.Location = New System.Drawing.Point(706, 116)
        Me.msk142MSR010C020.Mask = "99:99"
        Me.msk142MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.TIME
        Me.msk142MSR010C020.Name = "msk142MSR010C020"
        Me.msk142MSR010C020.ResetOnSpace = False
        Me.msk142MSR010C020.Size = New System.Drawing.Size(48, 22)
        Me.msk142MSR010C020.TabIndex = 61
        Me.msk142MSR010C020.ValidatingType = GetType(Date)
        '
        'chk141MSR010C020
        '
        Me.chk141MSR010C020.LinkControls = New String() {"msk142MSR010C020", "msk144MSR010C020"}
        Me.chk141MSR010C020.Location = New System.Drawing.Point(566, 118)
        Me.chk141MSR010C020.Name = "chk141MSR010C020"
        Me.chk141MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk141MSR010C020.TabIndex = 60
        Me.chk141MSR010C020.Text = "退院時刻"
        Me.chk141MSR010C020.UseVisualStyleBackColor = True
        '
        'dte140MSR010C020
        '
        Me.dte140MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte140MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte140MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte140MSR010C020.Location = New System.Drawing.Point(844, 89)
        Me.dte140MSR010C020.Name = "dte140MSR010C020"
        Me.dte140MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte140MSR010C020.TabIndex = 59
        '
        'dte138MSR010C020
        '
        Me.dte138MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte138MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte138MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte138MSR010C020.Location = New System.Drawing.Point(706, 89)
        Me.dte138MSR010C020.Name = "dte138MSR010C020"
        Me.dte138MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte138MSR010C020.TabIndex = 57
        Me.dte138MSR010C020.ToDateLinkControl = "dte140MSR010C020"
        '
        'lbl139MSR010C020
        '
        Me.lbl139MSR010C020.Location = New System.Drawing.Point(818, 94)
        Me.lbl139MSR010C020.Name = "lbl139MSR010C020"
        Me.lbl139MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl139MSR010C020.TabIndex = 58
        Me.lbl139MSR010C020.Text = "～"
        '
        'chk137MSR010C020
        '
        Me.chk137MSR010C020.Comment = "退院日"
        Me.chk137MSR010C020.LinkControls = New String() {"dte138MSR010C020", "dte140MSR010C020"}
        Me.chk137MSR010C020.Location = New System.Drawing.Point(566, 91)
        Me.chk137MSR010C020.Name = "chk137MSR010C020"
        Me.chk137MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk137MSR010C020.TabIndex = 56
        Me.chk137MSR010C020.Text = "退院日"
        Me.chk137MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl136MSR010C020
        '
        Me.lbl136MSR010C020.Location = New System.Drawing.Point(1037, 66)
        Me.lbl136MSR010C020.Name = "lbl136MSR010C020"
        Me.lbl136MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl136MSR010C020.TabIndex = 55
        Me.lbl136MSR010C020.Text = "月"
        '
        'num135MSR010C020
        '
        Me.num135MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num135MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num135MSR010C020.Location = New System.Drawing.Point(980, 62)
        Me.num135MSR010C020.Maximum = "99"
        Me.num135MSR010C020.MaxLength = 2
        Me.num135MSR010C020.Minimum = "0"
        Me.num135MSR010C020.Name = "num135MSR010C020"
        Me.num135MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num135MSR010C020.TabIndex = 54
        Me.num135MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl134MSR010C020
        '
        Me.lbl134MSR010C020.Location = New System.Drawing.Point(954, 66)
        Me.lbl134MSR010C020.Name = "lbl134MSR010C020"
        Me.lbl134MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl134MSR010C020.TabIndex = 53
        Me.lbl134MSR010C020.Text = "歳"
        '
        'num133MSR010C020
        '
        Me.num133MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num133MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num133MSR010C020.Location = New System.Drawing.Point(897, 62)
        Me.num133MSR010C020.Maximum = "999"
        Me.num133MSR010C020.MaxLength = 3
        Me.num133MSR010C020.Minimum = "0"
        Me.num133MSR010C020.Name = "num133MSR010C020"
        Me.num133MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num133MSR010C020.TabIndex = 52
        Me.num133MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl132MSR010C020
        '
        Me.lbl132MSR010C020.Location = New System.Drawing.Point(871, 66)
        Me.lbl132MSR010C020.Name = "lbl132MSR010C020"
        Me.lbl132MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl132MSR010C020.TabIndex = 51
        Me.lbl132MSR010C020.Text = "～"
        '
        'lbl131MSR010C020
        '
        Me.lbl131MSR010C020.Location = New System.Drawing.Point(846, 66)
        Me.lbl131MSR010C020.Name = "lbl131MSR010C020"
        Me.lbl131MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl131MSR010C020.TabIndex = 50
        Me.lbl131MSR010C020.Text = "月"
        '
        'num130MSR010C020
        '
        Me.num130MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num130MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num130MSR010C020.Location = New System.Drawing.Point(789, 62)
        Me.num130MSR010C020.Maximum = "99"
        Me.num130MSR010C020.MaxLength = 2
        Me.num130MSR010C020.Minimum = "0"
        Me.num130MSR010C020.Name = "num130MSR010C020"
        Me.num130MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num130MSR010C020.TabIndex = 49
        Me.num130MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl129MSR010C020
        '
        Me.lbl129MSR010C020.Location = New System.Drawing.Point(763, 66)
        Me.lbl129MSR010C020.Name = "lbl129MSR010C020"
        Me.lbl129MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl129MSR010C020.TabIndex = 48
        Me.lbl129MSR010C020.Text = "歳"
        '
        'num128MSR010C020
        '
        Me.num128MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num128MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num128MSR010C020.Location = New System.Drawing.Point(706, 62)
        Me.num128MSR010C020.Maximum = "999"
        Me.num128MSR010C020.MaxLength = 3
        Me.num128MSR010C020.Minimum = "0"
        Me.num128MSR010C020.Name = "num128MSR010C020"
        Me.num128MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num128MSR010C020.TabIndex = 47
        Me.num128MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk127MSR010C020
        '
        Me.chk127MSR010C020.Comment = "入院時年齢"
        Me.chk127MSR010C020.LinkControls = New String() {"num128MSR010C020", "num130MSR010C020", "num133MSR010C020", "num135MSR010C020"}
        Me.chk127MSR010C020.Location = New System.Drawing.Point(566, 64)
        Me.chk127MSR010C020.Name = "chk127MSR010C020"
        Me.chk127MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk127MSR010C020.TabIndex = 46
        Me.chk127MSR010C020.Text = "入院時年齢"
        Me.chk127MSR010C020.UseVisualStyleBackColor = True
        '
        'msk126MSR010C020
        '
        Me.msk126MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk126MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk126MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk126MSR010C020.Location = New System.Drawing.Point(777, 35)
        Me.msk126MSR010C020.Mask = "99:99"
        Me.msk126MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.TIME
        Me.msk126MSR010C020.Name = "msk126MSR010C020"
        Me.msk126MSR010C020.ResetOnSpace = False
        Me.msk126MSR010C020.Size = New System.Drawing.Size(48, 22)
        Me.msk126MSR010C020.TabIndex = 45
        Me.msk126MSR010C020.ValidatingType = GetType(Date)
        '
        'lbl125MSR010C020
        '
        Me.lbl125MSR010C020.Location = New System.Drawing.Point(754, 39)
        Me.lbl125MSR010C020.Name = "lbl125MSR010C020"
        Me.lbl125MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl125MSR010C020.TabIndex = 44
        Me.lbl125MSR010C020.Text = "～"
        '
        'msk124MSR010C020
        '
        Me.msk124MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk124MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk124MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk124MSR010C020.Location = New System.Drawing.Point(706, 35)
        Me.msk124MSR010C020.Mask = "99:99"
        Me.msk124MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.TIME
        Me.msk124MSR010C020.Name = "msk124MSR010C020"
        Me.msk124MSR010C020.ResetOnSpace = False
        Me.msk124MSR010C020.Size = New System.Drawing.Size(48, 22)
        Me.msk124MSR010C020.TabIndex = 43
        Me.msk124MSR010C020.ValidatingType = GetType(Date)
        '
        'chk123MSR010C020
        '
        Me.chk123MSR010C020.LinkControls = New String() {"msk124MSR010C020", "msk126MSR010C020"}
        Me.chk123MSR010C020.Location = New System.Drawing.Point(566, 37)
        Me.chk123MSR010C020.Name = "chk123MSR010C020"
        Me.chk123MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk123MSR010C020.TabIndex = 42
        Me.chk123MSR010C020.Text = "入院時刻"
        Me.chk123MSR010C020.UseVisualStyleBackColor = True
        '
        'dte122MSR010C020
        '
        Me.dte122MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte122MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte122MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte122MSR010C020.Location = New System.Drawing.Point(844, 8)
        Me.dte122MSR010C020.Name = "dte122MSR010C020"
        Me.dte122MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte122MSR010C020.TabIndex = 41
        '
        'dte120MSR010C020
        '
        Me.dte120MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte120MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte120MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte120MSR010C020.Location = New System.Drawing.Point(706, 8)
        Me.dte120MSR010C020.Name = "dte120MSR010C020"
        Me.dte120MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte120MSR010C020.TabIndex = 39
        Me.dte120MSR010C020.ToDateLinkControl = "dte122MSR010C020"
        '
        'lbl121MSR010C020
        '
        Me.lbl121MSR010C020.Location = New System.Drawing.Point(818, 13)
        Me.lbl121MSR010C020.Name = "lbl121MSR010C020"
        Me.lbl121MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl121MSR010C020.TabIndex = 40
        Me.lbl121MSR010C020.Text = "～"
        '
        'chk119MSR010C020
        '
        Me.chk119MSR010C020.Comment = "入院日"
        Me.chk119MSR010C020.LinkControls = New String() {"dte120MSR010C020", "dte122MSR010C020"}
        Me.chk119MSR010C020.Location = New System.Drawing.Point(566, 10)
        Me.chk119MSR010C020.Name = "chk119MSR010C020"
        Me.chk119MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk119MSR010C020.TabIndex = 38
        Me.chk119MSR010C020.Text = "入院日"
        Me.chk119MSR010C020.UseVisualStyleBackColor = True
        '
        'chk116MSR010C020
        '
        Me.chk116MSR010C020.Comment = "入院形態コード"
        Me.chk116MSR010C020.LinkControls = New String() {"cmb117MSR010C020"}
        Me.chk116MSR010C020.Location = New System.Drawing.Point(20, 280)
        Me.chk116MSR010C020.Name = "chk116MSR010C020"
        Me.chk116MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk116MSR010C020.TabIndex = 35
        Me.chk116MSR010C020.Text = "入院形態"
        Me.chk116MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb117MSR010C020
        '
        Me.cmb117MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb117MSR010C020.DisplayMember = "HSP_FORM_CD"
        Me.cmb117MSR010C020.DisplayMemberEx = "HSP_FORM_NM"
        Me.cmb117MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb117MSR010C020.DropDownWidth = 188
        Me.cmb117MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb117MSR010C020.LinkControl = "lbl118MSR010C020"
        Me.cmb117MSR010C020.Location = New System.Drawing.Point(160, 278)
        Me.cmb117MSR010C020.MaxLength = 2
        Me.cmb117MSR010C020.Name = "cmb117MSR010C020"
        Me.cmb117MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb117MSR010C020.TabIndex = 36
        Me.cmb117MSR010C020.ValueMember = "HSP_FORM_CD"
        '
        'lbl118MSR010C020
        '
        Me.lbl118MSR010C020.AutoEllipsis = True
        Me.lbl118MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl118MSR010C020.Location = New System.Drawing.Point(218, 279)
        Me.lbl118MSR010C020.Name = "lbl118MSR010C020"
        Me.lbl118MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl118MSR010C020.TabIndex = 37
        Me.lbl118MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk113MSR010C020
        '
        Me.chk113MSR010C020.Comment = "入院目的コード"
        Me.chk113MSR010C020.LinkControls = New String() {"cmb114MSR010C020"}
        Me.chk113MSR010C020.Location = New System.Drawing.Point(20, 253)
        Me.chk113MSR010C020.Name = "chk113MSR010C020"
        Me.chk113MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk113MSR010C020.TabIndex = 32
        Me.chk113MSR010C020.Text = "入院目的"
        Me.chk113MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb114MSR010C020
        '
        Me.cmb114MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb114MSR010C020.DisplayMember = "HSP_AIM_CD"
        Me.cmb114MSR010C020.DisplayMemberEx = "HSP_AIM_NM"
        Me.cmb114MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb114MSR010C020.DropDownWidth = 188
        Me.cmb114MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb114MSR010C020.LinkControl = "lbl115MSR010C020"
        Me.cmb114MSR010C020.Location = New System.Drawing.Point(160, 251)
        Me.cmb114MSR010C020.MaxLength = 2
        Me.cmb114MSR010C020.Name = "cmb114MSR010C020"
        Me.cmb114MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb114MSR010C020.TabIndex = 33
        Me.cmb114MSR010C020.ValueMember = "HSP_AIM_CD"
        '
        'lbl115MSR010C020
        '
        Me.lbl115MSR010C020.AutoEllipsis = True
        Me.lbl115MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl115MSR010C020.Location = New System.Drawing.Point(218, 252)
        Me.lbl115MSR010C020.Name = "lbl115MSR010C020"
        Me.lbl115MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl115MSR010C020.TabIndex = 34
        Me.lbl115MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb111MSR010C020
        '
        Me.cmb111MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb111MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb111MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb111MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb111MSR010C020.DropDownWidth = 57
        Me.cmb111MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb111MSR010C020.LinkControl = "lbl112MSR010C020"
        Me.cmb111MSR010C020.Location = New System.Drawing.Point(160, 224)
        Me.cmb111MSR010C020.MaxLength = 1
        Me.cmb111MSR010C020.Name = "cmb111MSR010C020"
        Me.cmb111MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb111MSR010C020.TabIndex = 30
        Me.cmb111MSR010C020.ValueMember = "CHK_CD"
        '
        'chk110MSR010C020
        '
        Me.chk110MSR010C020.Comment = "救急車搬送"
        Me.chk110MSR010C020.LinkControls = New String() {"cmb111MSR010C020"}
        Me.chk110MSR010C020.Location = New System.Drawing.Point(20, 226)
        Me.chk110MSR010C020.Name = "chk110MSR010C020"
        Me.chk110MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk110MSR010C020.TabIndex = 29
        Me.chk110MSR010C020.Text = "救急車搬送"
        Me.chk110MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb109MSR010C020
        '
        Me.cmb109MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb109MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb109MSR010C020.DisplayMemberEx = "CHK_NM"
    End Sub

End Class
