Partial Class MSR010C020
    Inherits MSR000C020

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        'dte068MSR010C020
        '
        Me.dte068MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte068MSR010C020.TabIndex = 66
        '
        'dte066MSR010C020
        '
        Me.dte066MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte066MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte066MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte066MSR010C020.Location = New System.Drawing.Point(706, 251)
        Me.dte066MSR010C020.Name = "dte066MSR010C020"
        Me.dte066MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte066MSR010C020.TabIndex = 64
        Me.dte066MSR010C020.ToDateLinkControl = "dte068MSR010C020"
        '
        'lbl067MSR010C020
        '
        Me.lbl067MSR010C020.Location = New System.Drawing.Point(818, 256)
        Me.lbl067MSR010C020.Name = "lbl067MSR010C020"
        Me.lbl067MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl067MSR010C020.TabIndex = 65
        Me.lbl067MSR010C020.Text = "～"
        '
        'chk065MSR010C020
        '
        Me.chk065MSR010C020.Comment = "最終退院日"
        Me.chk065MSR010C020.LinkControls = New String() {"dte066MSR010C020", "dte068MSR010C020"}
        Me.chk065MSR010C020.Location = New System.Drawing.Point(566, 253)
        Me.chk065MSR010C020.Name = "chk065MSR010C020"
        Me.chk065MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk065MSR010C020.TabIndex = 63
        Me.chk065MSR010C020.Text = "最終退院日"
        Me.chk065MSR010C020.UseVisualStyleBackColor = True
        '
        'chk061MSR010C020
        '
        Me.chk061MSR010C020.Comment = "診療科コード"
        Me.chk061MSR010C020.LinkControls = New String() {"cmb062MSR010C020", "cmb064MSR010C020"}
        Me.chk061MSR010C020.Location = New System.Drawing.Point(566, 226)
        Me.chk061MSR010C020.Name = "chk061MSR010C020"
        Me.chk061MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk061MSR010C020.TabIndex = 59
        Me.chk061MSR010C020.Text = "最終受診科"
        Me.chk061MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb064MSR010C020
        '
        Me.cmb064MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb064MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb064MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb064MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb064MSR010C020.DropDownWidth = 48
        Me.cmb064MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb064MSR010C020.Location = New System.Drawing.Point(902, 224)
        Me.cmb064MSR010C020.MaxLength = 3
        Me.cmb064MSR010C020.Name = "cmb064MSR010C020"
        Me.cmb064MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb064MSR010C020.TabIndex = 62
        Me.cmb064MSR010C020.ValueMember = "NOT_CD"
        '
        'cmb062MSR010C020
        '
        Me.cmb062MSR010C020.ColWidths = New String() {"2", "16"}
        Me.cmb062MSR010C020.DisplayMember = "DEPT_CD"
        Me.cmb062MSR010C020.DisplayMemberEx = "DEPT_NM"
        Me.cmb062MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb062MSR010C020.DropDownWidth = 157
        Me.cmb062MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb062MSR010C020.LinkControl = "lbl063MSR010C020"
        Me.cmb062MSR010C020.Location = New System.Drawing.Point(706, 224)
        Me.cmb062MSR010C020.MaxLength = 2
        Me.cmb062MSR010C020.Name = "cmb062MSR010C020"
        Me.cmb062MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb062MSR010C020.TabIndex = 60
        Me.cmb062MSR010C020.ValueMember = "DEPT_CD"
        '
        'lbl063MSR010C020
        '
        Me.lbl063MSR010C020.AutoEllipsis = True
        Me.lbl063MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl063MSR010C020.Location = New System.Drawing.Point(764, 225)
        Me.lbl063MSR010C020.Name = "lbl063MSR010C020"
        Me.lbl063MSR010C020.Size = New System.Drawing.Size(135, 20)
        Me.lbl063MSR010C020.TabIndex = 61
        Me.lbl063MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte060MSR010C020
        '
        Me.dte060MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte060MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte060MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte060MSR010C020.Location = New System.Drawing.Point(844, 197)
        Me.dte060MSR010C020.Name = "dte060MSR010C020"
        Me.dte060MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte060MSR010C020.TabIndex = 58
        '
        'dte058MSR010C020
        '
        Me.dte058MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte058MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte058MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte058MSR010C020.Location = New System.Drawing.Point(706, 197)
        Me.dte058MSR010C020.Name = "dte058MSR010C020"
        Me.dte058MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte058MSR010C020.TabIndex = 56
        Me.dte058MSR010C020.ToDateLinkControl = "dte060MSR010C020"
        '
        'lbl059MSR010C020
        '
        Me.lbl059MSR010C020.Location = New System.Drawing.Point(818, 202)
        Me.lbl059MSR010C020.Name = "lbl059MSR010C020"
        Me.lbl059MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl059MSR010C020.TabIndex = 57
        Me.lbl059MSR010C020.Text = "～"
        '
        'chk057MSR010C020
        '
        Me.chk057MSR010C020.Comment = "最終来院日"
        Me.chk057MSR010C020.LinkControls = New String() {"dte058MSR010C020", "dte060MSR010C020"}
        Me.chk057MSR010C020.Location = New System.Drawing.Point(566, 199)
        Me.chk057MSR010C020.Name = "chk057MSR010C020"
        Me.chk057MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk057MSR010C020.TabIndex = 55
        Me.chk057MSR010C020.Text = "最終来院日"
        Me.chk057MSR010C020.UseVisualStyleBackColor = True
        '
        'dte056MSR010C020
        '
        Me.dte056MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte056MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte056MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte056MSR010C020.Location = New System.Drawing.Point(844, 170)
        Me.dte056MSR010C020.Name = "dte056MSR010C020"
        Me.dte056MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte056MSR010C020.TabIndex = 54
        '
        'dte054MSR010C020
        '
        Me.dte054MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte054MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte054MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte054MSR010C020.Location = New System.Drawing.Point(706, 170)
        Me.dte054MSR010C020.Name = "dte054MSR010C020"
        Me.dte054MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte054MSR010C020.TabIndex = 52
        Me.dte054MSR010C020.ToDateLinkControl = "dte056MSR010C020"
        '
        'lbl055MSR010C020
        '
        Me.lbl055MSR010C020.Location = New System.Drawing.Point(818, 175)
        Me.lbl055MSR010C020.Name = "lbl055MSR010C020"
        Me.lbl055MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl055MSR010C020.TabIndex = 53
        Me.lbl055MSR010C020.Text = "～"
        '
        'chk053MSR010C020
        '
        Me.chk053MSR010C020.Comment = "初回来院日"
        Me.chk053MSR010C020.LinkControls = New String() {"dte054MSR010C020", "dte056MSR010C020"}
        Me.chk053MSR010C020.Location = New System.Drawing.Point(566, 172)
        Me.chk053MSR010C020.Name = "chk053MSR010C020"
        Me.chk053MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk053MSR010C020.TabIndex = 51
        Me.chk053MSR010C020.Text = "初回来院日"
        Me.chk053MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb052MSR010C020
        '
        Me.cmb052MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb052MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb052MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb052MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb052MSR010C020.DropDownWidth = 48
        Me.cmb052MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb052MSR010C020.Location = New System.Drawing.Point(938, 115)
        Me.cmb052MSR010C020.MaxLength = 3
        Me.cmb052MSR010C020.Name = "cmb052MSR010C020"
        Me.cmb052MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb052MSR010C020.TabIndex = 50
        Me.cmb052MSR010C020.ValueMember = "NOT_CD"
        '
        'lik051MSR010C020
        '
        Me.lik051MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik051MSR010C020.LinkNextFocusControl = "txt050MSR010C020"
        Me.lik051MSR010C020.Location = New System.Drawing.Point(706, 139)
        Me.lik051MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik051MSR010C020.Name = "lik051MSR010C020"
        Me.lik051MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik051MSR010C020.TabIndex = 49
        '
        'txt050MSR010C020
        '
        Me.txt050MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt050MSR010C020.Location = New System.Drawing.Point(706, 116)
        Me.txt050MSR010C020.MaxLength = 100
        Me.txt050MSR010C020.Name = "txt050MSR010C020"
        Me.txt050MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt050MSR010C020.TabIndex = 48
        Me.txt050MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk049MSR010C020
        '
        Me.chk049MSR010C020.Comment = "コメント"
        Me.chk049MSR010C020.LinkControls = New String() {"txt050MSR010C020", "lik051MSR010C020", "cmb052MSR010C020"}
        Me.chk049MSR010C020.Location = New System.Drawing.Point(566, 118)
        Me.chk049MSR010C020.Name = "chk049MSR010C020"
        Me.chk049MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk049MSR010C020.TabIndex = 47
        Me.chk049MSR010C020.Text = "コメント"
        Me.chk049MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb048MSR010C020
        '
        Me.cmb048MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb048MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb048MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb048MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb048MSR010C020.DropDownWidth = 57
        Me.cmb048MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb048MSR010C020.LinkControl = "lbl557MSR010C020"
        Me.cmb048MSR010C020.Location = New System.Drawing.Point(706, 89)
        Me.cmb048MSR010C020.MaxLength = 3
        Me.cmb048MSR010C020.Name = "cmb048MSR010C020"
        Me.cmb048MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb048MSR010C020.TabIndex = 46
        Me.cmb048MSR010C020.ValueMember = "CHK_CD"
        '
        'chk047MSR010C020
        '
        Me.chk047MSR010C020.Comment = "出産歴有無"
        Me.chk047MSR010C020.LinkControls = New String() {"cmb048MSR010C020"}
        Me.chk047MSR010C020.Location = New System.Drawing.Point(566, 91)
        Me.chk047MSR010C020.Name = "chk047MSR010C020"
        Me.chk047MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk047MSR010C020.TabIndex = 45
        Me.chk047MSR010C020.Text = "出産歴有無"
        Me.chk047MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb044MSR010C020
        '
        Me.cmb044MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb044MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb044MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb044MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb044MSR010C020.DropDownWidth = 57
        Me.cmb044MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb044MSR010C020.LinkControl = "lbl555MSR010C020"
        Me.cmb044MSR010C020.Location = New System.Drawing.Point(706, 35)
        Me.cmb044MSR010C020.MaxLength = 3
        Me.cmb044MSR010C020.Name = "cmb044MSR010C020"
        Me.cmb044MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb044MSR010C020.TabIndex = 42
        Me.cmb044MSR010C020.ValueMember = "CHK_CD"
        '
        'chk045MSR010C020
        '
        Me.chk045MSR010C020.Comment = "妊娠歴有無コード"
        Me.chk045MSR010C020.LinkControls = New String() {"cmb046MSR010C020"}
        Me.chk045MSR010C020.Location = New System.Drawing.Point(566, 64)
        Me.chk045MSR010C020.Name = "chk045MSR010C020"
        Me.chk045MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk045MSR010C020.TabIndex = 43
        Me.chk045MSR010C020.Text = "妊娠歴有無"
        Me.chk045MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb046MSR010C020
        '
        Me.cmb046MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb046MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb046MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb046MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb046MSR010C020.DropDownWidth = 57
        Me.cmb046MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb046MSR010C020.LinkControl = "lbl556MSR010C020"
        Me.cmb046MSR010C020.Location = New System.Drawing.Point(706, 62)
        Me.cmb046MSR010C020.MaxLength = 3
        Me.cmb046MSR010C020.Name = "cmb046MSR010C020"
        Me.cmb046MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb046MSR010C020.TabIndex = 44
        Me.cmb046MSR010C020.ValueMember = "CHK_CD"
        '
        'chk043MSR010C020
        '
        Me.chk043MSR010C020.Comment = "飲酒有無"
        Me.chk043MSR010C020.LinkControls = New String() {"cmb044MSR010C020"}
        Me.chk043MSR010C020.Location = New System.Drawing.Point(566, 37)
        Me.chk043MSR010C020.Name = "chk043MSR010C020"
        Me.chk043MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk043MSR010C020.TabIndex = 41
        Me.chk043MSR010C020.Text = "飲酒有無"
        Me.chk043MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb042MSR010C020
        '
        Me.cmb042MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb042MSR010C020.DisplayMember = "SMOKING_CHK_CD"
        Me.cmb042MSR010C020.DisplayMemberEx = "SMOKING_CHK_NM"
        Me.cmb042MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb042MSR010C020.DropDownWidth = 57
        Me.cmb042MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb042MSR010C020.LinkControl = "lbl554MSR010C020"
        Me.cmb042MSR010C020.Location = New System.Drawing.Point(706, 8)
        Me.cmb042MSR010C020.MaxLength = 3
        Me.cmb042MSR010C020.Name = "cmb042MSR010C020"
        Me.cmb042MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb042MSR010C020.TabIndex = 40
        Me.cmb042MSR010C020.ValueMember = "SMOKING_CHK_CD"
        '
        'chk041MSR010C020
        '
        Me.chk041MSR010C020.Comment = "喫煙歴有無コード"
        Me.chk041MSR010C020.LinkControls = New String() {"cmb042MSR010C020"}
        Me.chk041MSR010C020.Location = New System.Drawing.Point(566, 10)
        Me.chk041MSR010C020.Name = "chk041MSR010C020"
        Me.chk041MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk041MSR010C020.TabIndex = 39
        Me.chk041MSR010C020.Text = "喫煙歴有無"
        Me.chk041MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb040MSR010C020
        '
        Me.cmb040MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb040MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb040MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb040MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb040MSR010C020.DropDownWidth = 48
        Me.cmb040MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb040MSR010C020.Location = New System.Drawing.Point(392, 358)
        Me.cmb040MSR010C020.MaxLength = 3
        Me.cmb040MSR010C020.Name = "cmb040MSR010C020"
        Me.cmb040MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb040MSR010C020.TabIndex = 38
        Me.cmb040MSR010C020.ValueMember = "NOT_CD"
        '
        'lik039MSR010C020
        '
        Me.lik039MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik039MSR010C020.LinkNextFocusControl = "txt038MSR010C020"
        Me.lik039MSR010C020.Location = New System.Drawing.Point(160, 382)
        Me.lik039MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik039MSR010C020.Name = "lik039MSR010C020"
        Me.lik039MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik039MSR010C020.TabIndex = 37
        '
        'txt038MSR010C020
        '
        Me.txt038MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt038MSR010C020.Location = New System.Drawing.Point(160, 359)
        Me.txt038MSR010C020.MaxLength = 80
        Me.txt038MSR010C020.Name = "txt038MSR010C020"
        Me.txt038MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt038MSR010C020.TabIndex = 36
        Me.txt038MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk037MSR010C020
        '
        Me.chk037MSR010C020.Comment = "出生地住所"
        Me.chk037MSR010C020.LinkControls = New String() {"txt038MSR010C020", "lik039MSR010C020", "cmb040MSR010C020"}
        Me.chk037MSR010C020.Location = New System.Drawing.Point(20, 361)
        Me.chk037MSR010C020.Name = "chk037MSR010C020"
        Me.chk037MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk037MSR010C020.TabIndex = 35
        Me.chk037MSR010C020.Text = "出生地住所"
        Me.chk037MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb035MSR010C020
        '
        Me.cmb035MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb035MSR010C020.DisplayMember = "PREFECTURE_CD"
        Me.cmb035MSR010C020.DisplayMemberEx = "PREFECTURE_NM"
        Me.cmb035MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb035MSR010C020.DropDownWidth = 188
        Me.cmb035MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb035MSR010C020.LinkControl = "lbl036MSR010C020"
        Me.cmb035MSR010C020.Location = New System.Drawing.Point(160, 332)
        Me.cmb035MSR010C020.MaxLength = 2
        Me.cmb035MSR010C020.Name = "cmb035MSR010C020"
        Me.cmb035MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb035MSR010C020.TabIndex = 33
        Me.cmb035MSR010C020.ValueMember = "PREFECTURE_CD"
        '
        'lbl036MSR010C020
        '
        Me.lbl036MSR010C020.AutoEllipsis = True
        Me.lbl036MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036MSR010C020.Location = New System.Drawing.Point(218, 333)
        Me.lbl036MSR010C020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl036MSR010C020.Name = "lbl036MSR010C020"
        Me.lbl036MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl036MSR010C020.TabIndex = 34
        Me.lbl036MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk034MSR010C020
        '
        Me.chk034MSR010C020.Comment = "都道府県コード"
        Me.chk034MSR010C020.LinkControls = New String() {"cmb035MSR010C020"}
        Me.chk034MSR010C020.Location = New System.Drawing.Point(20, 334)
        Me.chk034MSR010C020.Name = "chk034MSR010C020"
        Me.chk034MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk034MSR010C020.TabIndex = 32
        Me.chk034MSR010C020.Text = "出生地"
        Me.chk034MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb032MSR010C020
        '
        Me.cmb032MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb032MSR010C020.DisplayMember = "NATIONALITY_CD"
        Me.cmb032MSR010C020.DisplayMemberEx = "NATIONALITY_NM"
        Me.cmb032MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb032MSR010C020.DropDownWidth = 188
        Me.cmb032MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb032MSR010C020.LinkControl = "lbl033MSR010C020"
        Me.cmb032MSR010C020.Location = New System.Drawing.Point(160, 305)
        Me.cmb032MSR010C020.MaxLength = 2
        Me.cmb032MSR010C020.Name = "cmb032MSR010C020"
        Me.cmb032MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb032MSR010C020.TabIndex = 30
        Me.cmb032MSR010C020.ValueMember = "NATIONALITY_CD"
        '
        'lbl033MSR010C020
        '
        Me.lbl033MSR010C020.AutoEllipsis = True
        Me.lbl033MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl033MSR010C020.Location = New System.Drawing.Point(218, 306)
        Me.lbl033MSR010C020.Name = "lbl033MSR010C020"
        Me.lbl033MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl033MSR010C020.TabIndex = 30
        Me.lbl033MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk031MSR010C020
        '
        Me.chk031MSR010C020.Comment = "国籍コード"
        Me.chk031MSR010C020.LinkControls = New String() {"cmb032MSR010C020"}
        Me.chk031MSR010C020.Location = New System.Drawing.Point(20, 307)
        Me.chk031MSR010C020.Name = "chk031MSR010C020"
        Me.chk031MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk031MSR010C020.TabIndex = 29
        Me.chk031MSR010C020.Text = "国籍"
        Me.chk031MSR010C020.UseVisualStyleBackColor = True
        '
        'btn028MSR010C020
        '
        Me.btn028MSR010C020.Location = New System.Drawing.Point(37, 278)
        Me.btn028MSR010C020.Name = "btn028MSR010C020"
        Me.btn028MSR010C020.Size = New System.Drawing.Size(101, 23)
        Me.btn028MSR010C020.TabIndex = 27
        Me.btn028MSR010C020.TabStop = False
        Me.btn028MSR010C020.Text = "関連患者"
        Me.btn028MSR010C020.UseVisualStyleBackColor = True
        '
        'chk027MSR010C020
        '
        Me.chk027MSR010C020.Comment = "医師コード"
        Me.chk027MSR010C020.LinkControls = New String() {"msk029MSR010C020", "btn028MSR010C020"}
        Me.chk027MSR010C020.Location = New System.Drawing.Point(20, 280)
        Me.chk027MSR010C020.Name = "chk027MSR010C020"
        Me.chk027MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk027MSR010C020.TabIndex = 26
        Me.chk027MSR010C020.Tag = "　"
        Me.chk027MSR010C020.UseVisualStyleBackColor = True
        '
        'msk029MSR010C020
        '
        Me.msk029MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk029MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk029MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk029MSR010C020.Location = New System.Drawing.Point(160, 279)
        Me.msk029MSR010C020.Mask = "9999999999"
        Me.msk029MSR010C020.Name = "msk029MSR010C020"
        Me.msk029MSR010C020.ResetOnSpace = False
        Me.msk029MSR010C020.Size = New System.Drawing.Size(86, 22)
        Me.msk029MSR010C020.TabIndex = 28
        '
        'cmb026MSR010C020
        '
        Me.cmb026MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb026MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb026MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb026MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb026MSR010C020.DropDownWidth = 57
        Me.cmb026MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb026MSR010C020.LinkControl = "lbl553MSR010C020"
        Me.cmb026MSR010C020.Location = New System.Drawing.Point(160, 251)
        Me.cmb026MSR010C020.MaxLength = 1
        Me.cmb026MSR010C020.Name = "cmb026MSR010C020"
        Me.cmb026MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb026MSR010C020.TabIndex = 25
        Me.cmb026MSR010C020.ValueMember = "CHK_CD"
        '
        'chk025MSR010C020
        '
        Me.chk025MSR010C020.Comment = "輸血歴有無コード"
        Me.chk025MSR010C020.LinkControls = New String() {"cmb026MSR010C020"}
        Me.chk025MSR010C020.Location = New System.Drawing.Point(20, 253)
        Me.chk025MSR010C020.Name = "chk025MSR010C020"
        Me.chk025MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk025MSR010C020.TabIndex = 24
        Me.chk025MSR010C020.Text = "輸血歴"
        Me.chk025MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb023MSR010C020
        '
        Me.cmb023MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb023MSR010C020.DisplayMember = "RH_CD"
        Me.cmb023MSR010C020.DisplayMemberEx = "RH_NM"
        Me.cmb023MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023MSR010C020.DropDownWidth = 57
        Me.cmb023MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb023MSR010C020.LinkControl = "lbl024MSR010C020"
        Me.cmb023MSR010C020.Location = New System.Drawing.Point(160, 224)
        Me.cmb023MSR010C020.MaxLength = 1
        Me.cmb023MSR010C020.Name = "cmb023MSR010C020"
        Me.cmb023MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb023MSR010C020.TabIndex = 22
        Me.cmb023MSR010C020.ValueMember = "RH_CD"
        '
        'lbl024MSR010C020
        '
        Me.lbl024MSR010C020.AutoEllipsis = True
        Me.lbl024MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024MSR010C020.Location = New System.Drawing.Point(218, 225)
        Me.lbl024MSR010C020.Name = "lbl024MSR010C020"
        Me.lbl024MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl024MSR010C020.TabIndex = 23
        Me.lbl024MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk022MSR010C020
        '
        Me.chk022MSR010C020.Comment = "Ｒｈコード"
        Me.chk022MSR010C020.LinkControls = New String() {"cmb023MSR010C020"}
        Me.chk022MSR010C020.Location = New System.Drawing.Point(20, 226)
        Me.chk022MSR010C020.Name = "chk022MSR010C020"
        Me.chk022MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk022MSR010C020.TabIndex = 21
        Me.chk022MSR010C020.Text = "Ｒｈ"
        Me.chk022MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb020MSR010C020
        '
        Me.cmb020MSR010C020.ColWidths = New String() {"2", "4"}
        Me.cmb020MSR010C020.DisplayMember = "BLOODTYPE_CD"
        Me.cmb020MSR010C020.DisplayMemberEx = "BLOODTYPE_NM"
        Me.cmb020MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020MSR010C020.DropDownWidth = 64
        Me.cmb020MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb020MSR010C020.LinkControl = "lbl021MSR010C020"
        Me.cmb020MSR010C020.Location = New System.Drawing.Point(160, 197)
        Me.cmb020MSR010C020.MaxLength = 1
        Me.cmb020MSR010C020.Name = "cmb020MSR010C020"
        Me.cmb020MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb020MSR010C020.TabIndex = 19
        Me.cmb020MSR010C020.ValueMember = "BLOODTYPE_CD"
        '
        'lbl021MSR010C020
        '
        Me.lbl021MSR010C020.AutoEllipsis = True
        Me.lbl021MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MSR010C020.Location = New System.Drawing.Point(218, 198)
        Me.lbl021MSR010C020.Name = "lbl021MSR010C020"
        Me.lbl021MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl021MSR010C020.TabIndex = 20
        Me.lbl021MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk019MSR010C020
        '
        Me.chk019MSR010C020.Comment = "血液型コード"
        Me.chk019MSR010C020.LinkControls = New String() {"cmb020MSR010C020"}
        Me.chk019MSR010C020.Location = New System.Drawing.Point(20, 199)
        Me.chk019MSR010C020.Name = "chk019MSR010C020"
        Me.chk019MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk019MSR010C020.TabIndex = 18
        Me.chk019MSR010C020.Text = "血液型"
        Me.chk019MSR010C020.UseVisualStyleBackColor = True
        '
        'dte018MSR010C020
        '
        Me.dte018MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte018MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte018MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte018MSR010C020.Location = New System.Drawing.Point(298, 170)
        Me.dte018MSR010C020.Name = "dte018MSR010C020"
        Me.dte018MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte018MSR010C020.TabIndex = 17
        '
        'dte016MSR010C020
        '
        Me.dte016MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte016MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte016MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte016MSR010C020.Location = New System.Drawing.Point(160, 170)
        Me.dte016MSR010C020.Name = "dte016MSR010C020"
        Me.dte016MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte016MSR010C020.TabIndex = 15
        Me.dte016MSR010C020.ToDateLinkControl = "dte018MSR010C020"
        '
        'lbl017MSR010C020
        '
        Me.lbl017MSR010C020.Location = New System.Drawing.Point(272, 175)
        Me.lbl017MSR010C020.Name = "lbl017MSR010C020"
        Me.lbl017MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl017MSR010C020.TabIndex = 16
        Me.lbl017MSR010C020.Text = "～"
        '
        'chk015MSR010C020
        '
        Me.chk015MSR010C020.Comment = "生年月日"
        Me.chk015MSR010C020.LinkControls = New String() {"dte016MSR010C020", "dte018MSR010C020"}
        Me.chk015MSR010C020.Location = New System.Drawing.Point(20, 172)
        Me.chk015MSR010C020.Name = "chk015MSR010C020"
        Me.chk015MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk015MSR010C020.TabIndex = 14
        Me.chk015MSR010C020.Text = "生年月日"
        Me.chk015MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb013MSR010C020
        '
        Me.cmb013MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb013MSR010C020.DisplayMember = "GENDER_CD"
        Me.cmb013MSR010C020.DisplayMemberEx = "GENDER_NM"
        Me.cmb013MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb013MSR010C020.DropDownWidth = 57
        Me.cmb013MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb013MSR010C020.LinkControl = "lbl014MSR010C020"
        Me.cmb013MSR010C020.Location = New System.Drawing.Point(160, 143)
        Me.cmb013MSR010C020.MaxLength = 1
        Me.cmb013MSR010C020.Name = "cmb013MSR010C020"
        Me.cmb013MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb013MSR010C020.TabIndex = 12
        Me.cmb013MSR010C020.ValueMember = "GENDER_CD"
        '
        'lbl014MSR010C020
        '
        Me.lbl014MSR010C020.AutoEllipsis = True
        Me.lbl014MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014MSR010C020.Location = New System.Drawing.Point(218, 144)
        Me.lbl014MSR010C020.Name = "lbl014MSR010C020"
        Me.lbl014MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl014MSR010C020.TabIndex = 13
        Me.lbl014MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk012MSR010C020
        '
        Me.chk012MSR010C020.Comment = "性別コード"
        Me.chk012MSR010C020.LinkControls = New String() {"cmb013MSR010C020"}
        Me.chk012MSR010C020.Location = New System.Drawing.Point(20, 145)
        Me.chk012MSR010C020.Name = "chk012MSR010C020"
        Me.chk012MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk012MSR010C020.TabIndex = 11
        Me.chk012MSR010C020.Text = "性別"
        Me.chk012MSR010C020.UseVisualStyleBackColor = True
        '
        'lik011MSR010C020
        '
        Me.lik011MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik011MSR010C020.LinkNextFocusControl = "txt010MSR010C020"
        Me.lik011MSR010C020.Location = New System.Drawing.Point(160, 112)
        Me.lik011MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik011MSR010C020.Name = "lik011MSR010C020"
        Me.lik011MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik011MSR010C020.TabIndex = 10
        '
        'txt010MSR010C020
        '
        Me.txt010MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt010MSR010C020.Location = New System.Drawing.Point(160, 89)
        Me.txt010MSR010C020.MaxLength = 30
        Me.txt010MSR010C020.Name = "txt010MSR010C020"
        Me.txt010MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt010MSR010C020.TabIndex = 9
        Me.txt010MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk009MSR010C020
        '
        Me.chk009MSR010C020.Comment = "氏名カナ(旧姓含む)"
        Me.chk009MSR010C020.LinkControls = New String() {"txt010MSR010C020", "lik011MSR010C020"}
        Me.chk009MSR010C020.Location = New System.Drawing.Point(20, 91)
        Me.chk009MSR010C020.Name = "chk009MSR010C020"
        Me.chk009MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk009MSR010C020.TabIndex = 8
        Me.chk009MSR010C020.Text = "氏名カナ"
        Me.chk009MSR010C020.UseVisualStyleBackColor = True
        '
        'lik008MSR010C020
        '
        Me.lik008MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik008MSR010C020.LinkNextFocusControl = "txt007MSR010C020"
        Me.lik008MSR010C020.Location = New System.Drawing.Point(160, 58)
        Me.lik008MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik008MSR010C020.Name = "lik008MSR010C020"
        Me.lik008MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik008MSR010C020.TabIndex = 7
        '
        'txt007MSR010C020
        '
        Me.txt007MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt007MSR010C020.Location = New System.Drawing.Point(160, 35)
        Me.txt007MSR010C020.MaxLength = 30
        Me.txt007MSR010C020.Name = "txt007MSR010C020"
        Me.txt007MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt007MSR010C020.TabIndex = 6
        Me.txt007MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk006MSR010C020
        '
        Me.chk006MSR010C020.Comment = "氏名(旧姓含む)"
        Me.chk006MSR010C020.LinkControls = New String() {"txt007MSR010C020", "lik008MSR010C020"}
        Me.chk006MSR010C020.Location = New System.Drawing.Point(20, 37)
        Me.chk006MSR010C020.Name = "chk006MSR010C020"
        Me.chk006MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk006MSR010C020.TabIndex = 5
        Me.chk006MSR010C020.Text = "氏名"
        Me.chk006MSR010C020.UseVisualStyleBackColor = True
        '
        'chk002MSR010C020
        '
        Me.chk002MSR010C020.LinkControls = New String() {"msk003MSR010C020", "msk005MSR010C020"}
        Me.chk002MSR010C020.Location = New System.Drawing.Point(20, 10)
        Me.chk002MSR010C020.Name = "chk002MSR010C020"
        Me.chk002MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk002MSR010C020.TabIndex = 1
        Me.chk002MSR010C020.Text = "患者番号"
        Me.chk002MSR010C020.UseVisualStyleBackColor = True
        '
        'tpg081MSR010C020
        '
        Me.tpg081MSR010C020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg081MSR010C020.Controls.Add(Me.lbl112MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num170MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl169MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num168MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk167MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk163MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb166MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb164MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl165MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk159MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb162MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.cmb160MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl161MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num158MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl157MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num156MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.chk155MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl154MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num153MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.lbl152MSR010C020)
        Me.tpg081MSR010C020.Controls.Add(Me.num151MSR010C020)

    End Sub
End Class
