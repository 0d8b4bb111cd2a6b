Partial Public Class MSR010C010
    Inherits MSR000C020

    '''<summary>
    '''コンポーネント デザイナーで必要です。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'num082MSR010C010
        '
        Me.num082MSR010C010.TabIndex = 59
        Me.num082MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl081MSR010C010
        '
        Me.lbl081MSR010C010.Location = New System.Drawing.Point(841, 65)
        Me.lbl081MSR010C010.Name = "lbl081MSR010C010"
        Me.lbl081MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl081MSR010C010.TabIndex = 58
        Me.lbl081MSR010C010.Text = "～"
        '
        'num080MSR010C010
        '
        Me.num080MSR010C010.CommaFormat = True
        Me.num080MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num080MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num080MSR010C010.Location = New System.Drawing.Point(706, 62)
        Me.num080MSR010C010.Maximum = "99999999999"
        Me.num080MSR010C010.MaxLength = 14
        Me.num080MSR010C010.Minimum = "0"
        Me.num080MSR010C010.Name = "num080MSR010C010"
        Me.num080MSR010C010.Size = New System.Drawing.Size(135, 22)
        Me.num080MSR010C010.TabIndex = 57
        Me.num080MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt084MSR010C010
        '
        Me.txt084MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt084MSR010C010.Location = New System.Drawing.Point(706, 89)
        Me.txt084MSR010C010.MaxLength = 20
        Me.txt084MSR010C010.Name = "txt084MSR010C010"
        Me.txt084MSR010C010.Size = New System.Drawing.Size(135, 22)
        Me.txt084MSR010C010.TabIndex = 61
        '
        'chk083MSR010C010
        '
        Me.chk083MSR010C010.Comment = "ＤＰＣ"
        Me.chk083MSR010C010.LinkControls = New String() {"txt084MSR010C010"}
        Me.chk083MSR010C010.Location = New System.Drawing.Point(566, 91)
        Me.chk083MSR010C010.Name = "chk083MSR010C010"
        Me.chk083MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk083MSR010C010.TabIndex = 60
        Me.chk083MSR010C010.Text = "ＤＰＣ"
        Me.chk083MSR010C010.UseVisualStyleBackColor = True
        '
        'chk079MSR010C010
        '
        Me.chk079MSR010C010.LinkControls = New String() {"num080MSR010C010", "num082MSR010C010"}
        Me.chk079MSR010C010.Location = New System.Drawing.Point(566, 64)
        Me.chk079MSR010C010.Name = "chk079MSR010C010"
        Me.chk079MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk079MSR010C010.TabIndex = 56
        Me.chk079MSR010C010.Text = "医療費"
        Me.chk079MSR010C010.UseVisualStyleBackColor = True
        '
        'chk076MSR010C010
        '
        Me.chk076MSR010C010.Comment = "兼科有無コード"
        Me.chk076MSR010C010.LinkControls = New String() {"cmb077MSR010C010"}
        Me.chk076MSR010C010.Location = New System.Drawing.Point(566, 37)
        Me.chk076MSR010C010.Name = "chk076MSR010C010"
        Me.chk076MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk076MSR010C010.TabIndex = 53
        Me.chk076MSR010C010.Text = "兼科有無"
        Me.chk076MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb077MSR010C010
        '
        Me.cmb077MSR010C010.ColWidths = New String() {"1", "4"}
        Me.cmb077MSR010C010.DisplayMember = "CHK_CD"
        Me.cmb077MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb077MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb077MSR010C010.DropDownWidth = 57
        Me.cmb077MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb077MSR010C010.LinkControl = "lbl078MSR010C010"
        Me.cmb077MSR010C010.Location = New System.Drawing.Point(706, 35)
        Me.cmb077MSR010C010.MaxLength = 1
        Me.cmb077MSR010C010.Name = "cmb077MSR010C010"
        Me.cmb077MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb077MSR010C010.TabIndex = 54
        Me.cmb077MSR010C010.ValueMember = "CHK_CD"
        '
        'lbl078MSR010C010
        '
        Me.lbl078MSR010C010.AutoEllipsis = True
        Me.lbl078MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl078MSR010C010.Location = New System.Drawing.Point(764, 36)
        Me.lbl078MSR010C010.Name = "lbl078MSR010C010"
        Me.lbl078MSR010C010.Size = New System.Drawing.Size(55, 20)
        Me.lbl078MSR010C010.TabIndex = 55
        Me.lbl078MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk073MSR010C010
        '
        Me.chk073MSR010C010.Comment = "転科有無コード"
        Me.chk073MSR010C010.LinkControls = New String() {"cmb074MSR010C010"}
        Me.chk073MSR010C010.Location = New System.Drawing.Point(566, 10)
        Me.chk073MSR010C010.Name = "chk073MSR010C010"
        Me.chk073MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk073MSR010C010.TabIndex = 50
        Me.chk073MSR010C010.Text = "転科有無"
        Me.chk073MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb074MSR010C010
        '
        Me.cmb074MSR010C010.ColWidths = New String() {"1", "4"}
        Me.cmb074MSR010C010.DisplayMember = "CHK_CD"
        Me.cmb074MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb074MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb074MSR010C010.DropDownWidth = 57
        Me.cmb074MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb074MSR010C010.LinkControl = "lbl075MSR010C010"
        Me.cmb074MSR010C010.Location = New System.Drawing.Point(706, 8)
        Me.cmb074MSR010C010.MaxLength = 1
        Me.cmb074MSR010C010.Name = "cmb074MSR010C010"
        Me.cmb074MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb074MSR010C010.TabIndex = 51
        Me.cmb074MSR010C010.ValueMember = "CHK_CD"
        '
        'lbl075MSR010C010
        '
        Me.lbl075MSR010C010.AutoEllipsis = True
        Me.lbl075MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl075MSR010C010.Location = New System.Drawing.Point(764, 9)
        Me.lbl075MSR010C010.Name = "lbl075MSR010C010"
        Me.lbl075MSR010C010.Size = New System.Drawing.Size(55, 20)
        Me.lbl075MSR010C010.TabIndex = 52
        Me.lbl075MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num072MSR010C010
        '
        Me.num072MSR010C010.CommaFormat = True
        Me.num072MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num072MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num072MSR010C010.Location = New System.Drawing.Point(263, 278)
        Me.num072MSR010C010.Maximum = "99999"
        Me.num072MSR010C010.MaxLength = 6
        Me.num072MSR010C010.Minimum = "0"
        Me.num072MSR010C010.Name = "num072MSR010C010"
        Me.num072MSR010C010.Size = New System.Drawing.Size(75, 22)
        Me.num072MSR010C010.TabIndex = 49
        Me.num072MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl071MSR010C010
        '
        Me.lbl071MSR010C010.Location = New System.Drawing.Point(237, 282)
        Me.lbl071MSR010C010.Name = "lbl071MSR010C010"
        Me.lbl071MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl071MSR010C010.TabIndex = 48
        Me.lbl071MSR010C010.Text = "～"
        '
        'num070MSR010C010
        '
        Me.num070MSR010C010.CommaFormat = True
        Me.num070MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num070MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num070MSR010C010.Location = New System.Drawing.Point(160, 278)
        Me.num070MSR010C010.Maximum = "99999"
        Me.num070MSR010C010.MaxLength = 6
        Me.num070MSR010C010.Minimum = "0"
        Me.num070MSR010C010.Name = "num070MSR010C010"
        Me.num070MSR010C010.Size = New System.Drawing.Size(75, 22)
        Me.num070MSR010C010.TabIndex = 47
        Me.num070MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk069MSR010C010
        '
        Me.chk069MSR010C010.Comment = "在院日数"
        Me.chk069MSR010C010.LinkControls = New String() {"num070MSR010C010", "num072MSR010C010"}
        Me.chk069MSR010C010.Location = New System.Drawing.Point(20, 280)
        Me.chk069MSR010C010.Name = "chk069MSR010C010"
        Me.chk069MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk069MSR010C010.TabIndex = 46
        Me.chk069MSR010C010.Text = "在院日数"
        Me.chk069MSR010C010.UseVisualStyleBackColor = True
        '
        'chk065MSR010C010
        '
        Me.chk065MSR010C010.Comment = "退院転帰コード"
        Me.chk065MSR010C010.LinkControls = New String() {"cmb066MSR010C010", "cmb068MSR010C010"}
        Me.chk065MSR010C010.Location = New System.Drawing.Point(20, 253)
        Me.chk065MSR010C010.Name = "chk065MSR010C010"
        Me.chk065MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk065MSR010C010.TabIndex = 42
        Me.chk065MSR010C010.Text = "退院転帰"
        Me.chk065MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb068MSR010C010
        '
        Me.cmb068MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb068MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb068MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb068MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb068MSR010C010.DropDownWidth = 48
        Me.cmb068MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb068MSR010C010.Location = New System.Drawing.Point(391, 251)
        Me.cmb068MSR010C010.MaxLength = 3
        Me.cmb068MSR010C010.Name = "cmb068MSR010C010"
        Me.cmb068MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb068MSR010C010.TabIndex = 45
        Me.cmb068MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb066MSR010C010
        '
        Me.cmb066MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb066MSR010C010.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb066MSR010C010.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb066MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb066MSR010C010.DropDownWidth = 188
        Me.cmb066MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb066MSR010C010.LinkControl = "lbl067MSR010C010"
        Me.cmb066MSR010C010.Location = New System.Drawing.Point(160, 251)
        Me.cmb066MSR010C010.MaxLength = 2
        Me.cmb066MSR010C010.Name = "cmb066MSR010C010"
        Me.cmb066MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb066MSR010C010.TabIndex = 43
        Me.cmb066MSR010C010.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl067MSR010C010
        '
        Me.lbl067MSR010C010.AutoEllipsis = True
        Me.lbl067MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl067MSR010C010.Location = New System.Drawing.Point(218, 252)
        Me.lbl067MSR010C010.Name = "lbl067MSR010C010"
        Me.lbl067MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl067MSR010C010.TabIndex = 44
        Me.lbl067MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk061MSR010C010
        '
        Me.chk061MSR010C010.Comment = "退院経路コード"
        Me.chk061MSR010C010.LinkControls = New String() {"cmb062MSR010C010", "cmb064MSR010C010"}
        Me.chk061MSR010C010.Location = New System.Drawing.Point(20, 226)
        Me.chk061MSR010C010.Name = "chk061MSR010C010"
        Me.chk061MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk061MSR010C010.TabIndex = 38
        Me.chk061MSR010C010.Text = "退院経路"
        Me.chk061MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb064MSR010C010
        '
        Me.cmb064MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb064MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb064MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb064MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb064MSR010C010.DropDownWidth = 48
        Me.cmb064MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb064MSR010C010.Location = New System.Drawing.Point(391, 224)
        Me.cmb064MSR010C010.MaxLength = 3
        Me.cmb064MSR010C010.Name = "cmb064MSR010C010"
        Me.cmb064MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb064MSR010C010.TabIndex = 41
        Me.cmb064MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb062MSR010C010
        '
        Me.cmb062MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb062MSR010C010.DisplayMember = "OUT_HSP_CNL_CD"
        Me.cmb062MSR010C010.DisplayMemberEx = "OUT_HSP_CNL_NM"
        Me.cmb062MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb062MSR010C010.DropDownWidth = 188
        Me.cmb062MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb062MSR010C010.LinkControl = "lbl063MSR010C010"
        Me.cmb062MSR010C010.Location = New System.Drawing.Point(160, 224)
        Me.cmb062MSR010C010.MaxLength = 2
        Me.cmb062MSR010C010.Name = "cmb062MSR010C010"
        Me.cmb062MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb062MSR010C010.TabIndex = 39
        Me.cmb062MSR010C010.ValueMember = "OUT_HSP_CNL_CD"
        '
        'lbl063MSR010C010
        '
        Me.lbl063MSR010C010.AutoEllipsis = True
        Me.lbl063MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl063MSR010C010.Location = New System.Drawing.Point(218, 225)
        Me.lbl063MSR010C010.Name = "lbl063MSR010C010"
        Me.lbl063MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl063MSR010C010.TabIndex = 40
        Me.lbl063MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl060MSR010C010
        '
        Me.lbl060MSR010C010.Location = New System.Drawing.Point(491, 201)
        Me.lbl060MSR010C010.Name = "lbl060MSR010C010"
        Me.lbl060MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl060MSR010C010.TabIndex = 37
        Me.lbl060MSR010C010.Text = "月"
        '
        'num059MSR010C010
        '
        Me.num059MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num059MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num059MSR010C010.Location = New System.Drawing.Point(434, 197)
        Me.num059MSR010C010.Maximum = "99"
        Me.num059MSR010C010.MaxLength = 2
        Me.num059MSR010C010.Minimum = "0"
        Me.num059MSR010C010.Name = "num059MSR010C010"
        Me.num059MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num059MSR010C010.TabIndex = 36
        Me.num059MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl058MSR010C010
        '
        Me.lbl058MSR010C010.Location = New System.Drawing.Point(408, 201)
        Me.lbl058MSR010C010.Name = "lbl058MSR010C010"
        Me.lbl058MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl058MSR010C010.TabIndex = 35
        Me.lbl058MSR010C010.Text = "歳"
        '
        'num057MSR010C010
        '
        Me.num057MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num057MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num057MSR010C010.Location = New System.Drawing.Point(351, 197)
        Me.num057MSR010C010.Maximum = "999"
        Me.num057MSR010C010.MaxLength = 3
        Me.num057MSR010C010.Minimum = "0"
        Me.num057MSR010C010.Name = "num057MSR010C010"
        Me.num057MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num057MSR010C010.TabIndex = 34
        Me.num057MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl056MSR010C010
        '
        Me.lbl056MSR010C010.Location = New System.Drawing.Point(325, 201)
        Me.lbl056MSR010C010.Name = "lbl056MSR010C010"
        Me.lbl056MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl056MSR010C010.TabIndex = 33
        Me.lbl056MSR010C010.Text = "～"
        '
        'lbl055MSR010C010
        '
        Me.lbl055MSR010C010.Location = New System.Drawing.Point(300, 201)
        Me.lbl055MSR010C010.Name = "lbl055MSR010C010"
        Me.lbl055MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl055MSR010C010.TabIndex = 32
        Me.lbl055MSR010C010.Text = "月"
        '
        'num054MSR010C010
        '
        Me.num054MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num054MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num054MSR010C010.Location = New System.Drawing.Point(243, 197)
        Me.num054MSR010C010.Maximum = "99"
        Me.num054MSR010C010.MaxLength = 2
        Me.num054MSR010C010.Minimum = "0"
        Me.num054MSR010C010.Name = "num054MSR010C010"
        Me.num054MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num054MSR010C010.TabIndex = 31
        Me.num054MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl053MSR010C010
        '
        Me.lbl053MSR010C010.Location = New System.Drawing.Point(217, 201)
        Me.lbl053MSR010C010.Name = "lbl053MSR010C010"
        Me.lbl053MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl053MSR010C010.TabIndex = 30
        Me.lbl053MSR010C010.Text = "歳"
        '
        'num052MSR010C010
        '
        Me.num052MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num052MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num052MSR010C010.Location = New System.Drawing.Point(160, 197)
        Me.num052MSR010C010.Maximum = "999"
        Me.num052MSR010C010.MaxLength = 3
        Me.num052MSR010C010.Minimum = "0"
        Me.num052MSR010C010.Name = "num052MSR010C010"
        Me.num052MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num052MSR010C010.TabIndex = 29
        Me.num052MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk051MSR010C010
        '
        Me.chk051MSR010C010.Comment = "退院時年齢"
        Me.chk051MSR010C010.LinkControls = New String() {"num052MSR010C010", "num054MSR010C010", "num057MSR010C010", "num059MSR010C010"}
        Me.chk051MSR010C010.Location = New System.Drawing.Point(20, 199)
        Me.chk051MSR010C010.Name = "chk051MSR010C010"
        Me.chk051MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk051MSR010C010.TabIndex = 28
        Me.chk051MSR010C010.Text = "退院時年齢"
        Me.chk051MSR010C010.UseVisualStyleBackColor = True
        '
        'dte050MSR010C010
        '
        Me.dte050MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte050MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte050MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte050MSR010C010.Location = New System.Drawing.Point(298, 170)
        Me.dte050MSR010C010.Name = "dte050MSR010C010"
        Me.dte050MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte050MSR010C010.TabIndex = 27
        '
        'dte048MSR010C010
        '
        Me.dte048MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte048MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte048MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte048MSR010C010.Location = New System.Drawing.Point(160, 170)
        Me.dte048MSR010C010.Name = "dte048MSR010C010"
        Me.dte048MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte048MSR010C010.TabIndex = 25
        Me.dte048MSR010C010.ToDateLinkControl = "dte050MSR010C010"
        '
        'lbl049MSR010C010
        '
        Me.lbl049MSR010C010.Location = New System.Drawing.Point(272, 175)
        Me.lbl049MSR010C010.Name = "lbl049MSR010C010"
        Me.lbl049MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl049MSR010C010.TabIndex = 26
        Me.lbl049MSR010C010.Text = "～"
        '
        'chk047MSR010C010
        '
        Me.chk047MSR010C010.Comment = "退院日"
        Me.chk047MSR010C010.LinkControls = New String() {"dte048MSR010C010", "dte050MSR010C010"}
        Me.chk047MSR010C010.Location = New System.Drawing.Point(20, 172)
        Me.chk047MSR010C010.Name = "chk047MSR010C010"
        Me.chk047MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk047MSR010C010.TabIndex = 24
        Me.chk047MSR010C010.Text = "退院日"
        Me.chk047MSR010C010.UseVisualStyleBackColor = True
        '
        'dte046MSR010C010
        '
        Me.dte046MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte046MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte046MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte046MSR010C010.Location = New System.Drawing.Point(298, 143)
        Me.dte046MSR010C010.Name = "dte046MSR010C010"
        Me.dte046MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte046MSR010C010.TabIndex = 23
        '
        'dte044MSR010C010
        '
        Me.dte044MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte044MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte044MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte044MSR010C010.Location = New System.Drawing.Point(160, 143)
        Me.dte044MSR010C010.Name = "dte044MSR010C010"
        Me.dte044MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte044MSR010C010.TabIndex = 21
        Me.dte044MSR010C010.ToDateLinkControl = "dte046MSR010C010"
        '
        'lbl045MSR010C010
        '
        Me.lbl045MSR010C010.Location = New System.Drawing.Point(272, 148)
        Me.lbl045MSR010C010.Name = "lbl045MSR010C010"
        Me.lbl045MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl045MSR010C010.TabIndex = 22
        Me.lbl045MSR010C010.Text = "～"
        '
        'chk043MSR010C010
        '
        Me.chk043MSR010C010.Comment = "入院日"
        Me.chk043MSR010C010.LinkControls = New String() {"dte044MSR010C010", "dte046MSR010C010"}
        Me.chk043MSR010C010.Location = New System.Drawing.Point(20, 145)
        Me.chk043MSR010C010.Name = "chk043MSR010C010"
        Me.chk043MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk043MSR010C010.TabIndex = 20
        Me.chk043MSR010C010.Text = "入院日"
        Me.chk043MSR010C010.UseVisualStyleBackColor = True
        '
        'chk039MSR010C010
        '
        Me.chk039MSR010C010.Comment = "入院経路コード"
        Me.chk039MSR010C010.LinkControls = New String() {"cmb040MSR010C010", "cmb042MSR010C010"}
        Me.chk039MSR010C010.Location = New System.Drawing.Point(20, 118)
        Me.chk039MSR010C010.Name = "chk039MSR010C010"
        Me.chk039MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk039MSR010C010.TabIndex = 16
        Me.chk039MSR010C010.Text = "入院経路"
        Me.chk039MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb042MSR010C010
        '
        Me.cmb042MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb042MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb042MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb042MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb042MSR010C010.DropDownWidth = 48
        Me.cmb042MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb042MSR010C010.Location = New System.Drawing.Point(391, 116)
        Me.cmb042MSR010C010.MaxLength = 3
        Me.cmb042MSR010C010.Name = "cmb042MSR010C010"
        Me.cmb042MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb042MSR010C010.TabIndex = 19
        Me.cmb042MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb040MSR010C010
        '
        Me.cmb040MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb040MSR010C010.DisplayMember = "HSP_CNL_CD"
        Me.cmb040MSR010C010.DisplayMemberEx = "HSP_CNL_NM"
        Me.cmb040MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb040MSR010C010.DropDownWidth = 188
        Me.cmb040MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb040MSR010C010.LinkControl = "lbl041MSR010C010"
        Me.cmb040MSR010C010.Location = New System.Drawing.Point(160, 116)
        Me.cmb040MSR010C010.MaxLength = 2
        Me.cmb040MSR010C010.Name = "cmb040MSR010C010"
        Me.cmb040MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb040MSR010C010.TabIndex = 17
        Me.cmb040MSR010C010.ValueMember = "HSP_CNL_CD"
        '
        'lbl041MSR010C010
        '
        Me.lbl041MSR010C010.AutoEllipsis = True
        Me.lbl041MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl041MSR010C010.Location = New System.Drawing.Point(218, 117)
        Me.lbl041MSR010C010.Name = "lbl041MSR010C010"
        Me.lbl041MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl041MSR010C010.TabIndex = 18
        Me.lbl041MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn036MSR010C010
        '
        Me.btn036MSR010C010.Location = New System.Drawing.Point(37, 89)
        Me.btn036MSR010C010.Name = "btn036MSR010C010"
        Me.btn036MSR010C010.Size = New System.Drawing.Size(95, 23)
        Me.btn036MSR010C010.TabIndex = 13
        Me.btn036MSR010C010.TabStop = False
        Me.btn036MSR010C010.Text = "医師(代表)"
        Me.btn036MSR010C010.UseVisualStyleBackColor = True
        '
        'lbl038MSR010C010
        '
        Me.lbl038MSR010C010.AutoEllipsis = True
        Me.lbl038MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl038MSR010C010.Location = New System.Drawing.Point(256, 90)
        Me.lbl038MSR010C010.Name = "lbl038MSR010C010"
        Me.lbl038MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl038MSR010C010.TabIndex = 15
        Me.lbl038MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb037MSR010C010
        '
        Me.cmb037MSR010C010.ColWidths = New String() {"8", "20"}
        Me.cmb037MSR010C010.DisplayMember = "STAFF_CD"
        Me.cmb037MSR010C010.DisplayMemberEx = "STAFF_NM"
        Me.cmb037MSR010C010.DoctorFlg = True
        Me.cmb037MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb037MSR010C010.DropDownWidth = 204
        Me.cmb037MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb037MSR010C010.LinkControl = "lbl038MSR010C010"
        Me.cmb037MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.cmb037MSR010C010.MaxLength = 8
        Me.cmb037MSR010C010.Name = "cmb037MSR010C010"
        Me.cmb037MSR010C010.Size = New System.Drawing.Size(93, 23)
        Me.cmb037MSR010C010.StaffCombo = True
        Me.cmb037MSR010C010.TabIndex = 14
        Me.cmb037MSR010C010.ValueMember = "STAFF_CD"
        '
        'chk035MSR010C010
        '
        Me.chk035MSR010C010.Comment = "医師コード"
        Me.chk035MSR010C010.LinkControls = New String() {"cmb037MSR010C010", "btn036MSR010C010"}
        Me.chk035MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk035MSR010C010.Name = "chk035MSR010C010"
        Me.chk035MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk035MSR010C010.TabIndex = 12
        Me.chk035MSR010C010.Tag = "　"
        Me.chk035MSR010C010.UseVisualStyleBackColor = True
        '
        'chk032MSR010C010
        '
        Me.chk032MSR010C010.Comment = "病棟コード"
        Me.chk032MSR010C010.LinkControls = New String() {"cmb033MSR010C010"}
        Me.chk032MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk032MSR010C010.Name = "chk032MSR010C010"
        Me.chk032MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk032MSR010C010.TabIndex = 9
        Me.chk032MSR010C010.Text = "病棟(主病棟)"
        Me.chk032MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb033MSR010C010
        '
        Me.cmb033MSR010C010.ColWidths = New String() {"3", "16"}
        Me.cmb033MSR010C010.DisplayMember = "WARD_CD"
        Me.cmb033MSR010C010.DisplayMemberEx = "WARD_NM"
        Me.cmb033MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb033MSR010C010.DropDownWidth = 165
        Me.cmb033MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb033MSR010C010.LinkControl = "lbl034MSR010C010"
        Me.cmb033MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.cmb033MSR010C010.MaxLength = 3
        Me.cmb033MSR010C010.Name = "cmb033MSR010C010"
        Me.cmb033MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb033MSR010C010.TabIndex = 10
        Me.cmb033MSR010C010.ValueMember = "WARD_CD"
        '
        'lbl034MSR010C010
        '
        Me.lbl034MSR010C010.AutoEllipsis = True
        Me.lbl034MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034MSR010C010.Location = New System.Drawing.Point(218, 63)
        Me.lbl034MSR010C010.Name = "lbl034MSR010C010"
        Me.lbl034MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl034MSR010C010.TabIndex = 11
        Me.lbl034MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk028MSR010C010
        '
        Me.chk028MSR010C010.Comment = "診療科コード"
        Me.chk028MSR010C010.LinkControls = New String() {"cmb029MSR010C010", "cmb031MSR010C010"}
        Me.chk028MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk028MSR010C010.Name = "chk028MSR010C010"
        Me.chk028MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk028MSR010C010.TabIndex = 5
        Me.chk028MSR010C010.Text = "診療科(主科)"
        Me.chk028MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb031MSR010C010
        '
        Me.cmb031MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb031MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb031MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb031MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb031MSR010C010.DropDownWidth = 48
        Me.cmb031MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb031MSR010C010.Location = New System.Drawing.Point(356, 35)
        Me.cmb031MSR010C010.MaxLength = 3
        Me.cmb031MSR010C010.Name = "cmb031MSR010C010"
        Me.cmb031MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb031MSR010C010.TabIndex = 8
        Me.cmb031MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb029MSR010C010
        '
        Me.cmb029MSR010C010.ColWidths = New String() {"2", "16"}
        Me.cmb029MSR010C010.DisplayMember = "DEPT_CD"
        Me.cmb029MSR010C010.DisplayMemberEx = "DEPT_NM"
        Me.cmb029MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb029MSR010C010.DropDownWidth = 157
        Me.cmb029MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb029MSR010C010.LinkControl = "lbl030MSR010C010"
        Me.cmb029MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.cmb029MSR010C010.MaxLength = 2
        Me.cmb029MSR010C010.Name = "cmb029MSR010C010"
        Me.cmb029MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb029MSR010C010.TabIndex = 6
        Me.cmb029MSR010C010.ValueMember = "DEPT_CD"
        '
        'lbl030MSR010C010
        '
        Me.lbl030MSR010C010.AutoEllipsis = True
        Me.lbl030MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MSR010C010.Location = New System.Drawing.Point(218, 36)
        Me.lbl030MSR010C010.Name = "lbl030MSR010C010"
        Me.lbl030MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl030MSR010C010.TabIndex = 7
        Me.lbl030MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk027MSR010C010
        '
        Me.msk027MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk027MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk027MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk027MSR010C010.Location = New System.Drawing.Point(274, 8)
        Me.msk027MSR010C010.Mask = "CCCCCCCCCC"
        Me.msk027MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk027MSR010C010.Name = "msk027MSR010C010"
        Me.msk027MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk027MSR010C010.TabIndex = 4
        '
        'msk025MSR010C010
        '
        Me.msk025MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk025MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk025MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk025MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.msk025MSR010C010.Mask = "CCCCCCCCCC"
        Me.msk025MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk025MSR010C010.Name = "msk025MSR010C010"
        Me.msk025MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk025MSR010C010.TabIndex = 2
        '
        'lbl026MSR010C010
        '
        Me.lbl026MSR010C010.Location = New System.Drawing.Point(248, 12)
        Me.lbl026MSR010C010.Name = "lbl026MSR010C010"
        Me.lbl026MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl026MSR010C010.TabIndex = 3
        Me.lbl026MSR010C010.Text = "～"
        '
        'chk024MSR010C010
        '
        Me.chk024MSR010C010.LinkControls = New String() {"msk025MSR010C010", "msk027MSR010C010"}
        Me.chk024MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk024MSR010C010.Name = "chk024MSR010C010"
        Me.chk024MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk024MSR010C010.TabIndex = 1
        Me.chk024MSR010C010.Text = "病歴番号"
        Me.chk024MSR010C010.UseVisualStyleBackColor = True
        '
        'tpg085MSR010C010
        '
        Me.tpg085MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg085MSR010C010.Controls.Add(Me.dte182MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.dte180MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl181MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk179MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.dte178MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.dte176MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl177MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk175MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.num163MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl162MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.num161MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk160MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.num125MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl124MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.num123MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk122MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb121MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk118MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb119MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl120MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.msk117MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.msk115MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl116MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk114MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.btn172MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl174MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb173MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk171MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.dte170MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.dte168MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl169MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk167MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk164MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb165MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl166MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl147MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.num159MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl158MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.num157MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk156MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk152MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb155MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb153MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl154MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk148MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb151MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb149MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl150MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.num146MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl145MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.num144MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl143MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl142MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.num141MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl140MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.num139MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk138MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.dte137MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.dte135MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl136MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk134MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.dte133MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.dte131MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl132MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk130MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.chk126MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb129MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb127MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.lbl128MSR010C010)
        Me.tpg085MSR010C010.Controls.Add(Me.cmb106MSR010C010)
    End Sub

End Class
