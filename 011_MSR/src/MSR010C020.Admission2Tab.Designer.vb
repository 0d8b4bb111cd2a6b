Partial Class MSR010C020
    Inherits MSR.MSR000C020

    'NOTE: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'フォーム デザイナーを使用して変更してください。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'lik207MSR010C020
        '
        Me.lik207MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik207MSR010C020.LinkNextFocusControl = "txt206MSR010C020"
        Me.lik207MSR010C020.Location = New System.Drawing.Point(160, 328)
        Me.lik207MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik207MSR010C020.Name = "lik207MSR010C020"
        Me.lik207MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik207MSR010C020.TabIndex = 36
        '
        'txt206MSR010C020
        '
        Me.txt206MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt206MSR010C020.Location = New System.Drawing.Point(160, 305)
        Me.txt206MSR010C020.MaxLength = 20
        Me.txt206MSR010C020.Name = "txt206MSR010C020"
        Me.txt206MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt206MSR010C020.TabIndex = 35
        Me.txt206MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk205MSR010C020
        '
        Me.chk205MSR010C020.Comment = "備考"
        Me.chk205MSR010C020.LinkControls = New String() {"txt206MSR010C020", "lik207MSR010C020", "cmb208MSR010C020"}
        Me.chk205MSR010C020.Location = New System.Drawing.Point(20, 307)
        Me.chk205MSR010C020.Name = "chk205MSR010C020"
        Me.chk205MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk205MSR010C020.TabIndex = 34
        Me.chk205MSR010C020.Text = "備考"
        Me.chk205MSR010C020.UseVisualStyleBackColor = True
        '
        'txt204MSR010C020
        '
        Me.txt204MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt204MSR010C020.Location = New System.Drawing.Point(160, 278)
        Me.txt204MSR010C020.MaxLength = 20
        Me.txt204MSR010C020.Name = "txt204MSR010C020"
        Me.txt204MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt204MSR010C020.TabIndex = 33
        Me.txt204MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk203MSR010C020
        '
        Me.chk203MSR010C020.Comment = "ＤＰＣ"
        Me.chk203MSR010C020.LinkControls = New String() {"txt204MSR010C020"}
        Me.chk203MSR010C020.Location = New System.Drawing.Point(20, 280)
        Me.chk203MSR010C020.Name = "chk203MSR010C020"
        Me.chk203MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk203MSR010C020.TabIndex = 32
        Me.chk203MSR010C020.Text = "ＤＰＣ"
        Me.chk203MSR010C020.UseVisualStyleBackColor = True
        '
        'num202MSR010C020
        '
        Me.num202MSR010C020.CommaFormat = True
        Me.num202MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num202MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num202MSR010C020.Location = New System.Drawing.Point(319, 251)
        Me.num202MSR010C020.Maximum = "99999999999"
        Me.num202MSR010C020.MaxLength = 14
        Me.num202MSR010C020.Minimum = "0"
        Me.num202MSR010C020.Name = "num202MSR010C020"
        Me.num202MSR010C020.Size = New System.Drawing.Size(135, 22)
        Me.num202MSR010C020.TabIndex = 31
        Me.num202MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl201MSR010C020
        '
        Me.lbl201MSR010C020.Location = New System.Drawing.Point(295, 254)
        Me.lbl201MSR010C020.Name = "lbl201MSR010C020"
        Me.lbl201MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl201MSR010C020.TabIndex = 30
        Me.lbl201MSR010C020.Text = "～"
        '
        'num200MSR010C020
        '
        Me.num200MSR010C020.CommaFormat = True
        Me.num200MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num200MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num200MSR010C020.Location = New System.Drawing.Point(160, 251)
        Me.num200MSR010C020.Maximum = "99999999999"
        Me.num200MSR010C020.MaxLength = 14
        Me.num200MSR010C020.Minimum = "0"
        Me.num200MSR010C020.Name = "num200MSR010C020"
        Me.num200MSR010C020.Size = New System.Drawing.Size(135, 22)
        Me.num200MSR010C020.TabIndex = 29
        Me.num200MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk199MSR010C020
        '
        Me.chk199MSR010C020.LinkControls = New String() {"num200MSR010C020", "num202MSR010C020"}
        Me.chk199MSR010C020.Location = New System.Drawing.Point(20, 253)
        Me.chk199MSR010C020.Name = "chk199MSR010C020"
        Me.chk199MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk199MSR010C020.TabIndex = 28
        Me.chk199MSR010C020.Text = "医療費"
        Me.chk199MSR010C020.UseVisualStyleBackColor = True
        '
        'chk196MSR010C020
        '
        Me.chk196MSR010C020.Comment = "院内感染症有無コード"
        Me.chk196MSR010C020.LinkControls = New String() {"cmb197MSR010C020"}
        Me.chk196MSR010C020.Location = New System.Drawing.Point(20, 226)
        Me.chk196MSR010C020.Name = "chk196MSR010C020"
        Me.chk196MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk196MSR010C020.TabIndex = 25
        Me.chk196MSR010C020.Text = "院内感染症"
        Me.chk196MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb197MSR010C020
        '
        Me.cmb197MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb197MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb197MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb197MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb197MSR010C020.DropDownWidth = 57
        Me.cmb197MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb197MSR010C020.LinkControl = "lbl198MSR010C020"
        Me.cmb197MSR010C020.Location = New System.Drawing.Point(160, 224)
        Me.cmb197MSR010C020.MaxLength = 1
        Me.cmb197MSR010C020.Name = "cmb197MSR010C020"
        Me.cmb197MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb197MSR010C020.TabIndex = 26
        Me.cmb197MSR010C020.ValueMember = "CHK_CD"
        '
        'lbl198MSR010C020
        '
        Me.lbl198MSR010C020.AutoEllipsis = True
        Me.lbl198MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl198MSR010C020.Location = New System.Drawing.Point(218, 225)
        Me.lbl198MSR010C020.Name = "lbl198MSR010C020"
        Me.lbl198MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl198MSR010C020.TabIndex = 27
        Me.lbl198MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk193MSR010C020
        '
        Me.chk193MSR010C020.Comment = "治験実施有無コード"
        Me.chk193MSR010C020.LinkControls = New String() {"cmb194MSR010C020"}
        Me.chk193MSR010C020.Location = New System.Drawing.Point(20, 199)
        Me.chk193MSR010C020.Name = "chk193MSR010C020"
        Me.chk193MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk193MSR010C020.TabIndex = 22
        Me.chk193MSR010C020.Text = "治験実施"
        Me.chk193MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb194MSR010C020
        '
        Me.cmb194MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb194MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb194MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb194MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb194MSR010C020.DropDownWidth = 57
        Me.cmb194MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb194MSR010C020.LinkControl = "lbl195MSR010C020"
        Me.cmb194MSR010C020.Location = New System.Drawing.Point(160, 197)
        Me.cmb194MSR010C020.MaxLength = 1
        Me.cmb194MSR010C020.Name = "cmb194MSR010C020"
        Me.cmb194MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb194MSR010C020.TabIndex = 23
        Me.cmb194MSR010C020.ValueMember = "CHK_CD"
        '
        'lbl195MSR010C020
        '
        Me.lbl195MSR010C020.AutoEllipsis = True
        Me.lbl195MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl195MSR010C020.Location = New System.Drawing.Point(218, 198)
        Me.lbl195MSR010C020.Name = "lbl195MSR010C020"
        Me.lbl195MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl195MSR010C020.TabIndex = 24
        Me.lbl195MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk190MSR010C020
        '
        Me.chk190MSR010C020.Comment = "兼科有無コード"
        Me.chk190MSR010C020.LinkControls = New String() {"cmb191MSR010C020"}
        Me.chk190MSR010C020.Location = New System.Drawing.Point(20, 172)
        Me.chk190MSR010C020.Name = "chk190MSR010C020"
        Me.chk190MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk190MSR010C020.TabIndex = 19
        Me.chk190MSR010C020.Text = "兼科有無"
        Me.chk190MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb191MSR010C020
        '
        Me.cmb191MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb191MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb191MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb191MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb191MSR010C020.DropDownWidth = 57
        Me.cmb191MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb191MSR010C020.LinkControl = "lbl192MSR010C020"
        Me.cmb191MSR010C020.Location = New System.Drawing.Point(160, 170)
        Me.cmb191MSR010C020.MaxLength = 1
        Me.cmb191MSR010C020.Name = "cmb191MSR010C020"
        Me.cmb191MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb191MSR010C020.TabIndex = 20
        Me.cmb191MSR010C020.ValueMember = "CHK_CD"
        '
        'lbl192MSR010C020
        '
        Me.lbl192MSR010C020.AutoEllipsis = True
        Me.lbl192MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl192MSR010C020.Location = New System.Drawing.Point(218, 171)
        Me.lbl192MSR010C020.Name = "lbl192MSR010C020"
        Me.lbl192MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl192MSR010C020.TabIndex = 21
        Me.lbl192MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk187MSR010C020
        '
        Me.chk187MSR010C020.Comment = "転科有無コード"
        Me.chk187MSR010C020.LinkControls = New String() {"cmb188MSR010C020"}
        Me.chk187MSR010C020.Location = New System.Drawing.Point(20, 145)
        Me.chk187MSR010C020.Name = "chk187MSR010C020"
        Me.chk187MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk187MSR010C020.TabIndex = 16
        Me.chk187MSR010C020.Text = "転科有無"
        Me.chk187MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb188MSR010C020
        '
        Me.cmb188MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb188MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb188MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb188MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb188MSR010C020.DropDownWidth = 57
        Me.cmb188MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb188MSR010C020.LinkControl = "lbl189MSR010C020"
        Me.cmb188MSR010C020.Location = New System.Drawing.Point(160, 143)
        Me.cmb188MSR010C020.MaxLength = 1
        Me.cmb188MSR010C020.Name = "cmb188MSR010C020"
        Me.cmb188MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb188MSR010C020.TabIndex = 17
        Me.cmb188MSR010C020.ValueMember = "CHK_CD"
        '
        'lbl189MSR010C020
        '
        Me.lbl189MSR010C020.AutoEllipsis = True
        Me.lbl189MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl189MSR010C020.Location = New System.Drawing.Point(218, 144)
        Me.lbl189MSR010C020.Name = "lbl189MSR010C020"
        Me.lbl189MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl189MSR010C020.TabIndex = 18
        Me.lbl189MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte186MSR010C020
        '
        Me.dte186MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte186MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte186MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte186MSR010C020.Location = New System.Drawing.Point(298, 116)
        Me.dte186MSR010C020.Name = "dte186MSR010C020"
        Me.dte186MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte186MSR010C020.TabIndex = 15
        '
        'dte184MSR010C020
        '
        Me.dte184MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte184MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte184MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte184MSR010C020.Location = New System.Drawing.Point(160, 116)
        Me.dte184MSR010C020.Name = "dte184MSR010C020"
        Me.dte184MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte184MSR010C020.TabIndex = 13
        Me.dte184MSR010C020.ToDateLinkControl = "dte186MSR010C020"
        '
        'lbl185MSR010C020
        '
        Me.lbl185MSR010C020.Location = New System.Drawing.Point(272, 121)
        Me.lbl185MSR010C020.Name = "lbl185MSR010C020"
        Me.lbl185MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl185MSR010C020.TabIndex = 14
        Me.lbl185MSR010C020.Text = "～"
        '
        'chk183MSR010C020
        '
        Me.chk183MSR010C020.Comment = "同一疾病前回退院日"
        Me.chk183MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk183MSR010C020.LinkControls = New String() {"dte184MSR010C020", "dte186MSR010C020"}
        Me.chk183MSR010C020.Location = New System.Drawing.Point(20, 113)
        Me.chk183MSR010C020.Name = "chk183MSR010C020"
        Me.chk183MSR010C020.Size = New System.Drawing.Size(134, 28)
        Me.chk183MSR010C020.TabIndex = 12
        Me.chk183MSR010C020.Text = "同一疾病" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "前回退院日"
        Me.chk183MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb182MSR010C020
        '
        Me.cmb182MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb182MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb182MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb182MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb182MSR010C020.DropDownWidth = 55
        Me.cmb182MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb182MSR010C020.Location = New System.Drawing.Point(160, 89)
        Me.cmb182MSR010C020.MaxLength = 3
        Me.cmb182MSR010C020.Name = "cmb182MSR010C020"
        Me.cmb182MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb182MSR010C020.TabIndex = 11
        Me.cmb182MSR010C020.ValueMember = "CHK_CD"
        '
        'chk181MSR010C020
        '
        Me.chk181MSR010C020.Comment = "疾病再入院"
        Me.chk181MSR010C020.LinkControls = New String() {"cmb182MSR010C020"}
        Me.chk181MSR010C020.Location = New System.Drawing.Point(20, 91)
        Me.chk181MSR010C020.Name = "chk181MSR010C020"
        Me.chk181MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk181MSR010C020.TabIndex = 10
        Me.chk181MSR010C020.Text = "疾病再入院"
        Me.chk181MSR010C020.UseVisualStyleBackColor = True
        '
        'dte180MSR010C020
        '
        Me.dte180MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte180MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte180MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte180MSR010C020.Location = New System.Drawing.Point(298, 62)
        Me.dte180MSR010C020.Name = "dte180MSR010C020"
        Me.dte180MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte180MSR010C020.TabIndex = 9
        '
        'dte178MSR010C020
        '
        Me.dte178MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte178MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte178MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte178MSR010C020.Location = New System.Drawing.Point(160, 62)
        Me.dte178MSR010C020.Name = "dte178MSR010C020"
        Me.dte178MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte178MSR010C020.TabIndex = 7
        Me.dte178MSR010C020.ToDateLinkControl = "dte180MSR010C020"
        '
        'lbl179MSR010C020
        '
        Me.lbl179MSR010C020.Location = New System.Drawing.Point(272, 67)
        Me.lbl179MSR010C020.Name = "lbl179MSR010C020"
        Me.lbl179MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl179MSR010C020.TabIndex = 8
        Me.lbl179MSR010C020.Text = "～"
        '
        'chk177MSR010C020
        '
        Me.chk177MSR010C020.Comment = "前回退院日"
        Me.chk177MSR010C020.LinkControls = New String() {"dte178MSR010C020", "dte180MSR010C020"}
        Me.chk177MSR010C020.Location = New System.Drawing.Point(20, 64)
        Me.chk177MSR010C020.Name = "chk177MSR010C020"
        Me.chk177MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk177MSR010C020.TabIndex = 6
        Me.chk177MSR010C020.Text = "前回退院日"
        Me.chk177MSR010C020.UseVisualStyleBackColor = True
        '
        'chk174MSR010C020
        '
        Me.chk174MSR010C020.Comment = "自他院区分コード"
        Me.chk174MSR010C020.LinkControls = New String() {"cmb175MSR010C020"}
        Me.chk174MSR010C020.Location = New System.Drawing.Point(20, 37)
        Me.chk174MSR010C020.Name = "chk174MSR010C020"
        Me.chk174MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk174MSR010C020.TabIndex = 3
        Me.chk174MSR010C020.Text = "前回自他院区分"
        Me.chk174MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb175MSR010C020
        '
        Me.cmb175MSR010C020.ColWidths = New String() {"2", "4"}
        Me.cmb175MSR010C020.DisplayMember = "SELF_OTHER_HSP_DIV_CD"
        Me.cmb175MSR010C020.DisplayMemberEx = "SELF_OTHER_HSP_DIV"
        Me.cmb175MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb175MSR010C020.DropDownWidth = 64
        Me.cmb175MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb175MSR010C020.LinkControl = "lbl176MSR010C020"
        Me.cmb175MSR010C020.Location = New System.Drawing.Point(160, 35)
        Me.cmb175MSR010C020.MaxLength = 2
        Me.cmb175MSR010C020.Name = "cmb175MSR010C020"
        Me.cmb175MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb175MSR010C020.TabIndex = 4
        Me.cmb175MSR010C020.ValueMember = "SELF_OTHER_HSP_DIV_CD"
        '
        'lbl176MSR010C020
        '
        Me.lbl176MSR010C020.AutoEllipsis = True
        Me.lbl176MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl176MSR010C020.Location = New System.Drawing.Point(218, 36)
        Me.lbl176MSR010C020.Name = "lbl176MSR010C020"
        Me.lbl176MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl176MSR010C020.TabIndex = 5
        Me.lbl176MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb173MSR010C020
        '
        Me.cmb173MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb173MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb173MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb173MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb173MSR010C020.DropDownWidth = 55
        Me.cmb173MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb173MSR010C020.Location = New System.Drawing.Point(160, 8)
        Me.cmb173MSR010C020.MaxLength = 3
        Me.cmb173MSR010C020.Name = "cmb173MSR010C020"
        Me.cmb173MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb173MSR010C020.TabIndex = 2
        Me.cmb173MSR010C020.ValueMember = "CHK_CD"
        '
        'chk172MSR010C020
        '
        Me.chk172MSR010C020.Comment = "再入院"
        Me.chk172MSR010C020.LinkControls = New String() {"cmb173MSR010C020"}
        Me.chk172MSR010C020.Location = New System.Drawing.Point(20, 10)
        Me.chk172MSR010C020.Name = "chk172MSR010C020"
        Me.chk172MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk172MSR010C020.TabIndex = 1
        Me.chk172MSR010C020.Text = "再入院"
        Me.chk172MSR010C020.UseVisualStyleBackColor = True
        '
        'chk224MSR010C020
        '
        Me.chk224MSR010C020.Comment = "内容コード"
        Me.chk224MSR010C020.LinkControls = New String() {"cmb225MSR010C020"}
        Me.chk224MSR010C020.Location = New System.Drawing.Point(566, 145)
        Me.chk224MSR010C020.Name = "chk224MSR010C020"
        Me.chk224MSR010C020.Size = New System.Drawing.Size(266, 19)
        Me.chk224MSR010C020.TabIndex = 53
        Me.chk224MSR010C020.Text = "※自由コンボ６８９０１２３４５６"
        Me.chk224MSR010C020.UseVisualStyleBackColor = True
        Me.chk224MSR010C020.Visible = False
        '
        'chk221MSR010C020
        '
        Me.chk221MSR010C020.Comment = "内容コード"
        Me.chk221MSR010C020.LinkControls = New String() {"cmb222MSR010C020"}
        Me.chk221MSR010C020.Location = New System.Drawing.Point(566, 118)
        Me.chk221MSR010C020.Name = "chk221MSR010C020"
        Me.chk221MSR010C020.Size = New System.Drawing.Size(266, 19)
        Me.chk221MSR010C020.TabIndex = 50
        Me.chk221MSR010C020.Text = "※自由コンボ５８９０１２３４５６"
        Me.chk221MSR010C020.UseVisualStyleBackColor = True
        Me.chk221MSR010C020.Visible = False
        '
        'chk218MSR010C020
        '
        Me.chk218MSR010C020.Comment = "内容コード"
        Me.chk218MSR010C020.LinkControls = New String() {"cmb219MSR010C020"}
        Me.chk218MSR010C020.Location = New System.Drawing.Point(566, 91)
        Me.chk218MSR010C020.Name = "chk218MSR010C020"
        Me.chk218MSR010C020.Size = New System.Drawing.Size(266, 19)
        Me.chk218MSR010C020.TabIndex = 47
        Me.chk218MSR010C020.Text = "※自由コンボ４８９０１２３４５６"
        Me.chk218MSR010C020.UseVisualStyleBackColor = True
        Me.chk218MSR010C020.Visible = False
        '
        'chk215MSR010C020
        '
        Me.chk215MSR010C020.Comment = "内容コード"
        Me.chk215MSR010C020.LinkControls = New String() {"cmb216MSR010C020"}
        Me.chk215MSR010C020.Location = New System.Drawing.Point(566, 64)
        Me.chk215MSR010C020.Name = "chk215MSR010C020"
        Me.chk215MSR010C020.Size = New System.Drawing.Size(266, 19)
        Me.chk215MSR010C020.TabIndex = 44
        Me.chk215MSR010C020.Text = "※自由コンボ３８９０１２３４５６"
        Me.chk215MSR010C020.UseVisualStyleBackColor = True
        Me.chk215MSR010C020.Visible = False
        '
        'chk212MSR010C020
        '
        Me.chk212MSR010C020.Comment = "内容コード"
        Me.chk212MSR010C020.LinkControls = New String() {"cmb213MSR010C020"}
        Me.chk212MSR010C020.Location = New System.Drawing.Point(566, 37)
        Me.chk212MSR010C020.Name = "chk212MSR010C020"
        Me.chk212MSR010C020.Size = New System.Drawing.Size(266, 19)
        Me.chk212MSR010C020.TabIndex = 41
        Me.chk212MSR010C020.Text = "※自由コンボ２８９０１２３４５６"
        Me.chk212MSR010C020.UseVisualStyleBackColor = True
        Me.chk212MSR010C020.Visible = False
        '
        'chk209MSR010C020
        '
        Me.chk209MSR010C020.Comment = "内容コード"
        Me.chk209MSR010C020.LinkControls = New String() {"cmb210MSR010C020"}
        Me.chk209MSR010C020.Location = New System.Drawing.Point(566, 10)
        Me.chk209MSR010C020.Name = "chk209MSR010C020"
        Me.chk209MSR010C020.Size = New System.Drawing.Size(266, 19)
        Me.chk209MSR010C020.TabIndex = 38
        Me.chk209MSR010C020.Text = "※自由コンボ７８９０１２３４５６"
        Me.chk209MSR010C020.UseVisualStyleBackColor = True
        Me.chk209MSR010C020.Visible = False
        '
        'tpg241MSR010C020
        '
        Me.tpg241MSR010C020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg241MSR010C020.Controls.Add(Me.cmb345MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lik344MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.txt343MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk342MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num341MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl340MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num339MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk338MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl337MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb336MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk335MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl334MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb333MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk332MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num331MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl330MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num329MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk328MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl327MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num326MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl325MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num324MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl323MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl322MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num321MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl320MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num319MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk318MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.msk317MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl316MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.msk315MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk314MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.dte313MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl312MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.dte311MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk310MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num309MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl308MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num307MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk306MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl305MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num304MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl303MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num302MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl301MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl300MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num299MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl298MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num297MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk296MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.msk295MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl294MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.msk293MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk292MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.dte291MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl290MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.dte289MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk288MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb287MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl286MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb285MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk284MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl283MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb282MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk281MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl280MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb279MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.btn278MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk277MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl276MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb275MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk274MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb273MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk272MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl271MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb270MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk269MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl268MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb267MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk266MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb265MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk264MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb263MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl262MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb261MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk260MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb259MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl258MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb257MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk256MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.msk255MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl254MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.msk253MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk252MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb251MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk250MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb249MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk248MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.cmb247MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk246MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num245MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.lbl244MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.num243MSR010C020)
        Me.tpg241MSR010C020.Controls.Add(Me.chk242MSR010C020)
        Me.tpg241MSR010C020.Location = New System.Drawing.Point(4, 25)
        Me.tpg241MSR010C020.Name = "tpg241MSR010C020"
        Me.tpg241MSR010C020.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg241MSR010C020.Size = New System.Drawing.Size(1132, 411)
        Me.tpg241MSR010C020.TabIndex = 3
        Me.tpg241MSR010C020.Text = "科歴１"
        '
        'cmb345MSR010C020
        '
        Me.cmb345MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb345MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb345MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb345MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb345MSR010C020.DropDownWidth = 48
        Me.cmb345MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb345MSR010C020.Location = New System.Drawing.Point(939, 332)
        Me.cmb345MSR010C020.MaxLength = 3
        Me.cmb345MSR010C020.Name = "cmb345MSR010C020"
        Me.cmb345MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb345MSR010C020.TabIndex = 104
        Me.cmb345MSR010C020.ValueMember = "NOT_CD"
        '
        'lik344MSR010C020
        '
        Me.lik344MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik344MSR010C020.LinkNextFocusControl = "txt343MSR010C020"
        Me.lik344MSR010C020.Location = New System.Drawing.Point(706, 355)
        Me.lik344MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik344MSR010C020.Name = "lik344MSR010C020"
        Me.lik344MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik344MSR010C020.TabIndex = 103
        '
        'txt343MSR010C020
        '
        Me.txt343MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt343MSR010C020.Location = New System.Drawing.Point(706, 332)
        Me.txt343MSR010C020.MaxLength = 200
        Me.txt343MSR010C020.Name = "txt343MSR010C020"
        Me.txt343MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt343MSR010C020.TabIndex = 102
        Me.txt343MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk342MSR010C020
        '
        Me.chk342MSR010C020.Comment = "コメント"
        Me.chk342MSR010C020.LinkControls = New String() {"txt343MSR010C020", "lik344MSR010C020", "cmb345MSR010C020"}
        Me.chk342MSR010C020.Location = New System.Drawing.Point(566, 334)
        Me.chk342MSR010C020.Name = "chk342MSR010C020"
        Me.chk342MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk342MSR010C020.TabIndex = 101
        Me.chk342MSR010C020.Text = "コメント"
        Me.chk342MSR010C020.UseVisualStyleBackColor = True
        '
        'num341MSR010C020
        '
        Me.num341MSR010C020.CommaFormat = True
        Me.num341MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num341MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num341MSR010C020.Location = New System.Drawing.Point(809, 305)
        Me.num341MSR010C020.Maximum = "99999"
        Me.num341MSR010C020.MaxLength = 6
        Me.num341MSR010C020.Minimum = "0"
        Me.num341MSR010C020.Name = "num341MSR010C020"
        Me.num341MSR010C020.Size = New System.Drawing.Size(75, 22)
        Me.num341MSR010C020.TabIndex = 100
        Me.num341MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl340MSR010C020
        '
        Me.lbl340MSR010C020.AutoSize = True
        Me.lbl340MSR010C020.Location = New System.Drawing.Point(783, 309)
        Me.lbl340MSR010C020.Name = "lbl340MSR010C020"
        Me.lbl340MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl340MSR010C020.TabIndex = 99
        Me.lbl340MSR010C020.Text = "～"
        '
        'num339MSR010C020
        '
        Me.num339MSR010C020.CommaFormat = True
        Me.num339MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num339MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num339MSR010C020.Location = New System.Drawing.Point(706, 305)
        Me.num339MSR010C020.Maximum = "99999"
        Me.num339MSR010C020.MaxLength = 6
        Me.num339MSR010C020.Minimum = "0"
        Me.num339MSR010C020.Name = "num339MSR010C020"
        Me.num339MSR010C020.Size = New System.Drawing.Size(75, 22)
        Me.num339MSR010C020.TabIndex = 98
        Me.num339MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk338MSR010C020
        '
        Me.chk338MSR010C020.Comment = "在院日数"
        Me.chk338MSR010C020.LinkControls = New String() {"num339MSR010C020", "num341MSR010C020"}
        Me.chk338MSR010C020.Location = New System.Drawing.Point(566, 307)
        Me.chk338MSR010C020.Name = "chk338MSR010C020"
        Me.chk338MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk338MSR010C020.TabIndex = 97
        Me.chk338MSR010C020.Text = "在院日数"
        Me.chk338MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl337MSR010C020
        '
        Me.lbl337MSR010C020.AutoEllipsis = True
        Me.lbl337MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl337MSR010C020.Location = New System.Drawing.Point(764, 279)
        Me.lbl337MSR010C020.Name = "lbl337MSR010C020"
        Me.lbl337MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl337MSR010C020.TabIndex = 96
        Me.lbl337MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb336MSR010C020
        '
        Me.cmb336MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb336MSR010C020.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb336MSR010C020.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb336MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb336MSR010C020.DropDownWidth = 164
        Me.cmb336MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb336MSR010C020.LinkControl = "lbl337MSR010C020"
        Me.cmb336MSR010C020.Location = New System.Drawing.Point(706, 278)
        Me.cmb336MSR010C020.MaxLength = 2
        Me.cmb336MSR010C020.Name = "cmb336MSR010C020"
        Me.cmb336MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb336MSR010C020.TabIndex = 95
        Me.cmb336MSR010C020.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'chk335MSR010C020
        '
        Me.chk335MSR010C020.Comment = "終了転帰コード"
        Me.chk335MSR010C020.LinkControls = New String() {"cmb336MSR010C020"}
        Me.chk335MSR010C020.Location = New System.Drawing.Point(566, 280)
        Me.chk335MSR010C020.Name = "chk335MSR010C020"
        Me.chk335MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk335MSR010C020.TabIndex = 94
        Me.chk335MSR010C020.Text = "終了転帰"
        Me.chk335MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl334MSR010C020
        '
        Me.lbl334MSR010C020.AutoEllipsis = True
        Me.lbl334MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl334MSR010C020.Location = New System.Drawing.Point(764, 252)
        Me.lbl334MSR010C020.Name = "lbl334MSR010C020"
        Me.lbl334MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl334MSR010C020.TabIndex = 93
        Me.lbl334MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb333MSR010C020
        '
        Me.cmb333MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb333MSR010C020.DisplayMember = "OUT_HSP_CNL_CD"
    End Sub

End Class
