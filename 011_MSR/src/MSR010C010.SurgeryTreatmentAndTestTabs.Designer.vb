Partial Class MSR010C010
    Inherits MSR.MSR000C020

    Friend WithEvents num280MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents chk279MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk276MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb277MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl278MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents dte275MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents dte273MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents lbl274MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk272MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt271MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents txt269MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl270MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk268MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt264MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents txt262MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl263MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk261MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents lik267MSR010C010 As TELREMEX.BT_Like
    Friend WithEvents txt266MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents chk265MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb256MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk253MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb254MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl255MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents txt260MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents txt258MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl259MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk257MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents tpg301MSR010C010 As System.Windows.Forms.TabPage
    Friend WithEvents txt313MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents txt311MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl312MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk310MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb305MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk302MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb303MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl304MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents lik316MSR010C010 As TELREMEX.BT_Like
    Friend WithEvents txt315MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents chk314MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt309MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents txt307MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl308MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk306MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents dte320MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents dte318MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents lbl319MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk317MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents tpg321MSR010C010 As System.Windows.Forms.TabPage
    Friend WithEvents dte340MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents dte338MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents lbl339MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk337MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt333MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents txt331MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl332MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk330MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb325MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk322MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb323MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl324MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents lik336MSR010C010 As TELREMEX.BT_Like
    Friend WithEvents txt335MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents chk334MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt329MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents txt327MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl328MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk326MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents tpg341MSR010C010 As System.Windows.Forms.TabPage
    Friend WithEvents chk389MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb390MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk387MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb388MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk385MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb386MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents num384MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl383MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num382MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents chk381MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk378MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb379MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl380MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk375MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb376MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk373MSR010C010 As TELREMEX.BT_CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'num280MSR010C010
        '
        Me.num280MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num280MSR010C010.Location = New System.Drawing.Point(706, 62)
        Me.num280MSR010C010.Maximum = "99999999999"
        Me.num280MSR010C010.MaxLength = 14
        Me.num280MSR010C010.Minimum = "0"
        Me.num280MSR010C010.Name = "num280MSR010C010"
        Me.num280MSR010C010.Size = New System.Drawing.Size(135, 22)
        Me.num280MSR010C010.TabIndex = 28
        Me.num280MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk279MSR010C010
        '
        Me.chk279MSR010C010.Comment = "術前日数"
        Me.chk279MSR010C010.LinkControls = New String() {"num280MSR010C010", "num282MSR010C010"}
        Me.chk279MSR010C010.Location = New System.Drawing.Point(566, 64)
        Me.chk279MSR010C010.Name = "chk279MSR010C010"
        Me.chk279MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk279MSR010C010.TabIndex = 27
        Me.chk279MSR010C010.Text = "術前日数"
        Me.chk279MSR010C010.UseVisualStyleBackColor = True
        '
        'chk276MSR010C010
        '
        Me.chk276MSR010C010.Comment = "麻酔コード"
        Me.chk276MSR010C010.LinkControls = New String() {"cmb277MSR010C010"}
        Me.chk276MSR010C010.Location = New System.Drawing.Point(566, 37)
        Me.chk276MSR010C010.Name = "chk276MSR010C010"
        Me.chk276MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk276MSR010C010.TabIndex = 24
        Me.chk276MSR010C010.Text = "麻酔区分"
        Me.chk276MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb277MSR010C010
        '
        Me.cmb277MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb277MSR010C010.DisplayMember = "ANESTHESIA_CD"
        Me.cmb277MSR010C010.DisplayMemberEx = "ANESTHESIA_NM"
        Me.cmb277MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb277MSR010C010.DropDownWidth = 188
        Me.cmb277MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb277MSR010C010.LinkControl = "lbl278MSR010C010"
        Me.cmb277MSR010C010.Location = New System.Drawing.Point(706, 35)
        Me.cmb277MSR010C010.MaxLength = 2
        Me.cmb277MSR010C010.Name = "cmb277MSR010C010"
        Me.cmb277MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb277MSR010C010.TabIndex = 25
        Me.cmb277MSR010C010.ValueMember = "ANESTHESIA_CD"
        '
        'lbl278MSR010C010
        '
        Me.lbl278MSR010C010.AutoEllipsis = True
        Me.lbl278MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl278MSR010C010.Location = New System.Drawing.Point(764, 36)
        Me.lbl278MSR010C010.Name = "lbl278MSR010C010"
        Me.lbl278MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl278MSR010C010.TabIndex = 26
        Me.lbl278MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte275MSR010C010
        '
        Me.dte275MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte275MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte275MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte275MSR010C010.Location = New System.Drawing.Point(844, 8)
        Me.dte275MSR010C010.Name = "dte275MSR010C010"
        Me.dte275MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte275MSR010C010.TabIndex = 23
        '
        'dte273MSR010C010
        '
        Me.dte273MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte273MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte273MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte273MSR010C010.Location = New System.Drawing.Point(706, 8)
        Me.dte273MSR010C010.Name = "dte273MSR010C010"
        Me.dte273MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte273MSR010C010.TabIndex = 21
        Me.dte273MSR010C010.ToDateLinkControl = "dte275MSR010C010"
        '
        'lbl274MSR010C010
        '
        Me.lbl274MSR010C010.Location = New System.Drawing.Point(818, 13)
        Me.lbl274MSR010C010.Name = "lbl274MSR010C010"
        Me.lbl274MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl274MSR010C010.TabIndex = 22
        Me.lbl274MSR010C010.Text = "～"
        '
        'chk272MSR010C010
        '
        Me.chk272MSR010C010.Comment = "実施日"
        Me.chk272MSR010C010.LinkControls = New String() {"dte273MSR010C010", "dte275MSR010C010"}
        Me.chk272MSR010C010.Location = New System.Drawing.Point(566, 10)
        Me.chk272MSR010C010.Name = "chk272MSR010C010"
        Me.chk272MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk272MSR010C010.TabIndex = 20
        Me.chk272MSR010C010.Text = "実施日"
        Me.chk272MSR010C010.UseVisualStyleBackColor = True
        '
        'txt271MSR010C010
        '
        Me.txt271MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt271MSR010C010.Location = New System.Drawing.Point(272, 143)
        Me.txt271MSR010C010.MaxLength = 2
        Me.txt271MSR010C010.Name = "txt271MSR010C010"
        Me.txt271MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt271MSR010C010.TabIndex = 19
        '
        'txt269MSR010C010
        '
        Me.txt269MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt269MSR010C010.Location = New System.Drawing.Point(160, 143)
        Me.txt269MSR010C010.MaxLength = 2
        Me.txt269MSR010C010.Name = "txt269MSR010C010"
        Me.txt269MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt269MSR010C010.TabIndex = 17
        '
        'lbl270MSR010C010
        '
        Me.lbl270MSR010C010.Location = New System.Drawing.Point(249, 146)
        Me.lbl270MSR010C010.Name = "lbl270MSR010C010"
        Me.lbl270MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl270MSR010C010.TabIndex = 18
        Me.lbl270MSR010C010.Text = "～"
        '
        'chk268MSR010C010
        '
        Me.chk268MSR010C010.Comment = "大分類"
        Me.chk268MSR010C010.LinkControls = New String() {"txt269MSR010C010", "txt271MSR010C010"}
        Me.chk268MSR010C010.Location = New System.Drawing.Point(20, 145)
        Me.chk268MSR010C010.Name = "chk268MSR010C010"
        Me.chk268MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk268MSR010C010.TabIndex = 16
        Me.chk268MSR010C010.Text = "大分類"
        Me.chk268MSR010C010.UseVisualStyleBackColor = True
        '
        'txt264MSR010C010
        '
        Me.txt264MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt264MSR010C010.Location = New System.Drawing.Point(308, 62)
        Me.txt264MSR010C010.MaxLength = 13
        Me.txt264MSR010C010.Name = "txt264MSR010C010"
        Me.txt264MSR010C010.Size = New System.Drawing.Size(120, 22)
        Me.txt264MSR010C010.TabIndex = 12
        Me.txt264MSR010C010.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        '
        'txt262MSR010C010
        '
        Me.txt262MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt262MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.txt262MSR010C010.MaxLength = 13
        Me.txt262MSR010C010.Name = "txt262MSR010C010"
        Me.txt262MSR010C010.Size = New System.Drawing.Size(120, 22)
        Me.txt262MSR010C010.TabIndex = 10
        Me.txt262MSR010C010.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        '
        'lbl263MSR010C010
        '
        Me.lbl263MSR010C010.Location = New System.Drawing.Point(282, 65)
        Me.lbl263MSR010C010.Name = "lbl263MSR010C010"
        Me.lbl263MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl263MSR010C010.TabIndex = 11
        Me.lbl263MSR010C010.Text = "～"
        '
        'chk261MSR010C010
        '
        Me.chk261MSR010C010.Comment = "点数表コード"
        Me.chk261MSR010C010.LinkControls = New String() {"txt262MSR010C010", "txt264MSR010C010"}
        Me.chk261MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk261MSR010C010.Name = "chk261MSR010C010"
        Me.chk261MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk261MSR010C010.TabIndex = 9
        Me.chk261MSR010C010.Text = "点数表コード"
        Me.chk261MSR010C010.UseVisualStyleBackColor = True
        '
        'lik267MSR010C010
        '
        Me.lik267MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik267MSR010C010.LinkNextFocusControl = "txt266MSR010C010"
        Me.lik267MSR010C010.Location = New System.Drawing.Point(160, 112)
        Me.lik267MSR010C010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik267MSR010C010.Name = "lik267MSR010C010"
        Me.lik267MSR010C010.Size = New System.Drawing.Size(195, 22)
        Me.lik267MSR010C010.TabIndex = 15
        '
        'txt266MSR010C010
        '
        Me.txt266MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt266MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.txt266MSR010C010.MaxLength = 80
        Me.txt266MSR010C010.Name = "txt266MSR010C010"
        Me.txt266MSR010C010.Size = New System.Drawing.Size(280, 22)
        Me.txt266MSR010C010.TabIndex = 14
        '
        'chk265MSR010C010
        '
        Me.chk265MSR010C010.Comment = "手術名"
        Me.chk265MSR010C010.LinkControls = New String() {"txt266MSR010C010", "lik267MSR010C010"}
        Me.chk265MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk265MSR010C010.Name = "chk265MSR010C010"
        Me.chk265MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk265MSR010C010.TabIndex = 13
        Me.chk265MSR010C010.Text = "手術名"
        Me.chk265MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb256MSR010C010
        '
        Me.cmb256MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb256MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb256MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb256MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb256MSR010C010.DropDownWidth = 48
        Me.cmb256MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb256MSR010C010.Location = New System.Drawing.Point(391, 8)
        Me.cmb256MSR010C010.MaxLength = 3
        Me.cmb256MSR010C010.Name = "cmb256MSR010C010"
        Me.cmb256MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb256MSR010C010.TabIndex = 4
        Me.cmb256MSR010C010.ValueMember = "NOT_CD"
        '
        'chk253MSR010C010
        '
        Me.chk253MSR010C010.Comment = "手術区分コード"
        Me.chk253MSR010C010.LinkControls = New String() {"cmb254MSR010C010", "cmb256MSR010C010"}
        Me.chk253MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk253MSR010C010.Name = "chk253MSR010C010"
        Me.chk253MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk253MSR010C010.TabIndex = 1
        Me.chk253MSR010C010.Text = "手術区分"
        Me.chk253MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb254MSR010C010
        '
        Me.cmb254MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb254MSR010C010.DisplayMember = "OPE_DIV_CD"
        Me.cmb254MSR010C010.DisplayMemberEx = "OPE_DIV_NM"
        Me.cmb254MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb254MSR010C010.DropDownWidth = 188
        Me.cmb254MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb254MSR010C010.LinkControl = "lbl255MSR010C010"
        Me.cmb254MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.cmb254MSR010C010.MaxLength = 2
        Me.cmb254MSR010C010.Name = "cmb254MSR010C010"
        Me.cmb254MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb254MSR010C010.TabIndex = 2
        Me.cmb254MSR010C010.ValueMember = "OPE_DIV_CD"
        '
        'lbl255MSR010C010
        '
        Me.lbl255MSR010C010.AutoEllipsis = True
        Me.lbl255MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl255MSR010C010.Location = New System.Drawing.Point(218, 9)
        Me.lbl255MSR010C010.Name = "lbl255MSR010C010"
        Me.lbl255MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl255MSR010C010.TabIndex = 3
        Me.lbl255MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt260MSR010C010
        '
        Me.txt260MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt260MSR010C010.Location = New System.Drawing.Point(274, 35)
        Me.txt260MSR010C010.MaxLength = 5
        Me.txt260MSR010C010.Name = "txt260MSR010C010"
        Me.txt260MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt260MSR010C010.TabIndex = 8
        '
        'txt258MSR010C010
        '
        Me.txt258MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt258MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.txt258MSR010C010.MaxLength = 5
        Me.txt258MSR010C010.Name = "txt258MSR010C010"
        Me.txt258MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt258MSR010C010.TabIndex = 6
        '
        'lbl259MSR010C010
        '
        Me.lbl259MSR010C010.Location = New System.Drawing.Point(248, 38)
        Me.lbl259MSR010C010.Name = "lbl259MSR010C010"
        Me.lbl259MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl259MSR010C010.TabIndex = 7
        Me.lbl259MSR010C010.Text = "～"
        '
        'chk257MSR010C010
        '
        Me.chk257MSR010C010.Comment = "ＩＣＤ９ＣＭ"
        Me.chk257MSR010C010.LinkControls = New String() {"txt258MSR010C010", "txt260MSR010C010"}
        Me.chk257MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk257MSR010C010.Name = "chk257MSR010C010"
        Me.chk257MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk257MSR010C010.TabIndex = 5
        Me.chk257MSR010C010.Text = "ＩＣＤ９ＣＭ"
        Me.chk257MSR010C010.UseVisualStyleBackColor = True
        '
        'tpg301MSR010C010
        '
        Me.tpg301MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg301MSR010C010.Controls.Add(Me.txt313MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.txt311MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.lbl312MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.chk310MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.cmb305MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.chk302MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.cmb303MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.lbl304MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.lik316MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.txt315MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.chk314MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.txt309MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.txt307MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.lbl308MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.chk306MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.dte320MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.dte318MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.lbl319MSR010C010)
        Me.tpg301MSR010C010.Controls.Add(Me.chk317MSR010C010)
        Me.tpg301MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg301MSR010C010.Name = "tpg301MSR010C010"
        Me.tpg301MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg301MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg301MSR010C010.TabIndex = 6
        Me.tpg301MSR010C010.Text = "治療"
        '
        'txt313MSR010C010
        '
        Me.txt313MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt313MSR010C010.Location = New System.Drawing.Point(308, 62)
        Me.txt313MSR010C010.MaxLength = 13
        Me.txt313MSR010C010.Name = "txt313MSR010C010"
        Me.txt313MSR010C010.Size = New System.Drawing.Size(120, 22)
        Me.txt313MSR010C010.TabIndex = 12
        Me.txt313MSR010C010.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        '
        'txt311MSR010C010
        '
        Me.txt311MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt311MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.txt311MSR010C010.MaxLength = 13
        Me.txt311MSR010C010.Name = "txt311MSR010C010"
        Me.txt311MSR010C010.Size = New System.Drawing.Size(120, 22)
        Me.txt311MSR010C010.TabIndex = 10
        Me.txt311MSR010C010.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        '
        'lbl312MSR010C010
        '
        Me.lbl312MSR010C010.Location = New System.Drawing.Point(282, 65)
        Me.lbl312MSR010C010.Name = "lbl312MSR010C010"
        Me.lbl312MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl312MSR010C010.TabIndex = 11
        Me.lbl312MSR010C010.Text = "～"
        '
        'chk310MSR010C010
        '
        Me.chk310MSR010C010.Comment = "点数表コード"
        Me.chk310MSR010C010.LinkControls = New String() {"txt311MSR010C010", "txt313MSR010C010"}
        Me.chk310MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk310MSR010C010.Name = "chk310MSR010C010"
        Me.chk310MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk310MSR010C010.TabIndex = 9
        Me.chk310MSR010C010.Text = "点数表コード"
        Me.chk310MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb305MSR010C010
        '
        Me.cmb305MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb305MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb305MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb305MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb305MSR010C010.DropDownWidth = 48
        Me.cmb305MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb305MSR010C010.Location = New System.Drawing.Point(391, 8)
        Me.cmb305MSR010C010.MaxLength = 3
        Me.cmb305MSR010C010.Name = "cmb305MSR010C010"
        Me.cmb305MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb305MSR010C010.TabIndex = 4
        Me.cmb305MSR010C010.ValueMember = "NOT_CD"
        '
        'chk302MSR010C010
        '
        Me.chk302MSR010C010.Comment = "治療処置区分コード"
        Me.chk302MSR010C010.LinkControls = New String() {"cmb303MSR010C010", "cmb305MSR010C010"}
        Me.chk302MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk302MSR010C010.Name = "chk302MSR010C010"
        Me.chk302MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk302MSR010C010.TabIndex = 1
        Me.chk302MSR010C010.Text = "治療処置区分"
        Me.chk302MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb303MSR010C010
        '
        Me.cmb303MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb303MSR010C010.DisplayMember = "CARE_DIV_CD"
        Me.cmb303MSR010C010.DisplayMemberEx = "CARE_DIV_NM"
        Me.cmb303MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb303MSR010C010.DropDownWidth = 188
        Me.cmb303MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb303MSR010C010.LinkControl = "lbl304MSR010C010"
        Me.cmb303MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.cmb303MSR010C010.MaxLength = 2
        Me.cmb303MSR010C010.Name = "cmb303MSR010C010"
        Me.cmb303MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb303MSR010C010.TabIndex = 2
        Me.cmb303MSR010C010.ValueMember = "CARE_DIV_CD"
        '
        'lbl304MSR010C010
        '
        Me.lbl304MSR010C010.AutoEllipsis = True
        Me.lbl304MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl304MSR010C010.Location = New System.Drawing.Point(218, 9)
        Me.lbl304MSR010C010.Name = "lbl304MSR010C010"
        Me.lbl304MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl304MSR010C010.TabIndex = 3
        Me.lbl304MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lik316MSR010C010
        '
        Me.lik316MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik316MSR010C010.LinkNextFocusControl = "txt315MSR010C010"
        Me.lik316MSR010C010.Location = New System.Drawing.Point(160, 112)
        Me.lik316MSR010C010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik316MSR010C010.Name = "lik316MSR010C010"
        Me.lik316MSR010C010.Size = New System.Drawing.Size(195, 22)
        Me.lik316MSR010C010.TabIndex = 15
        '
        'txt315MSR010C010
        '
        Me.txt315MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt315MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.txt315MSR010C010.MaxLength = 80
        Me.txt315MSR010C010.Name = "txt315MSR010C010"
        Me.txt315MSR010C010.Size = New System.Drawing.Size(280, 22)
        Me.txt315MSR010C010.TabIndex = 14
        '
        'chk314MSR010C010
        '
        Me.chk314MSR010C010.Comment = "治療処置名"
        Me.chk314MSR010C010.LinkControls = New String() {"txt315MSR010C010", "lik316MSR010C010"}
        Me.chk314MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk314MSR010C010.Name = "chk314MSR010C010"
        Me.chk314MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk314MSR010C010.TabIndex = 13
        Me.chk314MSR010C010.Text = "治療処置名"
        Me.chk314MSR010C010.UseVisualStyleBackColor = True
        '
        'txt309MSR010C010
        '
        Me.txt309MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt309MSR010C010.Location = New System.Drawing.Point(274, 35)
        Me.txt309MSR010C010.MaxLength = 5
        Me.txt309MSR010C010.Name = "txt309MSR010C010"
        Me.txt309MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt309MSR010C010.TabIndex = 8
        '
        'txt307MSR010C010
        '
        Me.txt307MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt307MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.txt307MSR010C010.MaxLength = 5
        Me.txt307MSR010C010.Name = "txt307MSR010C010"
        Me.txt307MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt307MSR010C010.TabIndex = 6
        '
        'lbl308MSR010C010
        '
        Me.lbl308MSR010C010.Location = New System.Drawing.Point(248, 38)
        Me.lbl308MSR010C010.Name = "lbl308MSR010C010"
        Me.lbl308MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl308MSR010C010.TabIndex = 7
        Me.lbl308MSR010C010.Text = "～"
        '
        'chk306MSR010C010
        '
        Me.chk306MSR010C010.Comment = "ＩＣＤ９ＣＭ"
        Me.chk306MSR010C010.LinkControls = New String() {"txt307MSR010C010", "txt309MSR010C010"}
        Me.chk306MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk306MSR010C010.Name = "chk306MSR010C010"
        Me.chk306MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk306MSR010C010.TabIndex = 5
        Me.chk306MSR010C010.Text = "ＩＣＤ９ＣＭ"
        Me.chk306MSR010C010.UseVisualStyleBackColor = True
        '
        'dte320MSR010C010
        '
        Me.dte320MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte320MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte320MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte320MSR010C010.Location = New System.Drawing.Point(844, 8)
        Me.dte320MSR010C010.Name = "dte320MSR010C010"
        Me.dte320MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte320MSR010C010.TabIndex = 19
        '
        'dte318MSR010C010
        '
        Me.dte318MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte318MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte318MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte318MSR010C010.Location = New System.Drawing.Point(706, 8)
        Me.dte318MSR010C010.Name = "dte318MSR010C010"
        Me.dte318MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte318MSR010C010.TabIndex = 17
        Me.dte318MSR010C010.ToDateLinkControl = "dte320MSR010C010"
        '
        'lbl319MSR010C010
        '
        Me.lbl319MSR010C010.Location = New System.Drawing.Point(818, 13)
        Me.lbl319MSR010C010.Name = "lbl319MSR010C010"
        Me.lbl319MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl319MSR010C010.TabIndex = 18
        Me.lbl319MSR010C010.Text = "～"
        '
        'chk317MSR010C010
        '
        Me.chk317MSR010C010.Comment = "実施日"
        Me.chk317MSR010C010.LinkControls = New String() {"dte318MSR010C010", "dte320MSR010C010"}
        Me.chk317MSR010C010.Location = New System.Drawing.Point(566, 10)
        Me.chk317MSR010C010.Name = "chk317MSR010C010"
        Me.chk317MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk317MSR010C010.TabIndex = 16
        Me.chk317MSR010C010.Text = "実施日"
        Me.chk317MSR010C010.UseVisualStyleBackColor = True
        '
        'tpg321MSR010C010
        '
        Me.tpg321MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg321MSR010C010.Controls.Add(Me.dte340MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.dte338MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.lbl339MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.chk337MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.txt333MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.txt331MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.lbl332MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.chk330MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.cmb325MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.chk322MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.cmb323MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.lbl324MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.lik336MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.txt335MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.chk334MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.txt329MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.txt327MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.lbl328MSR010C010)
        Me.tpg321MSR010C010.Controls.Add(Me.chk326MSR010C010)
        Me.tpg321MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg321MSR010C010.Name = "tpg321MSR010C010"
        Me.tpg321MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg321MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg321MSR010C010.TabIndex = 7
        Me.tpg321MSR010C010.Text = "検査"
        '
        'dte340MSR010C010
        '
        Me.dte340MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte340MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte340MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte340MSR010C010.Location = New System.Drawing.Point(844, 8)
        Me.dte340MSR010C010.Name = "dte340MSR010C010"
        Me.dte340MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte340MSR010C010.TabIndex = 19
        '
        'dte338MSR010C010
        '
        Me.dte338MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte338MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte338MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte338MSR010C010.Location = New System.Drawing.Point(706, 8)
        Me.dte338MSR010C010.Name = "dte338MSR010C010"
        Me.dte338MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte338MSR010C010.TabIndex = 17
        Me.dte338MSR010C010.ToDateLinkControl = "dte340MSR010C010"
        '
        'lbl339MSR010C010
        '
        Me.lbl339MSR010C010.Location = New System.Drawing.Point(818, 13)
        Me.lbl339MSR010C010.Name = "lbl339MSR010C010"
        Me.lbl339MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl339MSR010C010.TabIndex = 18
        Me.lbl339MSR010C010.Text = "～"
        '
        'chk337MSR010C010
        '
        Me.chk337MSR010C010.Comment = "実施日"
        Me.chk337MSR010C010.LinkControls = New String() {"dte338MSR010C010", "dte340MSR010C010"}
        Me.chk337MSR010C010.Location = New System.Drawing.Point(566, 10)
        Me.chk337MSR010C010.Name = "chk337MSR010C010"
        Me.chk337MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk337MSR010C010.TabIndex = 16
        Me.chk337MSR010C010.Text = "実施日"
        Me.chk337MSR010C010.UseVisualStyleBackColor = True
        '
        'txt333MSR010C010
        '
        Me.txt333MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt333MSR010C010.Location = New System.Drawing.Point(308, 62)
        Me.txt333MSR010C010.MaxLength = 13
        Me.txt333MSR010C010.Name = "txt333MSR010C010"
        Me.txt333MSR010C010.Size = New System.Drawing.Size(120, 22)
        Me.txt333MSR010C010.TabIndex = 12
        Me.txt333MSR010C010.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        '
        'txt331MSR010C010
        '
        Me.txt331MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt331MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.txt331MSR010C010.MaxLength = 13
        Me.txt331MSR010C010.Name = "txt331MSR010C010"
        Me.txt331MSR010C010.Size = New System.Drawing.Size(120, 22)
        Me.txt331MSR010C010.TabIndex = 10
        Me.txt331MSR010C010.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        '
        'lbl332MSR010C010
        '
        Me.lbl332MSR010C010.Location = New System.Drawing.Point(282, 65)
        Me.lbl332MSR010C010.Name = "lbl332MSR010C010"
        Me.lbl332MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl332MSR010C010.TabIndex = 11
        Me.lbl332MSR010C010.Text = "～"
        '
        'chk330MSR010C010
        '
        Me.chk330MSR010C010.Comment = "点数表コード"
        Me.chk330MSR010C010.LinkControls = New String() {"txt331MSR010C010", "txt333MSR010C010"}
        Me.chk330MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk330MSR010C010.Name = "chk330MSR010C010"
        Me.chk330MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk330MSR010C010.TabIndex = 9
        Me.chk330MSR010C010.Text = "点数表コード"
        Me.chk330MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb325MSR010C010
        '
        Me.cmb325MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb325MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb325MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb325MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb325MSR010C010.DropDownWidth = 48
        Me.cmb325MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb325MSR010C010.Location = New System.Drawing.Point(391, 8)
        Me.cmb325MSR010C010.MaxLength = 3
        Me.cmb325MSR010C010.Name = "cmb325MSR010C010"
        Me.cmb325MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb325MSR010C010.TabIndex = 4
        Me.cmb325MSR010C010.ValueMember = "NOT_CD"
        '
        'chk322MSR010C010
        '
        Me.chk322MSR010C010.Comment = "検査区分コード"
        Me.chk322MSR010C010.LinkControls = New String() {"cmb323MSR010C010", "cmb325MSR010C010"}
        Me.chk322MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk322MSR010C010.Name = "chk322MSR010C010"
        Me.chk322MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk322MSR010C010.TabIndex = 1
        Me.chk322MSR010C010.Text = "検査区分"
        Me.chk322MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb323MSR010C010
        '
        Me.cmb323MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb323MSR010C010.DisplayMember = "TEST_DIV_CD"
        Me.cmb323MSR010C010.DisplayMemberEx = "TEST_DIV_NM"
        Me.cmb323MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb323MSR010C010.DropDownWidth = 188
        Me.cmb323MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb323MSR010C010.LinkControl = "lbl324MSR010C010"
        Me.cmb323MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.cmb323MSR010C010.MaxLength = 2
        Me.cmb323MSR010C010.Name = "cmb323MSR010C010"
        Me.cmb323MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb323MSR010C010.TabIndex = 2
        Me.cmb323MSR010C010.ValueMember = "TEST_DIV_CD"
        '
        'lbl324MSR010C010
        '
        Me.lbl324MSR010C010.AutoEllipsis = True
        Me.lbl324MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl324MSR010C010.Location = New System.Drawing.Point(218, 9)
        Me.lbl324MSR010C010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl324MSR010C010.Name = "lbl324MSR010C010"
        Me.lbl324MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl324MSR010C010.TabIndex = 3
        Me.lbl324MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lik336MSR010C010
        '
        Me.lik336MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik336MSR010C010.LinkNextFocusControl = "txt335MSR010C010"
        Me.lik336MSR010C010.Location = New System.Drawing.Point(160, 112)
        Me.lik336MSR010C010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik336MSR010C010.Name = "lik336MSR010C010"
        Me.lik336MSR010C010.Size = New System.Drawing.Size(195, 22)
        Me.lik336MSR010C010.TabIndex = 15
        '
        'txt335MSR010C010
        '
        Me.txt335MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt335MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.txt335MSR010C010.MaxLength = 80
        Me.txt335MSR010C010.Name = "txt335MSR010C010"
        Me.txt335MSR010C010.Size = New System.Drawing.Size(280, 22)
        Me.txt335MSR010C010.TabIndex = 14
        '
        'chk334MSR010C010
        '
        Me.chk334MSR010C010.Comment = "検査名"
        Me.chk334MSR010C010.LinkControls = New String() {"txt335MSR010C010", "lik336MSR010C010"}
        Me.chk334MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk334MSR010C010.Name = "chk334MSR010C010"
        Me.chk334MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk334MSR010C010.TabIndex = 13
        Me.chk334MSR010C010.Text = "検査名"
        Me.chk334MSR010C010.UseVisualStyleBackColor = True
        '
        'txt329MSR010C010
        '
        Me.txt329MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt329MSR010C010.Location = New System.Drawing.Point(274, 35)
        Me.txt329MSR010C010.MaxLength = 5
        Me.txt329MSR010C010.Name = "txt329MSR010C010"
        Me.txt329MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt329MSR010C010.TabIndex = 8
        '
        'txt327MSR010C010
        '
        Me.txt327MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt327MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.txt327MSR010C010.MaxLength = 5
        Me.txt327MSR010C010.Name = "txt327MSR010C010"
        Me.txt327MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.txt327MSR010C010.TabIndex = 6
        '
        'lbl328MSR010C010
        '
        Me.lbl328MSR010C010.Location = New System.Drawing.Point(248, 38)
        Me.lbl328MSR010C010.Name = "lbl328MSR010C010"
        Me.lbl328MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl328MSR010C010.TabIndex = 7
        Me.lbl328MSR010C010.Text = "～"
        '
        'chk326MSR010C010
        '
        Me.chk326MSR010C010.Comment = "ＩＣＤ９ＣＭ"
        Me.chk326MSR010C010.LinkControls = New String() {"txt327MSR010C010", "txt329MSR010C010"}
        Me.chk326MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk326MSR010C010.Name = "chk326MSR010C010"
        Me.chk326MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk326MSR010C010.TabIndex = 5
        Me.chk326MSR010C010.Text = "ＩＣＤ９ＣＭ"
        Me.chk326MSR010C010.UseVisualStyleBackColor = True
        '
        'tpg341MSR010C010
        '
        Me.tpg341MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg341MSR010C010.Controls.Add(Me.chk389MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.cmb390MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk387MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.cmb388MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk385MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.cmb386MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num384MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl383MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.num382MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk381MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk378MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.cmb379MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.lbl380MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk375MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.cmb376MSR010C010)
        Me.tpg341MSR010C010.Controls.Add(Me.chk373MSR010C010)
    End Sub
End Class
