Partial Class MSR010C010
    Inherits MSR.MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'tpg341MSR010C010
        '
        Me.tpg341MSR010C010.Controls.Add(Me.cmb374MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk370MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.cmb371MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl372MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num369MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl368MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num367MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk366MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl365MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num364MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl363MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num362MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl361MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl360MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num359MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl358MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num357MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk356MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl355MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num354MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl353MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num352MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl351MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl350MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num349MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl348MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num347MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk346MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.dte345MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.dte343MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl344MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk342MSR010C010)
        Me.tpg341MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg341MSR010C010.Name = "tpg341MSR010C010"
        Me.tpg341MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg341MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg341MSR010C010.TabIndex = 8
        Me.tpg341MSR010C010.Text = "分娩"
        '
        'chk389MSR010C010
        '
        Me.chk389MSR010C010.Comment = "死産"
        Me.chk389MSR010C010.LinkControls = New String() {"cmb390MSR010C010"}
        Me.chk389MSR010C010.Location = New System.Drawing.Point(566, 118)
        Me.chk389MSR010C010.Name = "chk389MSR010C010"
        Me.chk389MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk389MSR010C010.TabIndex = 47
        Me.chk389MSR010C010.Text = "死産"
        Me.chk389MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb390MSR010C010
        '
        Me.cmb390MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb390MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb390MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb390MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb390MSR010C010.DropDownWidth = 55
        Me.cmb390MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb390MSR010C010.LinkControl = ""
        Me.cmb390MSR010C010.Location = New System.Drawing.Point(706, 116)
        Me.cmb390MSR010C010.MaxLength = 3
        Me.cmb390MSR010C010.Name = "cmb390MSR010C010"
        Me.cmb390MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb390MSR010C010.TabIndex = 48
        Me.cmb390MSR010C010.ValueMember = "CHK_CD"
        '
        'chk387MSR010C010
        '
        Me.chk387MSR010C010.Comment = "奇形"
        Me.chk387MSR010C010.LinkControls = New String() {"cmb388MSR010C010"}
        Me.chk387MSR010C010.Location = New System.Drawing.Point(566, 91)
        Me.chk387MSR010C010.Name = "chk387MSR010C010"
        Me.chk387MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk387MSR010C010.TabIndex = 45
        Me.chk387MSR010C010.Text = "奇形"
        Me.chk387MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb388MSR010C010
        '
        Me.cmb388MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb388MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb388MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb388MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb388MSR010C010.DropDownWidth = 55
        Me.cmb388MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb388MSR010C010.LinkControl = ""
        Me.cmb388MSR010C010.Location = New System.Drawing.Point(706, 89)
        Me.cmb388MSR010C010.MaxLength = 3
        Me.cmb388MSR010C010.Name = "cmb388MSR010C010"
        Me.cmb388MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb388MSR010C010.TabIndex = 46
        Me.cmb388MSR010C010.ValueMember = "CHK_CD"
        '
        'chk385MSR010C010
        '
        Me.chk385MSR010C010.Comment = "未熟"
        Me.chk385MSR010C010.LinkControls = New String() {"cmb386MSR010C010"}
        Me.chk385MSR010C010.Location = New System.Drawing.Point(566, 64)
        Me.chk385MSR010C010.Name = "chk385MSR010C010"
        Me.chk385MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk385MSR010C010.TabIndex = 43
        Me.chk385MSR010C010.Text = "未熟"
        Me.chk385MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb386MSR010C010
        '
        Me.cmb386MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb386MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb386MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb386MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb386MSR010C010.DropDownWidth = 55
        Me.cmb386MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb386MSR010C010.LinkControl = ""
        Me.cmb386MSR010C010.Location = New System.Drawing.Point(706, 62)
        Me.cmb386MSR010C010.MaxLength = 3
        Me.cmb386MSR010C010.Name = "cmb386MSR010C010"
        Me.cmb386MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb386MSR010C010.TabIndex = 44
        Me.cmb386MSR010C010.ValueMember = "CHK_CD"
        '
        'num384MSR010C010
        '
        Me.num384MSR010C010.CommaFormat = True
        Me.num384MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num384MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num384MSR010C010.Location = New System.Drawing.Point(809, 35)
        Me.num384MSR010C010.Maximum = "99999"
        Me.num384MSR010C010.MaxLength = 6
        Me.num384MSR010C010.Minimum = "0"
        Me.num384MSR010C010.Name = "num384MSR010C010"
        Me.num384MSR010C010.Size = New System.Drawing.Size(75, 22)
        Me.num384MSR010C010.TabIndex = 42
        Me.num384MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl383MSR010C010
        '
        Me.lbl383MSR010C010.Location = New System.Drawing.Point(783, 39)
        Me.lbl383MSR010C010.Name = "lbl383MSR010C010"
        Me.lbl383MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl383MSR010C010.TabIndex = 41
        Me.lbl383MSR010C010.Text = "～"
        '
        'num382MSR010C010
        '
        Me.num382MSR010C010.CommaFormat = True
        Me.num382MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num382MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num382MSR010C010.Location = New System.Drawing.Point(706, 35)
        Me.num382MSR010C010.Maximum = "99999"
        Me.num382MSR010C010.MaxLength = 6
        Me.num382MSR010C010.Minimum = "0"
        Me.num382MSR010C010.Name = "num382MSR010C010"
        Me.num382MSR010C010.Size = New System.Drawing.Size(75, 22)
        Me.num382MSR010C010.TabIndex = 40
        Me.num382MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk381MSR010C010
        '
        Me.chk381MSR010C010.Comment = "新生児体重"
        Me.chk381MSR010C010.LinkControls = New String() {"num382MSR010C010", "num384MSR010C010"}
        Me.chk381MSR010C010.Location = New System.Drawing.Point(566, 37)
        Me.chk381MSR010C010.Name = "chk381MSR010C010"
        Me.chk381MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk381MSR010C010.TabIndex = 39
        Me.chk381MSR010C010.Text = "体重"
        Me.chk381MSR010C010.UseVisualStyleBackColor = True
        '
        'chk378MSR010C010
        '
        Me.chk378MSR010C010.Comment = "性別コード"
        Me.chk378MSR010C010.LinkControls = New String() {"cmb379MSR010C010"}
        Me.chk378MSR010C010.Location = New System.Drawing.Point(566, 10)
        Me.chk378MSR010C010.Name = "chk378MSR010C010"
        Me.chk378MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk378MSR010C010.TabIndex = 36
        Me.chk378MSR010C010.Text = "性別"
        Me.chk378MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb379MSR010C010
        '
        Me.cmb379MSR010C010.ColWidths = New String() {"1", "4"}
        Me.cmb379MSR010C010.DisplayMember = "GENDER_CD"
        Me.cmb379MSR010C010.DisplayMemberEx = "GENDER_NM"
        Me.cmb379MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb379MSR010C010.DropDownWidth = 57
        Me.cmb379MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb379MSR010C010.LinkControl = "lbl380MSR010C010"
        Me.cmb379MSR010C010.Location = New System.Drawing.Point(706, 8)
        Me.cmb379MSR010C010.MaxLength = 1
        Me.cmb379MSR010C010.Name = "cmb379MSR010C010"
        Me.cmb379MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb379MSR010C010.TabIndex = 37
        Me.cmb379MSR010C010.ValueMember = "GENDER_CD"
        '
        'lbl380MSR010C010
        '
        Me.lbl380MSR010C010.AutoEllipsis = True
        Me.lbl380MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl380MSR010C010.Location = New System.Drawing.Point(764, 9)
        Me.lbl380MSR010C010.Name = "lbl380MSR010C010"
        Me.lbl380MSR010C010.Size = New System.Drawing.Size(55, 20)
        Me.lbl380MSR010C010.TabIndex = 38
        Me.lbl380MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk375MSR010C010
        '
        Me.chk375MSR010C010.Comment = "流産"
        Me.chk375MSR010C010.LinkControls = New String() {"cmb376MSR010C010"}
        Me.chk375MSR010C010.Location = New System.Drawing.Point(20, 172)
        Me.chk375MSR010C010.Name = "chk375MSR010C010"
        Me.chk375MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk375MSR010C010.TabIndex = 34
        Me.chk375MSR010C010.Text = "流産"
        Me.chk375MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb376MSR010C010
        '
        Me.cmb376MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb376MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb376MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb376MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb376MSR010C010.DropDownWidth = 55
        Me.cmb376MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb376MSR010C010.LinkControl = ""
        Me.cmb376MSR010C010.Location = New System.Drawing.Point(160, 170)
        Me.cmb376MSR010C010.MaxLength = 3
        Me.cmb376MSR010C010.Name = "cmb376MSR010C010"
        Me.cmb376MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb376MSR010C010.TabIndex = 35
        Me.cmb376MSR010C010.ValueMember = "CHK_CD"
        '
        'chk373MSR010C010
        '
        Me.chk373MSR010C010.Comment = "早産"
        Me.chk373MSR010C010.LinkControls = New String() {"cmb374MSR010C010"}
        Me.chk373MSR010C010.Location = New System.Drawing.Point(20, 145)
        Me.chk373MSR010C010.Name = "chk373MSR010C010"
        Me.chk373MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk373MSR010C010.TabIndex = 32
        Me.chk373MSR010C010.Text = "早産"
        Me.chk373MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb374MSR010C010
        '
        Me.cmb374MSR010C010.ColWidths = New String() {"0", "6"}
        Me.cmb374MSR010C010.DisplayMember = "CHK_NM"
        Me.cmb374MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb374MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb374MSR010C010.DropDownWidth = 55
        Me.cmb374MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb374MSR010C010.LinkControl = ""
        Me.cmb374MSR010C010.Location = New System.Drawing.Point(160, 143)
        Me.cmb374MSR010C010.MaxLength = 3
        Me.cmb374MSR010C010.Name = "cmb374MSR010C010"
        Me.cmb374MSR010C010.Size = New System.Drawing.Size(75, 23)
        Me.cmb374MSR010C010.TabIndex = 33
        Me.cmb374MSR010C010.ValueMember = "CHK_CD"
        '
        'chk370MSR010C010
        '
        Me.chk370MSR010C010.Comment = "帝王切開有無コード"
        Me.chk370MSR010C010.LinkControls = New String() {"cmb371MSR010C010"}
        Me.chk370MSR010C010.Location = New System.Drawing.Point(20, 118)
        Me.chk370MSR010C010.Name = "chk370MSR010C010"
        Me.chk370MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk370MSR010C010.TabIndex = 29
        Me.chk370MSR010C010.Text = "帝王切開"
        Me.chk370MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb371MSR010C010
        '
        Me.cmb371MSR010C010.ColWidths = New String() {"1", "4"}
        Me.cmb371MSR010C010.DisplayMember = "CHK_CD"
        Me.cmb371MSR010C010.DisplayMemberEx = "CHK_NM"
        Me.cmb371MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb371MSR010C010.DropDownWidth = 149
        Me.cmb371MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb371MSR010C010.LinkControl = "lbl372MSR010C010"
        Me.cmb371MSR010C010.Location = New System.Drawing.Point(160, 116)
        Me.cmb371MSR010C010.MaxLength = 1
        Me.cmb371MSR010C010.Name = "cmb371MSR010C010"
        Me.cmb371MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb371MSR010C010.TabIndex = 30
        Me.cmb371MSR010C010.ValueMember = "CHK_CD"
        '
        'lbl372MSR010C010
        '
        Me.lbl372MSR010C010.AutoEllipsis = True
        Me.lbl372MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl372MSR010C010.Location = New System.Drawing.Point(218, 117)
        Me.lbl372MSR010C010.Name = "lbl372MSR010C010"
        Me.lbl372MSR010C010.Size = New System.Drawing.Size(90, 20)
        Me.lbl372MSR010C010.TabIndex = 31
        Me.lbl372MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num369MSR010C010
        '
        Me.num369MSR010C010.CommaFormat = True
        Me.num369MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num369MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num369MSR010C010.Location = New System.Drawing.Point(243, 89)
        Me.num369MSR010C010.Maximum = "99"
        Me.num369MSR010C010.MaxLength = 2
        Me.num369MSR010C010.Minimum = "0"
        Me.num369MSR010C010.Name = "num369MSR010C010"
        Me.num369MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num369MSR010C010.TabIndex = 28
        Me.num369MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl368MSR010C010
        '
        Me.lbl368MSR010C010.Location = New System.Drawing.Point(217, 93)
        Me.lbl368MSR010C010.Name = "lbl368MSR010C010"
        Me.lbl368MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl368MSR010C010.TabIndex = 27
        Me.lbl368MSR010C010.Text = "～"
        '
        'num367MSR010C010
        '
        Me.num367MSR010C010.CommaFormat = True
        Me.num367MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num367MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num367MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.num367MSR010C010.Maximum = "99"
        Me.num367MSR010C010.MaxLength = 2
        Me.num367MSR010C010.Minimum = "0"
        Me.num367MSR010C010.Name = "num367MSR010C010"
        Me.num367MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num367MSR010C010.TabIndex = 26
        Me.num367MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk366MSR010C010
        '
        Me.chk366MSR010C010.Comment = "児数"
        Me.chk366MSR010C010.LinkControls = New String() {"num367MSR010C010", "num369MSR010C010"}
        Me.chk366MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk366MSR010C010.Name = "chk366MSR010C010"
        Me.chk366MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk366MSR010C010.TabIndex = 25
        Me.chk366MSR010C010.Text = "児数"
        Me.chk366MSR010C010.UseVisualStyleBackColor = True
        '
        'lbl365MSR010C010
        '
        Me.lbl365MSR010C010.Location = New System.Drawing.Point(491, 66)
        Me.lbl365MSR010C010.Name = "lbl365MSR010C010"
        Me.lbl365MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl365MSR010C010.TabIndex = 24
        Me.lbl365MSR010C010.Text = "日"
        '
        'num364MSR010C010
        '
        Me.num364MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num364MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num364MSR010C010.Location = New System.Drawing.Point(434, 62)
        Me.num364MSR010C010.Maximum = "999"
        Me.num364MSR010C010.MaxLength = 3
        Me.num364MSR010C010.Minimum = "0"
        Me.num364MSR010C010.Name = "num364MSR010C010"
        Me.num364MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num364MSR010C010.TabIndex = 23
        Me.num364MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl363MSR010C010
        '
        Me.lbl363MSR010C010.Location = New System.Drawing.Point(408, 66)
        Me.lbl363MSR010C010.Name = "lbl363MSR010C010"
        Me.lbl363MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl363MSR010C010.TabIndex = 22
        Me.lbl363MSR010C010.Text = "週"
        '
        'num362MSR010C010
        '
        Me.num362MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num362MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num362MSR010C010.Location = New System.Drawing.Point(351, 62)
        Me.num362MSR010C010.Maximum = "999"
        Me.num362MSR010C010.MaxLength = 3
        Me.num362MSR010C010.Minimum = "0"
        Me.num362MSR010C010.Name = "num362MSR010C010"
        Me.num362MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num362MSR010C010.TabIndex = 21
        Me.num362MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl361MSR010C010
        '
        Me.lbl361MSR010C010.Location = New System.Drawing.Point(325, 66)
        Me.lbl361MSR010C010.Name = "lbl361MSR010C010"
        Me.lbl361MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl361MSR010C010.TabIndex = 20
        Me.lbl361MSR010C010.Text = "～"
        '
        'lbl360MSR010C010
        '
        Me.lbl360MSR010C010.Location = New System.Drawing.Point(300, 66)
        Me.lbl360MSR010C010.Name = "lbl360MSR010C010"
        Me.lbl360MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl360MSR010C010.TabIndex = 19
        Me.lbl360MSR010C010.Text = "日"
        '
        'num359MSR010C010
        '
        Me.num359MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num359MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num359MSR010C010.Location = New System.Drawing.Point(243, 62)
        Me.num359MSR010C010.Maximum = "999"
        Me.num359MSR010C010.MaxLength = 3
        Me.num359MSR010C010.Minimum = "0"
        Me.num359MSR010C010.Name = "num359MSR010C010"
        Me.num359MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num359MSR010C010.TabIndex = 18
        Me.num359MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl358MSR010C010
        '
        Me.lbl358MSR010C010.Location = New System.Drawing.Point(217, 66)
        Me.lbl358MSR010C010.Name = "lbl358MSR010C010"
        Me.lbl358MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl358MSR010C010.TabIndex = 17
        Me.lbl358MSR010C010.Text = "週"
        '
        'num357MSR010C010
        '
        Me.num357MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num357MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num357MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.num357MSR010C010.Maximum = "999"
        Me.num357MSR010C010.MaxLength = 3
        Me.num357MSR010C010.Minimum = "0"
        Me.num357MSR010C010.Name = "num357MSR010C010"
        Me.num357MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num357MSR010C010.TabIndex = 16
        Me.num357MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk356MSR010C010
        '
        Me.chk356MSR010C010.Comment = "在胎日数"
        Me.chk356MSR010C010.LinkControls = New String() {"num357MSR010C010", "num359MSR010C010", "num362MSR010C010", "num364MSR010C010"}
        Me.chk356MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk356MSR010C010.Name = "chk356MSR010C010"
        Me.chk356MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk356MSR010C010.TabIndex = 15
        Me.chk356MSR010C010.Text = "在胎日数"
        Me.chk356MSR010C010.UseVisualStyleBackColor = True
        '
        'lbl355MSR010C010
        '
        Me.lbl355MSR010C010.Location = New System.Drawing.Point(491, 39)
        Me.lbl355MSR010C010.Name = "lbl355MSR010C010"
        Me.lbl355MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl355MSR010C010.TabIndex = 14
        Me.lbl355MSR010C010.Text = "月"
        '
        'num354MSR010C010
        '
        Me.num354MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num354MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num354MSR010C010.Location = New System.Drawing.Point(434, 35)
        Me.num354MSR010C010.Maximum = "99"
        Me.num354MSR010C010.MaxLength = 2
        Me.num354MSR010C010.Minimum = "0"
        Me.num354MSR010C010.Name = "num354MSR010C010"
        Me.num354MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num354MSR010C010.TabIndex = 13
        Me.num354MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl353MSR010C010
        '
        Me.lbl353MSR010C010.Location = New System.Drawing.Point(408, 39)
        Me.lbl353MSR010C010.Name = "lbl353MSR010C010"
        Me.lbl353MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl353MSR010C010.TabIndex = 12
        Me.lbl353MSR010C010.Text = "歳"
        '
        'num352MSR010C010
        '
        Me.num352MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num352MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num352MSR010C010.Location = New System.Drawing.Point(351, 35)
        Me.num352MSR010C010.Maximum = "999"
        Me.num352MSR010C010.MaxLength = 3
        Me.num352MSR010C010.Minimum = "0"
        Me.num352MSR010C010.Name = "num352MSR010C010"
        Me.num352MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num352MSR010C010.TabIndex = 11
        Me.num352MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl351MSR010C010
        '
        Me.lbl351MSR010C010.Location = New System.Drawing.Point(325, 39)
        Me.lbl351MSR010C010.Name = "lbl351MSR010C010"
        Me.lbl351MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl351MSR010C010.TabIndex = 10
        Me.lbl351MSR010C010.Text = "～"
        '
        'lbl350MSR010C010
        '
        Me.lbl350MSR010C010.Location = New System.Drawing.Point(300, 39)
        Me.lbl350MSR010C010.Name = "lbl350MSR010C010"
        Me.lbl350MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl350MSR010C010.TabIndex = 9
        Me.lbl350MSR010C010.Text = "月"
        '
        'num349MSR010C010
        '
        Me.num349MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num349MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num349MSR010C010.Location = New System.Drawing.Point(243, 35)
        Me.num349MSR010C010.Maximum = "99"
        Me.num349MSR010C010.MaxLength = 2
        Me.num349MSR010C010.Minimum = "0"
        Me.num349MSR010C010.Name = "num349MSR010C010"
        Me.num349MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num349MSR010C010.TabIndex = 8
        Me.num349MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl348MSR010C010
        '
        Me.lbl348MSR010C010.Location = New System.Drawing.Point(217, 39)
        Me.lbl348MSR010C010.Name = "lbl348MSR010C010"
        Me.lbl348MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl348MSR010C010.TabIndex = 7
        Me.lbl348MSR010C010.Text = "歳"
        '
        'num347MSR010C010
        '
        Me.num347MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num347MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num347MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.num347MSR010C010.Maximum = "999"
        Me.num347MSR010C010.MaxLength = 3
        Me.num347MSR010C010.Minimum = "0"
        Me.num347MSR010C010.Name = "num347MSR010C010"
        Me.num347MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num347MSR010C010.TabIndex = 6
        Me.num347MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk346MSR010C010
        '
        Me.chk346MSR010C010.Comment = "分娩時年齢"
        Me.chk346MSR010C010.LinkControls = New String() {"num347MSR010C010", "num349MSR010C010", "num352MSR010C010", "num354MSR010C010"}
        Me.chk346MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk346MSR010C010.Name = "chk346MSR010C010"
        Me.chk346MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk346MSR010C010.TabIndex = 5
        Me.chk346MSR010C010.Text = "分娩時年齢"
        Me.chk346MSR010C010.UseVisualStyleBackColor = True
        '
        'dte345MSR010C010
        '
        Me.dte345MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte345MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte345MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte345MSR010C010.Location = New System.Drawing.Point(298, 8)
        Me.dte345MSR010C010.Name = "dte345MSR010C010"
        Me.dte345MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte345MSR010C010.TabIndex = 4
        '
        'dte343MSR010C010
        '
        Me.dte343MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte343MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte343MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte343MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.dte343MSR010C010.Name = "dte343MSR010C010"
        Me.dte343MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte343MSR010C010.TabIndex = 2
        Me.dte343MSR010C010.ToDateLinkControl = "dte345MSR010C010"
        '
        'lbl344MSR010C010
        '
        Me.lbl344MSR010C010.Location = New System.Drawing.Point(272, 13)
        Me.lbl344MSR010C010.Name = "lbl344MSR010C010"
        Me.lbl344MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl344MSR010C010.TabIndex = 3
        Me.lbl344MSR010C010.Text = "～"
        '
        'chk342MSR010C010
        '
        Me.chk342MSR010C010.Comment = "分娩日"
        Me.chk342MSR010C010.LinkControls = New String() {"dte343MSR010C010", "dte345MSR010C010"}
        Me.chk342MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk342MSR010C010.Name = "chk342MSR010C010"
        Me.chk342MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk342MSR010C010.TabIndex = 1
        Me.chk342MSR010C010.Text = "分娩日"
        Me.chk342MSR010C010.UseVisualStyleBackColor = True
        '
        'tpg391MSR010C010
        '
        Me.tpg391MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg391MSR010C010.Controls.Add(Me.num422MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl421MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.num420MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.chk419MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.chk399MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.cmb400MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl401MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.dte405MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.dte403MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl404MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.chk402MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.chk392MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.cmb393MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl394MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.chk416MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.cmb417MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl418MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl415MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.num414MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl413MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.num412MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl411MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl410MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.num409MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl408MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.num407MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.chk406MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.dte398MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.dte396MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.lbl397MSR010C010)
        Me.tpg391MSR010C010.Controls.Add(Me.chk395MSR010C010)
        Me.tpg391MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg391MSR010C010.Name = "tpg391MSR010C010"
        Me.tpg391MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg391MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg391MSR010C010.TabIndex = 9
        Me.tpg391MSR010C010.Text = "救命"
        '
        'num422MSR010C010
        '
        Me.num422MSR010C010.CommaFormat = True
        Me.num422MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num422MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num422MSR010C010.Location = New System.Drawing.Point(263, 170)
        Me.num422MSR010C010.Maximum = "99999"
        Me.num422MSR010C010.MaxLength = 6
        Me.num422MSR010C010.Minimum = "0"
        Me.num422MSR010C010.Name = "num422MSR010C010"
        Me.num422MSR010C010.Size = New System.Drawing.Size(75, 22)
        Me.num422MSR010C010.TabIndex = 31
        Me.num422MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl421MSR010C010
        '
        Me.lbl421MSR010C010.Location = New System.Drawing.Point(237, 174)
        Me.lbl421MSR010C010.Name = "lbl421MSR010C010"
        Me.lbl421MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl421MSR010C010.TabIndex = 30
        Me.lbl421MSR010C010.Text = "～"
        '
        'num420MSR010C010
        '
        Me.num420MSR010C010.CommaFormat = True
        Me.num420MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num420MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num420MSR010C010.Location = New System.Drawing.Point(160, 170)
        Me.num420MSR010C010.Maximum = "99999"
        Me.num420MSR010C010.MaxLength = 6
        Me.num420MSR010C010.Minimum = "0"
        Me.num420MSR010C010.Name = "num420MSR010C010"
        Me.num420MSR010C010.Size = New System.Drawing.Size(75, 22)
        Me.num420MSR010C010.TabIndex = 29
        Me.num420MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk419MSR010C010
        '
        Me.chk419MSR010C010.Comment = "在室日数"
        Me.chk419MSR010C010.LinkControls = New String() {"num420MSR010C010", "num422MSR010C010"}
        Me.chk419MSR010C010.Location = New System.Drawing.Point(20, 172)
        Me.chk419MSR010C010.Name = "chk419MSR010C010"
        Me.chk419MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk419MSR010C010.TabIndex = 28
        Me.chk419MSR010C010.Text = "在室日数"
        Me.chk419MSR010C010.UseVisualStyleBackColor = True
        '
        'chk399MSR010C010
        '
        Me.chk399MSR010C010.Comment = "出法コード"
        Me.chk399MSR010C010.LinkControls = New String() {"cmb400MSR010C010"}
        Me.chk399MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk399MSR010C010.Name = "chk399MSR010C010"
        Me.chk399MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk399MSR010C010.TabIndex = 8
        Me.chk399MSR010C010.Text = "出法"
        Me.chk399MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb400MSR010C010
        '
        Me.cmb400MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb400MSR010C010.DisplayMember = "OUT_METHOD_CD"
        Me.cmb400MSR010C010.DisplayMemberEx = "OUT_METHOD_NM"
        Me.cmb400MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb400MSR010C010.DropDownWidth = 188
        Me.cmb400MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb400MSR010C010.LinkControl = "lbl401MSR010C010"
        Me.cmb400MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.cmb400MSR010C010.MaxLength = 2
        Me.cmb400MSR010C010.Name = "cmb400MSR010C010"
        Me.cmb400MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb400MSR010C010.TabIndex = 9
        Me.cmb400MSR010C010.ValueMember = "OUT_METHOD_CD"
        '
        'lbl401MSR010C010
        '
        Me.lbl401MSR010C010.AutoEllipsis = True
        Me.lbl401MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl401MSR010C010.Location = New System.Drawing.Point(218, 63)
        Me.lbl401MSR010C010.Name = "lbl401MSR010C010"
        Me.lbl401MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl401MSR010C010.TabIndex = 10
        Me.lbl401MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte405MSR010C010
        '
        Me.dte405MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte405MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte405MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte405MSR010C010.Location = New System.Drawing.Point(298, 89)
        Me.dte405MSR010C010.Name = "dte405MSR010C010"
        Me.dte405MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte405MSR010C010.TabIndex = 14
        '
        'dte403MSR010C010
        '
        Me.dte403MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte403MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte403MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte403MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.dte403MSR010C010.Name = "dte403MSR010C010"
        Me.dte403MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte403MSR010C010.TabIndex = 12
        Me.dte403MSR010C010.ToDateLinkControl = "dte405MSR010C010"
        '
        'lbl404MSR010C010
        '
        Me.lbl404MSR010C010.Location = New System.Drawing.Point(272, 94)
        Me.lbl404MSR010C010.Name = "lbl404MSR010C010"
        Me.lbl404MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl404MSR010C010.TabIndex = 13
        Me.lbl404MSR010C010.Text = "～"
        '
        'chk402MSR010C010
        '
        Me.chk402MSR010C010.Comment = "退室日"
        Me.chk402MSR010C010.LinkControls = New String() {"dte403MSR010C010", "dte405MSR010C010"}
        Me.chk402MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk402MSR010C010.Name = "chk402MSR010C010"
        Me.chk402MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk402MSR010C010.TabIndex = 11
        Me.chk402MSR010C010.Text = "退室日"
        Me.chk402MSR010C010.UseVisualStyleBackColor = True
        '
        'chk392MSR010C010
        '
        Me.chk392MSR010C010.Comment = "入法コード"
        Me.chk392MSR010C010.LinkControls = New String() {"cmb393MSR010C010"}
        Me.chk392MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk392MSR010C010.Name = "chk392MSR010C010"
        Me.chk392MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk392MSR010C010.TabIndex = 1
        Me.chk392MSR010C010.Text = "入法"
        Me.chk392MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb393MSR010C010
        '
        Me.cmb393MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb393MSR010C010.DisplayMember = "IN_METHOD_CD"
        Me.cmb393MSR010C010.DisplayMemberEx = "IN_METHOD_NM"
        Me.cmb393MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb393MSR010C010.DropDownWidth = 188

    End Sub

End Class
