Partial Public Class MSR010C070
    Inherits MSR000C030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'tpg042MSR010C070
        '
        Me.tpg042MSR010C070.Controls.Add(Me.chk053MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num052MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.lbl051MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num050MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.cmb049MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.chk048MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num047MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.lbl046MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num045MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.cmb044MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.chk043MSR010C070)
        Me.tpg042MSR010C070.Location = New System.Drawing.Point(4, 25)
        Me.tpg042MSR010C070.Name = "tpg042MSR010C070"
        Me.tpg042MSR010C070.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg042MSR010C070.Size = New System.Drawing.Size(1132, 411)
        Me.tpg042MSR010C070.TabIndex = 1
        Me.tpg042MSR010C070.Text = "補足２－数字"
        '
        'num092MSR010C070
        '
        Me.num092MSR010C070.DecimalPlaces = -1
        Me.num092MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num092MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num092MSR010C070.Location = New System.Drawing.Point(970, 116)
        Me.num092MSR010C070.Maximum = "9999999999"
        Me.num092MSR010C070.MaxLength = 11
        Me.num092MSR010C070.Minimum = "-9999999999"
        Me.num092MSR010C070.MinusFormat = True
        Me.num092MSR010C070.Name = "num092MSR010C070"
        Me.num092MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num092MSR010C070.TabIndex = 50
        Me.num092MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl091MSR010C070
        '
        Me.lbl091MSR010C070.Location = New System.Drawing.Point(946, 119)
        Me.lbl091MSR010C070.Name = "lbl091MSR010C070"
        Me.lbl091MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl091MSR010C070.TabIndex = 49
        Me.lbl091MSR010C070.Text = "～"
        '
        'num090MSR010C070
        '
        Me.num090MSR010C070.DecimalPlaces = -1
        Me.num090MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num090MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num090MSR010C070.Location = New System.Drawing.Point(848, 116)
        Me.num090MSR010C070.Maximum = "9999999999"
        Me.num090MSR010C070.MaxLength = 11
        Me.num090MSR010C070.Minimum = "-9999999999"
        Me.num090MSR010C070.MinusFormat = True
        Me.num090MSR010C070.Name = "num090MSR010C070"
        Me.num090MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num090MSR010C070.TabIndex = 48
        Me.num090MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb089MSR010C070
        '
        Me.cmb089MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb089MSR010C070.Comment = ""
        Me.cmb089MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb089MSR010C070.DisplayMemberEx = ""
        Me.cmb089MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb089MSR010C070.DropDownWidth = 241
        Me.cmb089MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb089MSR010C070.FormattingEnabled = True
        Me.cmb089MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb089MSR010C070.LinkControl = ""
        Me.cmb089MSR010C070.Location = New System.Drawing.Point(583, 116)
        Me.cmb089MSR010C070.MaxLength = 30
        Me.cmb089MSR010C070.Name = "cmb089MSR010C070"
        Me.cmb089MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb089MSR010C070.TabIndex = 47
        Me.cmb089MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk088MSR010C070
        '
        Me.chk088MSR010C070.AutoSize = True
        Me.chk088MSR010C070.Comment = ""
        Me.chk088MSR010C070.LinkControls = New String() {"cmb089MSR010C070", "num090MSR010C070", "num092MSR010C070"}
        Me.chk088MSR010C070.Location = New System.Drawing.Point(566, 120)
        Me.chk088MSR010C070.Name = "chk088MSR010C070"
        Me.chk088MSR010C070.Size = New System.Drawing.Size(15, 14)
        Me.chk088MSR010C070.TabIndex = 46
        Me.chk088MSR010C070.UseVisualStyleBackColor = True
        '
        'num087MSR010C070
        '
        Me.num087MSR010C070.DecimalPlaces = -1
        Me.num087MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num087MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num087MSR010C070.Location = New System.Drawing.Point(970, 89)
        Me.num087MSR010C070.Maximum = "9999999999"
        Me.num087MSR010C070.MaxLength = 11
        Me.num087MSR010C070.Minimum = "-9999999999"
        Me.num087MSR010C070.MinusFormat = True
        Me.num087MSR010C070.Name = "num087MSR010C070"
        Me.num087MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num087MSR010C070.TabIndex = 45
        Me.num087MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl086MSR010C070
        '
        Me.lbl086MSR010C070.Location = New System.Drawing.Point(946, 92)
        Me.lbl086MSR010C070.Name = "lbl086MSR010C070"
        Me.lbl086MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl086MSR010C070.TabIndex = 44
        Me.lbl086MSR010C070.Text = "～"
        '
        'num085MSR010C070
        '
        Me.num085MSR010C070.DecimalPlaces = -1
        Me.num085MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num085MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num085MSR010C070.Location = New System.Drawing.Point(848, 89)
        Me.num085MSR010C070.Maximum = "9999999999"
        Me.num085MSR010C070.MaxLength = 11
        Me.num085MSR010C070.Minimum = "-9999999999"
        Me.num085MSR010C070.MinusFormat = True
        Me.num085MSR010C070.Name = "num085MSR010C070"
        Me.num085MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num085MSR010C070.TabIndex = 43
        Me.num085MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb084MSR010C070
        '
        Me.cmb084MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb084MSR010C070.Comment = ""
        Me.cmb084MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb084MSR010C070.DisplayMemberEx = ""
        Me.cmb084MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb084MSR010C070.DropDownWidth = 241
        Me.cmb084MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb084MSR010C070.FormattingEnabled = True
        Me.cmb084MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb084MSR010C070.LinkControl = ""
        Me.cmb084MSR010C070.Location = New System.Drawing.Point(583, 89)
        Me.cmb084MSR010C070.MaxLength = 30
        Me.cmb084MSR010C070.Name = "cmb084MSR010C070"
        Me.cmb084MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb084MSR010C070.TabIndex = 42
        Me.cmb084MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk083MSR010C070
        '
        Me.chk083MSR010C070.AutoSize = True
        Me.chk083MSR010C070.Comment = ""
        Me.chk083MSR010C070.LinkControls = New String() {"cmb084MSR010C070", "num085MSR010C070", "num087MSR010C070"}
        Me.chk083MSR010C070.Location = New System.Drawing.Point(566, 93)
        Me.chk083MSR010C070.Name = "chk083MSR010C070"
        Me.chk083MSR010C070.Size = New System.Drawing.Size(15, 14)
        Me.chk083MSR010C070.TabIndex = 41
        Me.chk083MSR010C070.UseVisualStyleBackColor = True
        '
        'num082MSR010C070
        '
        Me.num082MSR010C070.DecimalPlaces = -1
        Me.num082MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num082MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num082MSR010C070.Location = New System.Drawing.Point(970, 62)
        Me.num082MSR010C070.Maximum = "9999999999"
        Me.num082MSR010C070.MaxLength = 11
        Me.num082MSR010C070.Minimum = "-9999999999"
        Me.num082MSR010C070.MinusFormat = True
        Me.num082MSR010C070.Name = "num082MSR010C070"
        Me.num082MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num082MSR010C070.TabIndex = 40
        Me.num082MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl081MSR010C070
        '
        Me.lbl081MSR010C070.Location = New System.Drawing.Point(946, 65)
        Me.lbl081MSR010C070.Name = "lbl081MSR010C070"
        Me.lbl081MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl081MSR010C070.TabIndex = 39
        Me.lbl081MSR010C070.Text = "～"
        '
        'num080MSR010C070
        '
        Me.num080MSR010C070.DecimalPlaces = -1
        Me.num080MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num080MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num080MSR010C070.Location = New System.Drawing.Point(848, 62)
        Me.num080MSR010C070.Maximum = "9999999999"
        Me.num080MSR010C070.MaxLength = 11
        Me.num080MSR010C070.Minimum = "-9999999999"
        Me.num080MSR010C070.MinusFormat = True
        Me.num080MSR010C070.Name = "num080MSR010C070"
        Me.num080MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num080MSR010C070.TabIndex = 38
        Me.num080MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb079MSR010C070
        '
        Me.cmb079MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb079MSR010C070.Comment = ""
        Me.cmb079MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb079MSR010C070.DisplayMemberEx = ""
        Me.cmb079MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb079MSR010C070.DropDownWidth = 241
        Me.cmb079MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb079MSR010C070.FormattingEnabled = True
        Me.cmb079MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb079MSR010C070.LinkControl = ""
        Me.cmb079MSR010C070.Location = New System.Drawing.Point(583, 62)
        Me.cmb079MSR010C070.MaxLength = 30
        Me.cmb079MSR010C070.Name = "cmb079MSR010C070"
        Me.cmb079MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb079MSR010C070.TabIndex = 37
        Me.cmb079MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk078MSR010C070
        '
        Me.chk078MSR010C070.AutoSize = True
        Me.chk078MSR010C070.Comment = ""
        Me.chk078MSR010C070.LinkControls = New String() {"cmb079MSR010C070", "num080MSR010C070", "num082MSR010C070"}
        Me.chk078MSR010C070.Location = New System.Drawing.Point(566, 66)
        Me.chk078MSR010C070.Name = "chk078MSR010C070"
        Me.chk078MSR010C070.Size = New System.Drawing.Size(15, 14)
        Me.chk078MSR010C070.TabIndex = 36
        Me.chk078MSR010C070.UseVisualStyleBackColor = True
        '
        'num077MSR010C070
        '
        Me.num077MSR010C070.DecimalPlaces = -1
        Me.num077MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num077MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num077MSR010C070.Location = New System.Drawing.Point(970, 35)
        Me.num077MSR010C070.Maximum = "9999999999"
        Me.num077MSR010C070.MaxLength = 11
        Me.num077MSR010C070.Minimum = "-9999999999"
        Me.num077MSR010C070.MinusFormat = True
        Me.num077MSR010C070.Name = "num077MSR010C070"
        Me.num077MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num077MSR010C070.TabIndex = 35
        Me.num077MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl076MSR010C070
        '
        Me.lbl076MSR010C070.Location = New System.Drawing.Point(946, 38)
        Me.lbl076MSR010C070.Name = "lbl076MSR010C070"
        Me.lbl076MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl076MSR010C070.TabIndex = 34
        Me.lbl076MSR010C070.Text = "～"
        '
        'num075MSR010C070
        '
        Me.num075MSR010C070.DecimalPlaces = -1
        Me.num075MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num075MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num075MSR010C070.Location = New System.Drawing.Point(848, 35)
        Me.num075MSR010C070.Maximum = "9999999999"
        Me.num075MSR010C070.MaxLength = 11
        Me.num075MSR010C070.Minimum = "-9999999999"
        Me.num075MSR010C070.MinusFormat = True
        Me.num075MSR010C070.Name = "num075MSR010C070"
        Me.num075MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num075MSR010C070.TabIndex = 33
        Me.num075MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb074MSR010C070
        '
        Me.cmb074MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb074MSR010C070.Comment = ""
        Me.cmb074MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb074MSR010C070.DisplayMemberEx = ""
        Me.cmb074MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb074MSR010C070.DropDownWidth = 241
        Me.cmb074MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb074MSR010C070.FormattingEnabled = True
        Me.cmb074MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb074MSR010C070.LinkControl = ""
        Me.cmb074MSR010C070.Location = New System.Drawing.Point(583, 35)
        Me.cmb074MSR010C070.MaxLength = 30
        Me.cmb074MSR010C070.Name = "cmb074MSR010C070"
        Me.cmb074MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb074MSR010C070.TabIndex = 32
        Me.cmb074MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk073MSR010C070
        '
        Me.chk073MSR010C070.AutoSize = True
        Me.chk073MSR010C070.Comment = ""
        Me.chk073MSR010C070.LinkControls = New String() {"cmb074MSR010C070", "num075MSR010C070", "num077MSR010C070"}
        Me.chk073MSR010C070.Location = New System.Drawing.Point(566, 39)
        Me.chk073MSR010C070.Name = "chk073MSR010C070"
        Me.chk073MSR010C070.Size = New System.Drawing.Size(15, 14)
        Me.chk073MSR010C070.TabIndex = 31
        Me.chk073MSR010C070.UseVisualStyleBackColor = True
        '
        'num072MSR010C070
        '
        Me.num072MSR010C070.DecimalPlaces = -1
        Me.num072MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num072MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num072MSR010C070.Location = New System.Drawing.Point(970, 8)
        Me.num072MSR010C070.Maximum = "9999999999"
        Me.num072MSR010C070.MaxLength = 11
        Me.num072MSR010C070.Minimum = "-9999999999"
        Me.num072MSR010C070.MinusFormat = True
        Me.num072MSR010C070.Name = "num072MSR010C070"
        Me.num072MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num072MSR010C070.TabIndex = 30
        Me.num072MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl071MSR010C070
        '
        Me.lbl071MSR010C070.Location = New System.Drawing.Point(946, 12)
        Me.lbl071MSR010C070.Name = "lbl071MSR010C070"
        Me.lbl071MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl071MSR010C070.TabIndex = 29
        Me.lbl071MSR010C070.Text = "～"
        '
        'num070MSR010C070
        '
        Me.num070MSR010C070.DecimalPlaces = -1
        Me.num070MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num070MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num070MSR010C070.Location = New System.Drawing.Point(848, 8)
        Me.num070MSR010C070.Maximum = "9999999999"
        Me.num070MSR010C070.MaxLength = 11
        Me.num070MSR010C070.Minimum = "-9999999999"
        Me.num070MSR010C070.MinusFormat = True
        Me.num070MSR010C070.Name = "num070MSR010C070"
        Me.num070MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num070MSR010C070.TabIndex = 28
        Me.num070MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb069MSR010C070
        '
        Me.cmb069MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb069MSR010C070.Comment = ""
        Me.cmb069MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb069MSR010C070.DisplayMemberEx = ""
        Me.cmb069MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb069MSR010C070.DropDownWidth = 241
        Me.cmb069MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb069MSR010C070.FormattingEnabled = True
        Me.cmb069MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb069MSR010C070.LinkControl = ""
        Me.cmb069MSR010C070.Location = New System.Drawing.Point(583, 8)
        Me.cmb069MSR010C070.MaxLength = 30
        Me.cmb069MSR010C070.Name = "cmb069MSR010C070"
        Me.cmb069MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb069MSR010C070.TabIndex = 27
        Me.cmb069MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk068MSR010C070
        '
        Me.chk068MSR010C070.AutoSize = True
        Me.chk068MSR010C070.Comment = ""
        Me.chk068MSR010C070.LinkControls = New String() {"cmb069MSR010C070", "num070MSR010C070", "num072MSR010C070"}
        Me.chk068MSR010C070.Location = New System.Drawing.Point(566, 12)
        Me.chk068MSR010C070.Name = "chk068MSR010C070"
        Me.chk068MSR010C070.Size = New System.Drawing.Size(15, 14)
        Me.chk068MSR010C070.TabIndex = 26
        Me.chk068MSR010C070.UseVisualStyleBackColor = True
        '
        'num067MSR010C070
        '
        Me.num067MSR010C070.DecimalPlaces = -1
        Me.num067MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num067MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num067MSR010C070.Location = New System.Drawing.Point(424, 116)
        Me.num067MSR010C070.Maximum = "9999999999"
        Me.num067MSR010C070.MaxLength = 11
        Me.num067MSR010C070.Minimum = "-9999999999"
        Me.num067MSR010C070.MinusFormat = True
        Me.num067MSR010C070.Name = "num067MSR010C070"
        Me.num067MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num067MSR010C070.TabIndex = 25
        Me.num067MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl066MSR010C070
        '
        Me.lbl066MSR010C070.Location = New System.Drawing.Point(400, 119)
        Me.lbl066MSR010C070.Name = "lbl066MSR010C070"
        Me.lbl066MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl066MSR010C070.TabIndex = 24
        Me.lbl066MSR010C070.Text = "～"
        '
        'num065MSR010C070
        '
        Me.num065MSR010C070.DecimalPlaces = -1
        Me.num065MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num065MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num065MSR010C070.Location = New System.Drawing.Point(302, 116)
        Me.num065MSR010C070.Maximum = "9999999999"
        Me.num065MSR010C070.MaxLength = 11
        Me.num065MSR010C070.Minimum = "-9999999999"
        Me.num065MSR010C070.MinusFormat = True
        Me.num065MSR010C070.Name = "num065MSR010C070"
        Me.num065MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num065MSR010C070.TabIndex = 23
        Me.num065MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb064MSR010C070
        '
        Me.cmb064MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb064MSR010C070.Comment = ""
        Me.cmb064MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb064MSR010C070.DisplayMemberEx = ""
        Me.cmb064MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb064MSR010C070.DropDownWidth = 241
        Me.cmb064MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb064MSR010C070.FormattingEnabled = True
        Me.cmb064MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb064MSR010C070.LinkControl = ""
        Me.cmb064MSR010C070.Location = New System.Drawing.Point(37, 116)
        Me.cmb064MSR010C070.MaxLength = 30
        Me.cmb064MSR010C070.Name = "cmb064MSR010C070"
        Me.cmb064MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb064MSR010C070.TabIndex = 22
        Me.cmb064MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk063MSR010C070
        '
        Me.chk063MSR010C070.AutoSize = True
        Me.chk063MSR010C070.Comment = ""
        Me.chk063MSR010C070.LinkControls = New String() {"cmb064MSR010C070", "num065MSR010C070", "num067MSR010C070"}
        Me.chk063MSR010C070.Location = New System.Drawing.Point(20, 120)
        Me.chk063MSR010C070.Name = "chk063MSR010C070"
        Me.chk063MSR010C070.Size = New System.Drawing.Size(15, 14)
        Me.chk063MSR010C070.TabIndex = 21
        Me.chk063MSR010C070.UseVisualStyleBackColor = True
        '
        'num062MSR010C070
        '
        Me.num062MSR010C070.DecimalPlaces = -1
        Me.num062MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num062MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num062MSR010C070.Location = New System.Drawing.Point(424, 89)
        Me.num062MSR010C070.Maximum = "9999999999"
        Me.num062MSR010C070.MaxLength = 11
        Me.num062MSR010C070.Minimum = "-9999999999"
        Me.num062MSR010C070.MinusFormat = True
        Me.num062MSR010C070.Name = "num062MSR010C070"
        Me.num062MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num062MSR010C070.TabIndex = 20
        Me.num062MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl061MSR010C070
        '
        Me.lbl061MSR010C070.Location = New System.Drawing.Point(400, 92)
        Me.lbl061MSR010C070.Name = "lbl061MSR010C070"
        Me.lbl061MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl061MSR010C070.TabIndex = 19
        Me.lbl061MSR010C070.Text = "～"
        '
        'num060MSR010C070
        '
        Me.num060MSR010C070.DecimalPlaces = -1
        Me.num060MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num060MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num060MSR010C070.Location = New System.Drawing.Point(302, 89)
        Me.num060MSR010C070.Maximum = "9999999999"
        Me.num060MSR010C070.MaxLength = 11
        Me.num060MSR010C070.Minimum = "-9999999999"
        Me.num060MSR010C070.MinusFormat = True
        Me.num060MSR010C070.Name = "num060MSR010C070"
        Me.num060MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num060MSR010C070.TabIndex = 18
        Me.num060MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb059MSR010C070
        '
        Me.cmb059MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb059MSR010C070.Comment = ""
        Me.cmb059MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb059MSR010C070.DisplayMemberEx = ""
        Me.cmb059MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb059MSR010C070.DropDownWidth = 241
        Me.cmb059MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb059MSR010C070.FormattingEnabled = True
        Me.cmb059MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb059MSR010C070.LinkControl = ""
        Me.cmb059MSR010C070.Location = New System.Drawing.Point(37, 89)
        Me.cmb059MSR010C070.MaxLength = 30
        Me.cmb059MSR010C070.Name = "cmb059MSR010C070"
        Me.cmb059MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb059MSR010C070.TabIndex = 17
        Me.cmb059MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk058MSR010C070
        '
        Me.chk058MSR010C070.AutoSize = True
        Me.chk058MSR010C070.Comment = ""
        Me.chk058MSR010C070.LinkControls = New String() {"cmb059MSR010C070", "num060MSR010C070", "num062MSR010C070"}
        Me.chk058MSR010C070.Location = New System.Drawing.Point(20, 93)
        Me.chk058MSR010C070.Name = "chk058MSR010C070"
        Me.chk058MSR010C070.Size = New System.Drawing.Size(15, 14)
        Me.chk058MSR010C070.TabIndex = 16
        Me.chk058MSR010C070.UseVisualStyleBackColor = True
        '
        'num057MSR010C070
        '
        Me.num057MSR010C070.DecimalPlaces = -1
        Me.num057MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num057MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num057MSR010C070.Location = New System.Drawing.Point(424, 62)
        Me.num057MSR010C070.Maximum = "9999999999"
        Me.num057MSR010C070.MaxLength = 11
        Me.num057MSR010C070.Minimum = "-9999999999"
        Me.num057MSR010C070.MinusFormat = True
        Me.num057MSR010C070.Name = "num057MSR010C070"
        Me.num057MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num057MSR010C070.TabIndex = 15
        Me.num057MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl056MSR010C070
        '
        Me.lbl056MSR010C070.Location = New System.Drawing.Point(400, 65)
        Me.lbl056MSR010C070.Name = "lbl056MSR010C070"
        Me.lbl056MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl056MSR010C070.TabIndex = 14
        Me.lbl056MSR010C070.Text = "～"
        '
        'num055MSR010C070
        '
        Me.num055MSR010C070.DecimalPlaces = -1
        Me.num055MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num055MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num055MSR010C070.Location = New System.Drawing.Point(302, 62)
        Me.num055MSR010C070.Maximum = "9999999999"
        Me.num055MSR010C070.MaxLength = 11
        Me.num055MSR010C070.Minimum = "-9999999999"
        Me.num055MSR010C070.MinusFormat = True
        Me.num055MSR010C070.Name = "num055MSR010C070"
        Me.num055MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num055MSR010C070.TabIndex = 13
        Me.num055MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb054MSR010C070
        '
        Me.cmb054MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb054MSR010C070.Comment = ""
        Me.cmb054MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb054MSR010C070.DisplayMemberEx = ""
        Me.cmb054MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb054MSR010C070.DropDownWidth = 241
        Me.cmb054MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb054MSR010C070.FormattingEnabled = True
        Me.cmb054MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb054MSR010C070.LinkControl = ""
        Me.cmb054MSR010C070.Location = New System.Drawing.Point(37, 62)
        Me.cmb054MSR010C070.MaxLength = 30
        Me.cmb054MSR010C070.Name = "cmb054MSR010C070"
        Me.cmb054MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb054MSR010C070.TabIndex = 12
        Me.cmb054MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk053MSR010C070
        '
        Me.chk053MSR010C070.AutoSize = True
        Me.chk053MSR010C070.Comment = ""
        Me.chk053MSR010C070.LinkControls = New String() {"cmb054MSR010C070", "num055MSR010C070", "num057MSR010C070"}
        Me.chk053MSR010C070.Location = New System.Drawing.Point(20, 66)
        Me.chk053MSR010C070.Name = "chk053MSR010C070"
        Me.chk053MSR010C070.Size = New System.Drawing.Size(15, 14)
        Me.chk053MSR010C070.TabIndex = 11
        Me.chk053MSR010C070.UseVisualStyleBackColor = True
        '
        'num052MSR010C070
        '
        Me.num052MSR010C070.DecimalPlaces = -1
        Me.num052MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num052MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num052MSR010C070.Location = New System.Drawing.Point(424, 35)
        Me.num052MSR010C070.Maximum = "9999999999"
        Me.num052MSR010C070.MaxLength = 11
        Me.num052MSR010C070.Minimum = "-9999999999"
        Me.num052MSR010C070.MinusFormat = True
        Me.num052MSR010C070.Name = "num052MSR010C070"
        Me.num052MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num052MSR010C070.TabIndex = 10
        Me.num052MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl051MSR010C070
        '
        Me.lbl051MSR010C070.Location = New System.Drawing.Point(400, 38)
        Me.lbl051MSR010C070.Name = "lbl051MSR010C070"
        Me.lbl051MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl051MSR010C070.TabIndex = 9
        Me.lbl051MSR010C070.Text = "～"
        '
        'num050MSR010C070
        '
        Me.num050MSR010C070.DecimalPlaces = -1
        Me.num050MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num050MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num050MSR010C070.Location = New System.Drawing.Point(302, 35)
        Me.num050MSR010C070.Maximum = "9999999999"
        Me.num050MSR010C070.MaxLength = 11
        Me.num050MSR010C070.Minimum = "-9999999999"
        Me.num050MSR010C070.MinusFormat = True
        Me.num050MSR010C070.Name = "num050MSR010C070"
        Me.num050MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num050MSR010C070.TabIndex = 8
        Me.num050MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb049MSR010C070
        '
        Me.cmb049MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb049MSR010C070.Comment = ""
        Me.cmb049MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb049MSR010C070.DisplayMemberEx = ""
        Me.cmb049MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb049MSR010C070.DropDownWidth = 241
        Me.cmb049MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb049MSR010C070.FormattingEnabled = True
        Me.cmb049MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb049MSR010C070.LinkControl = ""
        Me.cmb049MSR010C070.Location = New System.Drawing.Point(37, 35)
        Me.cmb049MSR010C070.MaxLength = 30
        Me.cmb049MSR010C070.Name = "cmb049MSR010C070"
        Me.cmb049MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb049MSR010C070.TabIndex = 7
        Me.cmb049MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk048MSR010C070
        '
        Me.chk048MSR010C070.AutoSize = True
        Me.chk048MSR010C070.Comment = ""
        Me.chk048MSR010C070.LinkControls = New String() {"cmb049MSR010C070", "num050MSR010C070", "num052MSR010C070"}
        Me.chk048MSR010C070.Location = New System.Drawing.Point(20, 39)
        Me.chk048MSR010C070.Name = "chk048MSR010C070"
        Me.chk048MSR010C070.Size = New System.Drawing.Size(15, 14)
        Me.chk048MSR010C070.TabIndex = 6
        Me.chk048MSR010C070.UseVisualStyleBackColor = True
        '
        'num047MSR010C070
        '
        Me.num047MSR010C070.DecimalPlaces = -1
        Me.num047MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num047MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num047MSR010C070.Location = New System.Drawing.Point(424, 8)
        Me.num047MSR010C070.Maximum = "9999999999"
        Me.num047MSR010C070.MaxLength = 11
        Me.num047MSR010C070.Minimum = "-9999999999"
        Me.num047MSR010C070.MinusFormat = True
        Me.num047MSR010C070.Name = "num047MSR010C070"
        Me.num047MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num047MSR010C070.TabIndex = 5
        Me.num047MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl046MSR010C070
        '
        Me.lbl046MSR010C070.Location = New System.Drawing.Point(400, 12)
        Me.lbl046MSR010C070.Name = "lbl046MSR010C070"
        Me.lbl046MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl046MSR010C070.TabIndex = 4
        Me.lbl046MSR010C070.Text = "～"
        '
        'num045MSR010C070
        '
        Me.num045MSR010C070.DecimalPlaces = -1
        Me.num045MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num045MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num045MSR010C070.Location = New System.Drawing.Point(302, 8)
        Me.num045MSR010C070.Maximum = "9999999999"
        Me.num045MSR010C070.MaxLength = 11
        Me.num045MSR010C070.Minimum = "-9999999999"
        Me.num045MSR010C070.MinusFormat = True
        Me.num045MSR010C070.Name = "num045MSR010C070"
        Me.num045MSR010C070.Size = New System.Drawing.Size(95, 22)
        Me.num045MSR010C070.TabIndex = 3
        Me.num045MSR010C070.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb044MSR010C070
        '
        Me.cmb044MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb044MSR010C070.Comment = ""
        Me.cmb044MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb044MSR010C070.DisplayMemberEx = ""
        Me.cmb044MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb044MSR010C070.DropDownWidth = 241
        Me.cmb044MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb044MSR010C070.FormattingEnabled = True
        Me.cmb044MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb044MSR010C070.LinkControl = ""
        Me.cmb044MSR010C070.Location = New System.Drawing.Point(37, 8)
        Me.cmb044MSR010C070.MaxLength = 30
        Me.cmb044MSR010C070.Name = "cmb044MSR010C070"
        Me.cmb044MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb044MSR010C070.TabIndex = 2
        Me.cmb044MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk043MSR010C070
        '
        Me.chk043MSR010C070.AutoSize = True
        Me.chk043MSR010C070.Comment = ""
        Me.chk043MSR010C070.LinkControls = New String() {"cmb044MSR010C070", "num045MSR010C070", "num047MSR010C070"}
        Me.chk043MSR010C070.Location = New System.Drawing.Point(20, 12)
        Me.chk043MSR010C070.Name = "chk043MSR010C070"
        Me.chk043MSR010C070.Size = New System.Drawing.Size(15, 14)
        Me.chk043MSR010C070.TabIndex = 1
        Me.chk043MSR010C070.UseVisualStyleBackColor = True
        '
        'tpg093MSR010C070
        '
        Me.tpg093MSR010C070.BackColor = System.Drawing.SystemColors.Control
        Me.tpg093MSR010C070.Controls.Add(Me.dte143MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte141MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.lbl142MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.cmb140MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.chk139MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte138MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte136MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.lbl137MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.cmb135MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.chk134MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte133MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte131MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.lbl132MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.cmb130MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.chk129MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte128MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte126MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.lbl127MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.cmb125MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.chk124MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte123MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte121MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.lbl122MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.cmb120MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.chk119MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte118MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte116MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.lbl117MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.cmb115MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.chk114MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte113MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte111MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.lbl112MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.cmb110MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.chk109MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte108MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte106MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.lbl107MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.cmb105MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.chk104MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte103MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte101MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.lbl102MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.cmb100MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.chk099MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte098MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.dte096MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.lbl097MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.cmb095MSR010C070)
        Me.tpg093MSR010C070.Controls.Add(Me.chk094MSR010C070)
    End Sub

End Class
