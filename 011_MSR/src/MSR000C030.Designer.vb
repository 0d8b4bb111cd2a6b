Partial Class MSR000C030
    Inherits MSR000C020

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tpg001MSR000C030 = New System.Windows.Forms.TabPage()
        Me.dte018MSR000C030 = New TELREMEX.BT_Date()
        Me.dte016MSR000C030 = New TELREMEX.BT_Date()
        Me.lbl017MSR000C030 = New System.Windows.Forms.Label()
        Me.chk015MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb013MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl014MSR000C030 = New System.Windows.Forms.Label()
        Me.chk012MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.lik011MSR000C030 = New TELREMEX.BT_Like()
        Me.txt010MSR000C030 = New TELREMEX.BT_TextBox()
        Me.chk009MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.lik008MSR000C030 = New TELREMEX.BT_Like()
        Me.txt007MSR000C030 = New TELREMEX.BT_TextBox()
        Me.chk006MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.msk005MSR000C030 = New TELREMEX.BT_Mask()
        Me.lbl004MSR000C030 = New System.Windows.Forms.Label()
        Me.msk003MSR000C030 = New TELREMEX.BT_Mask()
        Me.chk002MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.tpg019MSR000C030 = New System.Windows.Forms.TabPage()
        Me.num068MSR000C030 = New TELREMEX.BT_Number()
        Me.lbl067MSR000C030 = New System.Windows.Forms.Label()
        Me.num066MSR000C030 = New TELREMEX.BT_Number()
        Me.chk065MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.chk061MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb064MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb062MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl063MSR000C030 = New System.Windows.Forms.Label()
        Me.chk057MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb060MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb058MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl059MSR000C030 = New System.Windows.Forms.Label()
        Me.lbl056MSR000C030 = New System.Windows.Forms.Label()
        Me.num055MSR000C030 = New TELREMEX.BT_Number()
        Me.lbl054MSR000C030 = New System.Windows.Forms.Label()
        Me.num053MSR000C030 = New TELREMEX.BT_Number()
        Me.lbl052MSR000C030 = New System.Windows.Forms.Label()
        Me.lbl051MSR000C030 = New System.Windows.Forms.Label()
        Me.num050MSR000C030 = New TELREMEX.BT_Number()
        Me.lbl049MSR000C030 = New System.Windows.Forms.Label()
        Me.num048MSR000C030 = New TELREMEX.BT_Number()
        Me.chk047MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.dte046MSR000C030 = New TELREMEX.BT_Date()
        Me.dte044MSR000C030 = New TELREMEX.BT_Date()
        Me.lbl045MSR000C030 = New System.Windows.Forms.Label()
        Me.chk043MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.dte042MSR000C030 = New TELREMEX.BT_Date()
        Me.dte040MSR000C030 = New TELREMEX.BT_Date()
        Me.lbl041MSR000C030 = New System.Windows.Forms.Label()
        Me.chk039MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.chk035MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb038MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb036MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl037MSR000C030 = New System.Windows.Forms.Label()
        Me.btn032MSR000C030 = New System.Windows.Forms.Button()
        Me.lbl034MSR000C030 = New System.Windows.Forms.Label()
        Me.cmb033MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.chk031MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.chk028MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb029MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl030MSR000C030 = New System.Windows.Forms.Label()
        Me.chk024MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb027MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb025MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl026MSR000C030 = New System.Windows.Forms.Label()
        Me.msk023MSR000C030 = New TELREMEX.BT_Mask()
        Me.msk021MSR000C030 = New TELREMEX.BT_Mask()
        Me.lbl022MSR000C030 = New System.Windows.Forms.Label()
        Me.chk020MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.tpg069MSR000C030 = New System.Windows.Forms.TabPage()
        Me.cmb090MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb083MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.btn140MSR000C030 = New System.Windows.Forms.Button()
        Me.lbl142MSR000C030 = New System.Windows.Forms.Label()
        Me.cmb141MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.chk139MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.dte138MSR000C030 = New TELREMEX.BT_Date()
        Me.dte136MSR000C030 = New TELREMEX.BT_Date()
        Me.lbl137MSR000C030 = New System.Windows.Forms.Label()
        Me.chk135MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.chk132MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb133MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl134MSR000C030 = New System.Windows.Forms.Label()
        Me.lbl119MSR000C030 = New System.Windows.Forms.Label()
        Me.num131MSR000C030 = New TELREMEX.BT_Number()
        Me.lbl130MSR000C030 = New System.Windows.Forms.Label()
        Me.num129MSR000C030 = New TELREMEX.BT_Number()
        Me.chk128MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.chk124MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb127MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb125MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl126MSR000C030 = New System.Windows.Forms.Label()
        Me.chk120MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb123MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb121MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl122MSR000C030 = New System.Windows.Forms.Label()
        Me.num118MSR000C030 = New TELREMEX.BT_Number()
        Me.lbl117MSR000C030 = New System.Windows.Forms.Label()
        Me.num116MSR000C030 = New TELREMEX.BT_Number()
        Me.lbl115MSR000C030 = New System.Windows.Forms.Label()
        Me.lbl114MSR000C030 = New System.Windows.Forms.Label()
        Me.num113MSR000C030 = New TELREMEX.BT_Number()
        Me.lbl112MSR000C030 = New System.Windows.Forms.Label()
        Me.num111MSR000C030 = New TELREMEX.BT_Number()
        Me.chk110MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.dte109MSR000C030 = New TELREMEX.BT_Date()
        Me.dte107MSR000C030 = New TELREMEX.BT_Date()
        Me.lbl108MSR000C030 = New System.Windows.Forms.Label()
        Me.chk106MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.dte105MSR000C030 = New TELREMEX.BT_Date()
        Me.dte103MSR000C030 = New TELREMEX.BT_Date()
        Me.lbl104MSR000C030 = New System.Windows.Forms.Label()
        Me.chk102MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.chk098MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb101MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb099MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl100MSR000C030 = New System.Windows.Forms.Label()
        Me.btn095MSR000C030 = New System.Windows.Forms.Button()
        Me.lbl097MSR000C030 = New System.Windows.Forms.Label()
        Me.cmb096MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.chk094MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb085MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.chk084MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.chk091MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb092MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl093MSR000C030 = New System.Windows.Forms.Label()
        Me.chk089MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.chk086MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb087MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl088MSR000C030 = New System.Windows.Forms.Label()
        Me.chk080MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb081MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl082MSR000C030 = New System.Windows.Forms.Label()
        Me.msk079MSR000C030 = New TELREMEX.BT_Mask()
        Me.msk077MSR000C030 = New TELREMEX.BT_Mask()
        Me.lbl078MSR000C030 = New System.Windows.Forms.Label()
        Me.chk076MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb075MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.chk074MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb073MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.chk072MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.cmb071MSR000C030 = New TELREMEX.BT_MultiComboBox()
        Me.chk070MSR000C030 = New TELREMEX.BT_CheckBox()
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR000C030.SuspendLayout()
        Me.tpg019MSR000C030.SuspendLayout()
        Me.tpg069MSR000C030.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR000C030)
        Me.tab001MSR000C020.Controls.Add(Me.tpg019MSR000C030)
        Me.tab001MSR000C020.Controls.Add(Me.tpg069MSR000C030)
        Me.tab001MSR000C020.Multiline = True
        '
        'tpg001MSR000C030
        '
        Me.tpg001MSR000C030.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR000C030.Controls.Add(Me.dte018MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.dte016MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.lbl017MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.chk015MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.cmb013MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.lbl014MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.chk012MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.lik011MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.txt010MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.chk009MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.lik008MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.txt007MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.chk006MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.msk005MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.lbl004MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.msk003MSR000C030)
        Me.tpg001MSR000C030.Controls.Add(Me.chk002MSR000C030)
        Me.tpg001MSR000C030.Location = New System.Drawing.Point(4, 25)
        Me.tpg001MSR000C030.Name = "tpg001MSR000C030"
        Me.tpg001MSR000C030.Size = New System.Drawing.Size(1132, 411)
        Me.tpg001MSR000C030.TabIndex = 0
        Me.tpg001MSR000C030.Text = "基本"
        '
        'dte018MSR000C030
        '
        Me.dte018MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte018MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte018MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte018MSR000C030.Location = New System.Drawing.Point(298, 116)
        Me.dte018MSR000C030.Name = "dte018MSR000C030"
        Me.dte018MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte018MSR000C030.TabIndex = 20
        '
        'dte016MSR000C030
        '
        Me.dte016MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte016MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte016MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte016MSR000C030.Location = New System.Drawing.Point(160, 116)
        Me.dte016MSR000C030.Name = "dte016MSR000C030"
        Me.dte016MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte016MSR000C030.TabIndex = 18
        Me.dte016MSR000C030.ToDateLinkControl = "dte018MSR000C030"
        '
        'lbl017MSR000C030
        '
        Me.lbl017MSR000C030.AutoSize = True
        Me.lbl017MSR000C030.Location = New System.Drawing.Point(272, 121)
        Me.lbl017MSR000C030.Name = "lbl017MSR000C030"
        Me.lbl017MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl017MSR000C030.TabIndex = 19
        Me.lbl017MSR000C030.Text = "～"
        '
        'chk015MSR000C030
        '
        Me.chk015MSR000C030.Comment = "生年月日"
        Me.chk015MSR000C030.LinkControls = New String() {"dte016MSR000C030", "dte018MSR000C030"}
        Me.chk015MSR000C030.Location = New System.Drawing.Point(20, 118)
        Me.chk015MSR000C030.Name = "chk015MSR000C030"
        Me.chk015MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk015MSR000C030.TabIndex = 17
        Me.chk015MSR000C030.Text = "生年月日"
        Me.chk015MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb013MSR000C030
        '
        Me.cmb013MSR000C030.ColWidths = New String() {"1", "4"}
        Me.cmb013MSR000C030.DisplayMember = "GENDER_CD"
        Me.cmb013MSR000C030.DisplayMemberEx = "GENDER_NM"
        Me.cmb013MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb013MSR000C030.DropDownWidth = 57
        Me.cmb013MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb013MSR000C030.FormattingEnabled = True
        Me.cmb013MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb013MSR000C030.LinkControl = "lbl014MSR000C030"
        Me.cmb013MSR000C030.Location = New System.Drawing.Point(160, 89)
        Me.cmb013MSR000C030.MaxLength = 1
        Me.cmb013MSR000C030.Name = "cmb013MSR000C030"
        Me.cmb013MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb013MSR000C030.TabIndex = 14
        Me.cmb013MSR000C030.ValueMember = "GENDER_CD"
        '
        'lbl014MSR000C030
        '
        Me.lbl014MSR000C030.AutoEllipsis = True
        Me.lbl014MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014MSR000C030.Location = New System.Drawing.Point(218, 90)
        Me.lbl014MSR000C030.Name = "lbl014MSR000C030"
        Me.lbl014MSR000C030.Size = New System.Drawing.Size(55, 20)
        Me.lbl014MSR000C030.TabIndex = 15
        Me.lbl014MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk012MSR000C030
        '
        Me.chk012MSR000C030.Comment = "性別コード"
        Me.chk012MSR000C030.LinkControls = New String() {"cmb013MSR000C030"}
        Me.chk012MSR000C030.Location = New System.Drawing.Point(20, 91)
        Me.chk012MSR000C030.Name = "chk012MSR000C030"
        Me.chk012MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk012MSR000C030.TabIndex = 13
        Me.chk012MSR000C030.Text = "性別"
        Me.chk012MSR000C030.UseVisualStyleBackColor = True
        '
        'lik011MSR000C030
        '
        Me.lik011MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik011MSR000C030.LinkNextFocusControl = "txt010MSR000C030"
        Me.lik011MSR000C030.Location = New System.Drawing.Point(392, 62)
        Me.lik011MSR000C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik011MSR000C030.Name = "lik011MSR000C030"
        Me.lik011MSR000C030.Size = New System.Drawing.Size(195, 22)
        Me.lik011MSR000C030.TabIndex = 9
        '
        'txt010MSR000C030
        '
        Me.txt010MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt010MSR000C030.Location = New System.Drawing.Point(160, 62)
        Me.txt010MSR000C030.MaxLength = 30
        Me.txt010MSR000C030.Name = "txt010MSR000C030"
        Me.txt010MSR000C030.Size = New System.Drawing.Size(230, 22)
        Me.txt010MSR000C030.TabIndex = 8
        '
        'chk009MSR000C030
        '
        Me.chk009MSR000C030.Comment = "氏名カナ(旧姓含む)"
        Me.chk009MSR000C030.LinkControls = New String() {"txt010MSR000C030", "lik011MSR000C030"}
        Me.chk009MSR000C030.Location = New System.Drawing.Point(20, 64)
        Me.chk009MSR000C030.Name = "chk009MSR000C030"
        Me.chk009MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk009MSR000C030.TabIndex = 7
        Me.chk009MSR000C030.Text = "氏名カナ"
        Me.chk009MSR000C030.UseVisualStyleBackColor = True
        '
        'lik008MSR000C030
        '
        Me.lik008MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik008MSR000C030.LinkNextFocusControl = "txt007MSR000C030"
        Me.lik008MSR000C030.Location = New System.Drawing.Point(392, 35)
        Me.lik008MSR000C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik008MSR000C030.Name = "lik008MSR000C030"
        Me.lik008MSR000C030.Size = New System.Drawing.Size(195, 22)
        Me.lik008MSR000C030.TabIndex = 6
        '
        'txt007MSR000C030
        '
        Me.txt007MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt007MSR000C030.Location = New System.Drawing.Point(160, 35)
        Me.txt007MSR000C030.MaxLength = 20
        Me.txt007MSR000C030.Name = "txt007MSR000C030"
        Me.txt007MSR000C030.Size = New System.Drawing.Size(230, 22)
        Me.txt007MSR000C030.TabIndex = 5
        '
        'chk006MSR000C030
        '
        Me.chk006MSR000C030.Comment = "氏名(旧姓含む)"
        Me.chk006MSR000C030.LinkControls = New String() {"txt007MSR000C030", "lik008MSR000C030"}
        Me.chk006MSR000C030.Location = New System.Drawing.Point(20, 37)
        Me.chk006MSR000C030.Name = "chk006MSR000C030"
        Me.chk006MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk006MSR000C030.TabIndex = 4
        Me.chk006MSR000C030.Text = "氏名"
        Me.chk006MSR000C030.UseVisualStyleBackColor = True
        '
        'msk005MSR000C030
        '
        Me.msk005MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk005MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk005MSR000C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk005MSR000C030.Location = New System.Drawing.Point(274, 8)
        Me.msk005MSR000C030.Mask = "9999999999"
        Me.msk005MSR000C030.Name = "msk005MSR000C030"
        Me.msk005MSR000C030.ResetOnSpace = False
        Me.msk005MSR000C030.Size = New System.Drawing.Size(86, 22)
        Me.msk005MSR000C030.TabIndex = 3
        '
        'lbl004MSR000C030
        '
        Me.lbl004MSR000C030.Location = New System.Drawing.Point(248, 12)
        Me.lbl004MSR000C030.Name = "lbl004MSR000C030"
        Me.lbl004MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl004MSR000C030.TabIndex = 2
        Me.lbl004MSR000C030.Text = "～"
        '
        'msk003MSR000C030
        '
        Me.msk003MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk003MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk003MSR000C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk003MSR000C030.Location = New System.Drawing.Point(160, 8)
        Me.msk003MSR000C030.Mask = "9999999999"
        Me.msk003MSR000C030.Name = "msk003MSR000C030"
        Me.msk003MSR000C030.ResetOnSpace = False
        Me.msk003MSR000C030.Size = New System.Drawing.Size(86, 22)
        Me.msk003MSR000C030.TabIndex = 1
        '
        'chk002MSR000C030
        '
        Me.chk002MSR000C030.LinkControls = New String() {"msk003MSR000C030", "msk005MSR000C030"}
        Me.chk002MSR000C030.Location = New System.Drawing.Point(20, 10)
        Me.chk002MSR000C030.Name = "chk002MSR000C030"
        Me.chk002MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk002MSR000C030.TabIndex = 0
        Me.chk002MSR000C030.Text = "患者番号"
        Me.chk002MSR000C030.UseVisualStyleBackColor = True
        '
        'tpg019MSR000C030
        '
        Me.tpg019MSR000C030.BackColor = System.Drawing.SystemColors.Control
        Me.tpg019MSR000C030.Controls.Add(Me.num068MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl067MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.num066MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk065MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk061MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.cmb064MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.cmb062MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl063MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk057MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.cmb060MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.cmb058MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl059MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl056MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.num055MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl054MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.num053MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl052MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl051MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.num050MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl049MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.num048MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk047MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.dte046MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.dte044MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl045MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk043MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.dte042MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.dte040MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl041MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk039MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk035MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.cmb038MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.cmb036MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl037MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.btn032MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl034MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.cmb033MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk031MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk028MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.cmb029MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl030MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk024MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.cmb027MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.cmb025MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl026MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.msk023MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.msk021MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.lbl022MSR000C030)
        Me.tpg019MSR000C030.Controls.Add(Me.chk020MSR000C030)
        Me.tpg019MSR000C030.Location = New System.Drawing.Point(4, 25)
        Me.tpg019MSR000C030.Name = "tpg019MSR000C030"
        Me.tpg019MSR000C030.Size = New System.Drawing.Size(1132, 411)
        Me.tpg019MSR000C030.TabIndex = 1
        Me.tpg019MSR000C030.Text = "入退院"
        '
        'num068MSR000C030
        '
        Me.num068MSR000C030.CommaFormat = True
        Me.num068MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num068MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num068MSR000C030.Location = New System.Drawing.Point(263, 278)
        Me.num068MSR000C030.Maximum = "99999"
        Me.num068MSR000C030.MaxLength = 6
        Me.num068MSR000C030.Minimum = "0"
        Me.num068MSR000C030.Name = "num068MSR000C030"
        Me.num068MSR000C030.Size = New System.Drawing.Size(75, 22)
        Me.num068MSR000C030.TabIndex = 48
        Me.num068MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl067MSR000C030
        '
        Me.lbl067MSR000C030.Location = New System.Drawing.Point(237, 282)
        Me.lbl067MSR000C030.Name = "lbl067MSR000C030"
        Me.lbl067MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl067MSR000C030.TabIndex = 47
        Me.lbl067MSR000C030.Text = "～"
        '
        'num066MSR000C030
        '
        Me.num066MSR000C030.CommaFormat = True
        Me.num066MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num066MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num066MSR000C030.Location = New System.Drawing.Point(160, 278)
        Me.num066MSR000C030.Maximum = "99999"
        Me.num066MSR000C030.MaxLength = 6
        Me.num066MSR000C030.Minimum = "0"
        Me.num066MSR000C030.Name = "num066MSR000C030"
        Me.num066MSR000C030.Size = New System.Drawing.Size(75, 22)
        Me.num066MSR000C030.TabIndex = 46
        Me.num066MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk065MSR000C030
        '
        Me.chk065MSR000C030.Comment = "在院日数"
        Me.chk065MSR000C030.LinkControls = New String() {"num066MSR000C030", "num068MSR000C030"}
        Me.chk065MSR000C030.Location = New System.Drawing.Point(20, 280)
        Me.chk065MSR000C030.Name = "chk065MSR000C030"
        Me.chk065MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk065MSR000C030.TabIndex = 45
        Me.chk065MSR000C030.Text = "在院日数"
        Me.chk065MSR000C030.UseVisualStyleBackColor = True
        '
        'chk061MSR000C030
        '
        Me.chk061MSR000C030.Comment = "退院転帰コード"
        Me.chk061MSR000C030.LinkControls = New String() {"cmb062MSR000C030", "cmb064MSR000C030"}
        Me.chk061MSR000C030.Location = New System.Drawing.Point(20, 253)
        Me.chk061MSR000C030.Name = "chk061MSR000C030"
        Me.chk061MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk061MSR000C030.TabIndex = 41
        Me.chk061MSR000C030.Text = "退院転帰"
        Me.chk061MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb064MSR000C030
        '
        Me.cmb064MSR000C030.ColWidths = New String() {"0", "4"}
        Me.cmb064MSR000C030.DisplayMember = "NOT_NM"
        Me.cmb064MSR000C030.DisplayMemberEx = "NOT_NM"
        Me.cmb064MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb064MSR000C030.DropDownWidth = 40
        Me.cmb064MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb064MSR000C030.FormattingEnabled = True
        Me.cmb064MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb064MSR000C030.Location = New System.Drawing.Point(391, 251)
        Me.cmb064MSR000C030.MaxLength = 3
        Me.cmb064MSR000C030.Name = "cmb064MSR000C030"
        Me.cmb064MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb064MSR000C030.TabIndex = 44
        Me.cmb064MSR000C030.ValueMember = "NOT_CD"
        '
        'cmb062MSR000C030
        '
        Me.cmb062MSR000C030.ColWidths = New String() {"2", "20"}
        Me.cmb062MSR000C030.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb062MSR000C030.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb062MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb062MSR000C030.DropDownWidth = 188
        Me.cmb062MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb062MSR000C030.FormattingEnabled = True
        Me.cmb062MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb062MSR000C030.LinkControl = "lbl063MSR000C030"
        Me.cmb062MSR000C030.Location = New System.Drawing.Point(160, 251)
        Me.cmb062MSR000C030.MaxLength = 2
        Me.cmb062MSR000C030.Name = "cmb062MSR000C030"
        Me.cmb062MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb062MSR000C030.TabIndex = 42
        Me.cmb062MSR000C030.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl063MSR000C030
        '
        Me.lbl063MSR000C030.AutoEllipsis = True
        Me.lbl063MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl063MSR000C030.Location = New System.Drawing.Point(218, 252)
        Me.lbl063MSR000C030.Name = "lbl063MSR000C030"
        Me.lbl063MSR000C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl063MSR000C030.TabIndex = 43
        Me.lbl063MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk057MSR000C030
        '
        Me.chk057MSR000C030.Comment = "退院経路コード"
        Me.chk057MSR000C030.LinkControls = New String() {"cmb058MSR000C030", "cmb060MSR000C030"}
        Me.chk057MSR000C030.Location = New System.Drawing.Point(20, 226)
        Me.chk057MSR000C030.Name = "chk057MSR000C030"
        Me.chk057MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk057MSR000C030.TabIndex = 37
        Me.chk057MSR000C030.Text = "退院経路"
        Me.chk057MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb060MSR000C030
        '
        Me.cmb060MSR000C030.ColWidths = New String() {"0", "4"}
        Me.cmb060MSR000C030.DisplayMember = "NOT_NM"
        Me.cmb060MSR000C030.DisplayMemberEx = "NOT_NM"
        Me.cmb060MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb060MSR000C030.DropDownWidth = 40
        Me.cmb060MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb060MSR000C030.FormattingEnabled = True
        Me.cmb060MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb060MSR000C030.Location = New System.Drawing.Point(391, 224)
        Me.cmb060MSR000C030.MaxLength = 3
        Me.cmb060MSR000C030.Name = "cmb060MSR000C030"
        Me.cmb060MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb060MSR000C030.TabIndex = 40
        Me.cmb060MSR000C030.ValueMember = "NOT_CD"
        '
        'cmb058MSR000C030
        '
        Me.cmb058MSR000C030.ColWidths = New String() {"2", "20"}
        Me.cmb058MSR000C030.DisplayMember = "OUT_HSP_CNL_CD"
        Me.cmb058MSR000C030.DisplayMemberEx = "OUT_HSP_CNL_NM"
        Me.cmb058MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb058MSR000C030.DropDownWidth = 188
        Me.cmb058MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb058MSR000C030.FormattingEnabled = True
        Me.cmb058MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb058MSR000C030.LinkControl = "lbl059MSR000C030"
        Me.cmb058MSR000C030.Location = New System.Drawing.Point(160, 224)
        Me.cmb058MSR000C030.MaxLength = 2
        Me.cmb058MSR000C030.Name = "cmb058MSR000C030"
        Me.cmb058MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb058MSR000C030.TabIndex = 38
        Me.cmb058MSR000C030.ValueMember = "OUT_HSP_CNL_CD"
        '
        'lbl059MSR000C030
        '
        Me.lbl059MSR000C030.AutoEllipsis = True
        Me.lbl059MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl059MSR000C030.Location = New System.Drawing.Point(218, 225)
        Me.lbl059MSR000C030.Name = "lbl059MSR000C030"
        Me.lbl059MSR000C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl059MSR000C030.TabIndex = 39
        Me.lbl059MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl056MSR000C030
        '
        Me.lbl056MSR000C030.Location = New System.Drawing.Point(491, 201)
        Me.lbl056MSR000C030.Name = "lbl056MSR000C030"
        Me.lbl056MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl056MSR000C030.TabIndex = 36
        Me.lbl056MSR000C030.Text = "月"
        '
        'num055MSR000C030
        '
        Me.num055MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num055MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num055MSR000C030.Location = New System.Drawing.Point(434, 197)
        Me.num055MSR000C030.Maximum = "99"
        Me.num055MSR000C030.MaxLength = 2
        Me.num055MSR000C030.Minimum = "0"
        Me.num055MSR000C030.Name = "num055MSR000C030"
        Me.num055MSR000C030.Size = New System.Drawing.Size(55, 22)
        Me.num055MSR000C030.TabIndex = 35
        Me.num055MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl054MSR000C030
        '
        Me.lbl054MSR000C030.Location = New System.Drawing.Point(408, 201)
        Me.lbl054MSR000C030.Name = "lbl054MSR000C030"
        Me.lbl054MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl054MSR000C030.TabIndex = 34
        Me.lbl054MSR000C030.Text = "歳"
        '
        'num053MSR000C030
        '
        Me.num053MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num053MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num053MSR000C030.Location = New System.Drawing.Point(351, 197)
        Me.num053MSR000C030.Maximum = "999"
        Me.num053MSR000C030.MaxLength = 3
        Me.num053MSR000C030.Minimum = "0"
        Me.num053MSR000C030.Name = "num053MSR000C030"
        Me.num053MSR000C030.Size = New System.Drawing.Size(55, 22)
        Me.num053MSR000C030.TabIndex = 33
        Me.num053MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl052MSR000C030
        '
        Me.lbl052MSR000C030.Location = New System.Drawing.Point(325, 201)
        Me.lbl052MSR000C030.Name = "lbl052MSR000C030"
        Me.lbl052MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl052MSR000C030.TabIndex = 32
        Me.lbl052MSR000C030.Text = "～"
        '
        'lbl051MSR000C030
        '
        Me.lbl051MSR000C030.Location = New System.Drawing.Point(300, 201)
        Me.lbl051MSR000C030.Name = "lbl051MSR000C030"
        Me.lbl051MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl051MSR000C030.TabIndex = 31
        Me.lbl051MSR000C030.Text = "月"
        '
        'num050MSR000C030
        '
        Me.num050MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num050MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num050MSR000C030.Location = New System.Drawing.Point(243, 197)
        Me.num050MSR000C030.Maximum = "99"
        Me.num050MSR000C030.MaxLength = 2
        Me.num050MSR000C030.Minimum = "0"
        Me.num050MSR000C030.Name = "num050MSR000C030"
        Me.num050MSR000C030.Size = New System.Drawing.Size(55, 22)
        Me.num050MSR000C030.TabIndex = 30
        Me.num050MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl049MSR000C030
        '
        Me.lbl049MSR000C030.Location = New System.Drawing.Point(217, 201)
        Me.lbl049MSR000C030.Name = "lbl049MSR000C030"
        Me.lbl049MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl049MSR000C030.TabIndex = 29
        Me.lbl049MSR000C030.Text = "歳"
        '
        'num048MSR000C030
        '
        Me.num048MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num048MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num048MSR000C030.Location = New System.Drawing.Point(160, 197)
        Me.num048MSR000C030.Maximum = "999"
        Me.num048MSR000C030.MaxLength = 3
        Me.num048MSR000C030.Minimum = "0"
        Me.num048MSR000C030.Name = "num048MSR000C030"
        Me.num048MSR000C030.Size = New System.Drawing.Size(55, 22)
        Me.num048MSR000C030.TabIndex = 28
        Me.num048MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk047MSR000C030
        '
        Me.chk047MSR000C030.Comment = "退院時年齢"
        Me.chk047MSR000C030.LinkControls = New String() {"num048MSR000C030", "num050MSR000C030", "num053MSR000C030", "num055MSR000C030"}
        Me.chk047MSR000C030.Location = New System.Drawing.Point(20, 199)
        Me.chk047MSR000C030.Name = "chk047MSR000C030"
        Me.chk047MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk047MSR000C030.TabIndex = 27
        Me.chk047MSR000C030.Text = "退院時年齢"
        Me.chk047MSR000C030.UseVisualStyleBackColor = True
        '
        'dte046MSR000C030
        '
        Me.dte046MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte046MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte046MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte046MSR000C030.Location = New System.Drawing.Point(298, 170)
        Me.dte046MSR000C030.Name = "dte046MSR000C030"
        Me.dte046MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte046MSR000C030.TabIndex = 26
        '
        'dte044MSR000C030
        '
        Me.dte044MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte044MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte044MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte044MSR000C030.Location = New System.Drawing.Point(160, 170)
        Me.dte044MSR000C030.Name = "dte044MSR000C030"
        Me.dte044MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte044MSR000C030.TabIndex = 24
        Me.dte044MSR000C030.ToDateLinkControl = "dte046MSR000C030"
        '
        'lbl045MSR000C030
        '
        Me.lbl045MSR000C030.Location = New System.Drawing.Point(272, 175)
        Me.lbl045MSR000C030.Name = "lbl045MSR000C030"
        Me.lbl045MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl045MSR000C030.TabIndex = 25
        Me.lbl045MSR000C030.Text = "～"
        '
        'chk043MSR000C030
        '
        Me.chk043MSR000C030.Comment = "退院日"
        Me.chk043MSR000C030.LinkControls = New String() {"dte044MSR000C030", "dte046MSR000C030"}
        Me.chk043MSR000C030.Location = New System.Drawing.Point(20, 172)
        Me.chk043MSR000C030.Name = "chk043MSR000C030"
        Me.chk043MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk043MSR000C030.TabIndex = 23
        Me.chk043MSR000C030.Text = "退院日"
        Me.chk043MSR000C030.UseVisualStyleBackColor = True
        '
        'dte042MSR000C030
        '
        Me.dte042MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte042MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte042MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte042MSR000C030.Location = New System.Drawing.Point(298, 143)
        Me.dte042MSR000C030.Name = "dte042MSR000C030"
        Me.dte042MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte042MSR000C030.TabIndex = 22
        '
        'dte040MSR000C030
        '
        Me.dte040MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte040MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte040MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte040MSR000C030.Location = New System.Drawing.Point(160, 143)
        Me.dte040MSR000C030.Name = "dte040MSR000C030"
        Me.dte040MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte040MSR000C030.TabIndex = 20
        Me.dte040MSR000C030.ToDateLinkControl = "dte042MSR000C030"
        '
        'lbl041MSR000C030
        '
        Me.lbl041MSR000C030.Location = New System.Drawing.Point(272, 148)
        Me.lbl041MSR000C030.Name = "lbl041MSR000C030"
        Me.lbl041MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl041MSR000C030.TabIndex = 21
        Me.lbl041MSR000C030.Text = "～"
        '
        'chk039MSR000C030
        '
        Me.chk039MSR000C030.Comment = "入院日"
        Me.chk039MSR000C030.LinkControls = New String() {"dte040MSR000C030", "dte042MSR000C030"}
        Me.chk039MSR000C030.Location = New System.Drawing.Point(20, 145)
        Me.chk039MSR000C030.Name = "chk039MSR000C030"
        Me.chk039MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk039MSR000C030.TabIndex = 19
        Me.chk039MSR000C030.Text = "入院日"
        Me.chk039MSR000C030.UseVisualStyleBackColor = True
        '
        'chk035MSR000C030
        '
        Me.chk035MSR000C030.Comment = "入院経路コード"
        Me.chk035MSR000C030.LinkControls = New String() {"cmb036MSR000C030", "cmb038MSR000C030"}
        Me.chk035MSR000C030.Location = New System.Drawing.Point(20, 118)
        Me.chk035MSR000C030.Name = "chk035MSR000C030"
        Me.chk035MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk035MSR000C030.TabIndex = 15
        Me.chk035MSR000C030.Text = "入院経路"
        Me.chk035MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb038MSR000C030
        '
        Me.cmb038MSR000C030.ColWidths = New String() {"0", "4"}
        Me.cmb038MSR000C030.DisplayMember = "NOT_NM"
        Me.cmb038MSR000C030.DisplayMemberEx = "NOT_NM"
        Me.cmb038MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb038MSR000C030.DropDownWidth = 40
        Me.cmb038MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb038MSR000C030.FormattingEnabled = True
        Me.cmb038MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb038MSR000C030.Location = New System.Drawing.Point(391, 116)
        Me.cmb038MSR000C030.MaxLength = 3
        Me.cmb038MSR000C030.Name = "cmb038MSR000C030"
        Me.cmb038MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb038MSR000C030.TabIndex = 18
        Me.cmb038MSR000C030.ValueMember = "NOT_CD"
        '
        'cmb036MSR000C030
        '
        Me.cmb036MSR000C030.ColWidths = New String() {"2", "20"}
        Me.cmb036MSR000C030.DisplayMember = "HSP_CNL_CD"
        Me.cmb036MSR000C030.DisplayMemberEx = "HSP_CNL_NM"
        Me.cmb036MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb036MSR000C030.DropDownWidth = 188
        Me.cmb036MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb036MSR000C030.FormattingEnabled = True
        Me.cmb036MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb036MSR000C030.LinkControl = "lbl037MSR000C030"
        Me.cmb036MSR000C030.Location = New System.Drawing.Point(160, 116)
        Me.cmb036MSR000C030.MaxLength = 2
        Me.cmb036MSR000C030.Name = "cmb036MSR000C030"
        Me.cmb036MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb036MSR000C030.TabIndex = 16
        Me.cmb036MSR000C030.ValueMember = "HSP_CNL_CD"
        '
        'lbl037MSR000C030
        '
        Me.lbl037MSR000C030.AutoEllipsis = True
        Me.lbl037MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037MSR000C030.Location = New System.Drawing.Point(218, 117)
        Me.lbl037MSR000C030.Name = "lbl037MSR000C030"
        Me.lbl037MSR000C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl037MSR000C030.TabIndex = 17
        Me.lbl037MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn032MSR000C030
        '
        Me.btn032MSR000C030.Location = New System.Drawing.Point(36, 89)
        Me.btn032MSR000C030.Name = "btn032MSR000C030"
        Me.btn032MSR000C030.Size = New System.Drawing.Size(95, 23)
        Me.btn032MSR000C030.TabIndex = 12
        Me.btn032MSR000C030.TabStop = False
        Me.btn032MSR000C030.Text = "医師(代表)"
        Me.btn032MSR000C030.UseVisualStyleBackColor = True
        '
        'lbl034MSR000C030
        '
        Me.lbl034MSR000C030.AutoEllipsis = True
        Me.lbl034MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034MSR000C030.Location = New System.Drawing.Point(256, 90)
        Me.lbl034MSR000C030.Name = "lbl034MSR000C030"
        Me.lbl034MSR000C030.Size = New System.Drawing.Size(135, 20)
        Me.lbl034MSR000C030.TabIndex = 14
        Me.lbl034MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb033MSR000C030
        '
        Me.cmb033MSR000C030.ColWidths = New String() {"8", "20"}
        Me.cmb033MSR000C030.DisplayMember = "STAFF_CD"
        Me.cmb033MSR000C030.DisplayMemberEx = "STAFF_NM"
        Me.cmb033MSR000C030.DoctorFlg = True
        Me.cmb033MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb033MSR000C030.DropDownWidth = 235
        Me.cmb033MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb033MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb033MSR000C030.LinkControl = "lbl034MSR000C030"
        Me.cmb033MSR000C030.Location = New System.Drawing.Point(160, 89)
        Me.cmb033MSR000C030.MaxLength = 8
        Me.cmb033MSR000C030.Name = "cmb033MSR000C030"
        Me.cmb033MSR000C030.Size = New System.Drawing.Size(93, 23)
        Me.cmb033MSR000C030.StaffCombo = True
        Me.cmb033MSR000C030.TabIndex = 13
        Me.cmb033MSR000C030.ValueMember = "STAFF_CD"
        '
        'chk031MSR000C030
        '
        Me.chk031MSR000C030.Comment = "医師コード"
        Me.chk031MSR000C030.LinkControls = New String() {"cmb033MSR000C030", "btn032MSR000C030"}
        Me.chk031MSR000C030.Location = New System.Drawing.Point(20, 91)
        Me.chk031MSR000C030.Name = "chk031MSR000C030"
        Me.chk031MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk031MSR000C030.TabIndex = 11
        Me.chk031MSR000C030.Tag = "　"
        Me.chk031MSR000C030.UseVisualStyleBackColor = True
        '
        'chk028MSR000C030
        '
        Me.chk028MSR000C030.Comment = "病棟コード"
        Me.chk028MSR000C030.LinkControls = New String() {"cmb029MSR000C030"}
        Me.chk028MSR000C030.Location = New System.Drawing.Point(20, 64)
        Me.chk028MSR000C030.Name = "chk028MSR000C030"
        Me.chk028MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk028MSR000C030.TabIndex = 8
        Me.chk028MSR000C030.Text = "病棟(主病棟)"
        Me.chk028MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb029MSR000C030
        '
        Me.cmb029MSR000C030.ColWidths = New String() {"3", "16"}
        Me.cmb029MSR000C030.DisplayMember = "WARD_CD"
        Me.cmb029MSR000C030.DisplayMemberEx = "WARD_NM"
        Me.cmb029MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb029MSR000C030.DropDownWidth = 165
        Me.cmb029MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb029MSR000C030.FormattingEnabled = True
        Me.cmb029MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb029MSR000C030.LinkControl = "lbl030MSR000C030"
        Me.cmb029MSR000C030.Location = New System.Drawing.Point(160, 62)
        Me.cmb029MSR000C030.MaxLength = 3
        Me.cmb029MSR000C030.Name = "cmb029MSR000C030"
        Me.cmb029MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb029MSR000C030.TabIndex = 9
        Me.cmb029MSR000C030.ValueMember = "WARD_CD"
        '
        'lbl030MSR000C030
        '
        Me.lbl030MSR000C030.AutoEllipsis = True
        Me.lbl030MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MSR000C030.Location = New System.Drawing.Point(218, 63)
        Me.lbl030MSR000C030.Name = "lbl030MSR000C030"
        Me.lbl030MSR000C030.Size = New System.Drawing.Size(135, 20)
        Me.lbl030MSR000C030.TabIndex = 10
        Me.lbl030MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk024MSR000C030
        '
        Me.chk024MSR000C030.Comment = "診療科コード"
        Me.chk024MSR000C030.LinkControls = New String() {"cmb025MSR000C030", "cmb027MSR000C030"}
        Me.chk024MSR000C030.Location = New System.Drawing.Point(20, 37)
        Me.chk024MSR000C030.Name = "chk024MSR000C030"
        Me.chk024MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk024MSR000C030.TabIndex = 4
        Me.chk024MSR000C030.Text = "診療科(主科)"
        Me.chk024MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb027MSR000C030
        '
        Me.cmb027MSR000C030.ColWidths = New String() {"0", "4"}
        Me.cmb027MSR000C030.DisplayMember = "NOT_NM"
        Me.cmb027MSR000C030.DisplayMemberEx = "NOT_NM"
        Me.cmb027MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb027MSR000C030.DropDownWidth = 40
        Me.cmb027MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb027MSR000C030.FormattingEnabled = True
        Me.cmb027MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb027MSR000C030.Location = New System.Drawing.Point(356, 35)
        Me.cmb027MSR000C030.MaxLength = 3
        Me.cmb027MSR000C030.Name = "cmb027MSR000C030"
        Me.cmb027MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb027MSR000C030.TabIndex = 7
        Me.cmb027MSR000C030.ValueMember = "NOT_CD"
        '
        'cmb025MSR000C030
        '
        Me.cmb025MSR000C030.ColWidths = New String() {"2", "16"}
        Me.cmb025MSR000C030.DisplayMember = "DEPT_CD"
        Me.cmb025MSR000C030.DisplayMemberEx = "DEPT_NM"
        Me.cmb025MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb025MSR000C030.DropDownWidth = 157
        Me.cmb025MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb025MSR000C030.FormattingEnabled = True
        Me.cmb025MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb025MSR000C030.LinkControl = "lbl026MSR000C030"
        Me.cmb025MSR000C030.Location = New System.Drawing.Point(160, 35)
        Me.cmb025MSR000C030.MaxLength = 2
        Me.cmb025MSR000C030.Name = "cmb025MSR000C030"
        Me.cmb025MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb025MSR000C030.TabIndex = 5
        Me.cmb025MSR000C030.ValueMember = "DEPT_CD"
        '
        'lbl026MSR000C030
        '
        Me.lbl026MSR000C030.AutoEllipsis = True
        Me.lbl026MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl026MSR000C030.Location = New System.Drawing.Point(218, 36)
        Me.lbl026MSR000C030.Name = "lbl026MSR000C030"
        Me.lbl026MSR000C030.Size = New System.Drawing.Size(135, 20)
        Me.lbl026MSR000C030.TabIndex = 6
        Me.lbl026MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk023MSR000C030
        '
        Me.msk023MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk023MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk023MSR000C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk023MSR000C030.Location = New System.Drawing.Point(274, 8)
        Me.msk023MSR000C030.Mask = "CCCCCCCCCC"
        Me.msk023MSR000C030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk023MSR000C030.Name = "msk023MSR000C030"
        Me.msk023MSR000C030.Size = New System.Drawing.Size(87, 22)
        Me.msk023MSR000C030.TabIndex = 3
        '
        'msk021MSR000C030
        '
        Me.msk021MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk021MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk021MSR000C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk021MSR000C030.Location = New System.Drawing.Point(160, 8)
        Me.msk021MSR000C030.Mask = "CCCCCCCCCC"
        Me.msk021MSR000C030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk021MSR000C030.Name = "msk021MSR000C030"
        Me.msk021MSR000C030.Size = New System.Drawing.Size(87, 22)
        Me.msk021MSR000C030.TabIndex = 1
        '
        'lbl022MSR000C030
        '
        Me.lbl022MSR000C030.Location = New System.Drawing.Point(248, 12)
        Me.lbl022MSR000C030.Name = "lbl022MSR000C030"
        Me.lbl022MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl022MSR000C030.TabIndex = 2
        Me.lbl022MSR000C030.Text = "～"
        '
        'chk020MSR000C030
        '
        Me.chk020MSR000C030.LinkControls = New String() {"msk021MSR000C030", "msk023MSR000C030"}
        Me.chk020MSR000C030.Location = New System.Drawing.Point(20, 10)
        Me.chk020MSR000C030.Name = "chk020MSR000C030"
        Me.chk020MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk020MSR000C030.TabIndex = 0
        Me.chk020MSR000C030.Text = "病歴番号"
        Me.chk020MSR000C030.UseVisualStyleBackColor = True
        '
        'tpg069MSR000C030
        '
        Me.tpg069MSR000C030.BackColor = System.Drawing.SystemColors.Control
        Me.tpg069MSR000C030.Controls.Add(Me.cmb090MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb083MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.btn140MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl142MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb141MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk139MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.dte138MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.dte136MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl137MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk135MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk132MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb133MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl134MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl119MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.num131MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl130MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.num129MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk128MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk124MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb127MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb125MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl126MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk120MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb123MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb121MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl122MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.num118MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl117MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.num116MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl115MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl114MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.num113MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl112MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.num111MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk110MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.dte109MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.dte107MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl108MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk106MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.dte105MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.dte103MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl104MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk102MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk098MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb101MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb099MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl100MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.btn095MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl097MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb096MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk094MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb085MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk084MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk091MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb092MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl093MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk089MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk086MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb087MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl088MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk080MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb081MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl082MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.msk079MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.msk077MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.lbl078MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk076MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb075MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk074MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb073MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk072MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.cmb071MSR000C030)
        Me.tpg069MSR000C030.Controls.Add(Me.chk070MSR000C030)
        Me.tpg069MSR000C030.Location = New System.Drawing.Point(4, 25)
        Me.tpg069MSR000C030.Name = "tpg069MSR000C030"
        Me.tpg069MSR000C030.Size = New System.Drawing.Size(1132, 411)
        Me.tpg069MSR000C030.TabIndex = 2
        Me.tpg069MSR000C030.Text = "科歴"
        '
        'cmb090MSR000C030
        '
        Me.cmb090MSR000C030.ColWidths = New String() {"0", "6"}
        Me.cmb090MSR000C030.DisplayMember = "CHK_NM"
        Me.cmb090MSR000C030.DisplayMemberEx = "CHK_NM"
        Me.cmb090MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb090MSR000C030.DropDownWidth = 55
        Me.cmb090MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb090MSR000C030.FormattingEnabled = True
        Me.cmb090MSR000C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb090MSR000C030.Location = New System.Drawing.Point(160, 197)
        Me.cmb090MSR000C030.MaxLength = 3
        Me.cmb090MSR000C030.Name = "cmb090MSR000C030"
        Me.cmb090MSR000C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb090MSR000C030.TabIndex = 20
        Me.cmb090MSR000C030.ValueMember = "CHK_CD"
        '
        'cmb083MSR000C030
        '
        Me.cmb083MSR000C030.ColWidths = New String() {"0", "4"}
        Me.cmb083MSR000C030.DisplayMember = "NOT_NM"
        Me.cmb083MSR000C030.DisplayMemberEx = "NOT_NM"
        Me.cmb083MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb083MSR000C030.DropDownWidth = 48
        Me.cmb083MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb083MSR000C030.FormattingEnabled = True
        Me.cmb083MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb083MSR000C030.Location = New System.Drawing.Point(356, 116)
        Me.cmb083MSR000C030.MaxLength = 3
        Me.cmb083MSR000C030.Name = "cmb083MSR000C030"
        Me.cmb083MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb083MSR000C030.TabIndex = 13
        Me.cmb083MSR000C030.ValueMember = "NOT_CD"
        '
        'btn140MSR000C030
        '
        Me.btn140MSR000C030.Location = New System.Drawing.Point(582, 251)
        Me.btn140MSR000C030.Name = "btn140MSR000C030"
        Me.btn140MSR000C030.Size = New System.Drawing.Size(87, 23)
        Me.btn140MSR000C030.TabIndex = 70
        Me.btn140MSR000C030.TabStop = False
        Me.btn140MSR000C030.Text = "登録者"
        Me.btn140MSR000C030.UseVisualStyleBackColor = True
        '
        'lbl142MSR000C030
        '
        Me.lbl142MSR000C030.AutoEllipsis = True
        Me.lbl142MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl142MSR000C030.Location = New System.Drawing.Point(802, 252)
        Me.lbl142MSR000C030.Name = "lbl142MSR000C030"
        Me.lbl142MSR000C030.Size = New System.Drawing.Size(135, 20)
        Me.lbl142MSR000C030.TabIndex = 72
        Me.lbl142MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb141MSR000C030
        '
        Me.cmb141MSR000C030.ColWidths = New String() {"8", "20"}
        Me.cmb141MSR000C030.DisplayMember = "STAFF_CD"
        Me.cmb141MSR000C030.DisplayMemberEx = "STAFF_NM"
        Me.cmb141MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb141MSR000C030.DropDownWidth = 235
        Me.cmb141MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb141MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb141MSR000C030.LinkControl = "lbl142MSR000C030"
        Me.cmb141MSR000C030.Location = New System.Drawing.Point(706, 251)
        Me.cmb141MSR000C030.MaxLength = 8
        Me.cmb141MSR000C030.Name = "cmb141MSR000C030"
        Me.cmb141MSR000C030.Size = New System.Drawing.Size(93, 23)
        Me.cmb141MSR000C030.StaffCombo = True
        Me.cmb141MSR000C030.TabIndex = 71
        Me.cmb141MSR000C030.ValueMember = "STAFF_CD"
        '
        'chk139MSR000C030
        '
        Me.chk139MSR000C030.Comment = "職員コード"
        Me.chk139MSR000C030.LinkControls = New String() {"cmb141MSR000C030", "btn140MSR000C030"}
        Me.chk139MSR000C030.Location = New System.Drawing.Point(566, 253)
        Me.chk139MSR000C030.Name = "chk139MSR000C030"
        Me.chk139MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk139MSR000C030.TabIndex = 69
        Me.chk139MSR000C030.Tag = "　"
        Me.chk139MSR000C030.UseVisualStyleBackColor = True
        '
        'dte138MSR000C030
        '
        Me.dte138MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte138MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte138MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte138MSR000C030.Location = New System.Drawing.Point(844, 224)
        Me.dte138MSR000C030.Name = "dte138MSR000C030"
        Me.dte138MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte138MSR000C030.TabIndex = 68
        '
        'dte136MSR000C030
        '
        Me.dte136MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte136MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte136MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte136MSR000C030.Location = New System.Drawing.Point(706, 224)
        Me.dte136MSR000C030.Name = "dte136MSR000C030"
        Me.dte136MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte136MSR000C030.TabIndex = 66
        Me.dte136MSR000C030.ToDateLinkControl = "dte138MSR000C030"
        '
        'lbl137MSR000C030
        '
        Me.lbl137MSR000C030.Location = New System.Drawing.Point(818, 229)
        Me.lbl137MSR000C030.Name = "lbl137MSR000C030"
        Me.lbl137MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl137MSR000C030.TabIndex = 67
        Me.lbl137MSR000C030.Text = "～"
        '
        'chk135MSR000C030
        '
        Me.chk135MSR000C030.Comment = "登録完了日"
        Me.chk135MSR000C030.LinkControls = New String() {"dte136MSR000C030", "dte138MSR000C030"}
        Me.chk135MSR000C030.Location = New System.Drawing.Point(566, 227)
        Me.chk135MSR000C030.Name = "chk135MSR000C030"
        Me.chk135MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk135MSR000C030.TabIndex = 65
        Me.chk135MSR000C030.Text = "登録完了日"
        Me.chk135MSR000C030.UseVisualStyleBackColor = True
        '
        'chk132MSR000C030
        '
        Me.chk132MSR000C030.Comment = "登録状況コード"
        Me.chk132MSR000C030.LinkControls = New String() {"cmb133MSR000C030"}
        Me.chk132MSR000C030.Location = New System.Drawing.Point(566, 199)
        Me.chk132MSR000C030.Name = "chk132MSR000C030"
        Me.chk132MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk132MSR000C030.TabIndex = 62
        Me.chk132MSR000C030.Text = "登録状況"
        Me.chk132MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb133MSR000C030
        '
        Me.cmb133MSR000C030.ColWidths = New String() {"2", "20"}
        Me.cmb133MSR000C030.DisplayMember = "REG_STATUS_CD"
        Me.cmb133MSR000C030.DisplayMemberEx = "REG_STATUS_NM"
        Me.cmb133MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb133MSR000C030.DropDownWidth = 188
        Me.cmb133MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb133MSR000C030.FormattingEnabled = True
        Me.cmb133MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb133MSR000C030.LinkControl = "lbl134MSR000C030"
        Me.cmb133MSR000C030.Location = New System.Drawing.Point(706, 197)
        Me.cmb133MSR000C030.MaxLength = 2
        Me.cmb133MSR000C030.Name = "cmb133MSR000C030"
        Me.cmb133MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb133MSR000C030.TabIndex = 63
        Me.cmb133MSR000C030.ValueMember = "REG_STATUS_CD"
        '
        'lbl134MSR000C030
        '
        Me.lbl134MSR000C030.AutoEllipsis = True
        Me.lbl134MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl134MSR000C030.Location = New System.Drawing.Point(764, 198)
        Me.lbl134MSR000C030.Name = "lbl134MSR000C030"
        Me.lbl134MSR000C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl134MSR000C030.TabIndex = 64
        Me.lbl134MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl119MSR000C030
        '
        Me.lbl119MSR000C030.Location = New System.Drawing.Point(1037, 93)
        Me.lbl119MSR000C030.Name = "lbl119MSR000C030"
        Me.lbl119MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl119MSR000C030.TabIndex = 49
        Me.lbl119MSR000C030.Text = "月"
        '
        'num131MSR000C030
        '
        Me.num131MSR000C030.CommaFormat = True
        Me.num131MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num131MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num131MSR000C030.Location = New System.Drawing.Point(809, 170)
        Me.num131MSR000C030.Maximum = "99999"
        Me.num131MSR000C030.MaxLength = 6
        Me.num131MSR000C030.Minimum = "0"
        Me.num131MSR000C030.Name = "num131MSR000C030"
        Me.num131MSR000C030.Size = New System.Drawing.Size(75, 22)
        Me.num131MSR000C030.TabIndex = 61
        Me.num131MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl130MSR000C030
        '
        Me.lbl130MSR000C030.Location = New System.Drawing.Point(783, 174)
        Me.lbl130MSR000C030.Name = "lbl130MSR000C030"
        Me.lbl130MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl130MSR000C030.TabIndex = 60
        Me.lbl130MSR000C030.Text = "～"
        '
        'num129MSR000C030
        '
        Me.num129MSR000C030.CommaFormat = True
        Me.num129MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num129MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num129MSR000C030.Location = New System.Drawing.Point(706, 170)
        Me.num129MSR000C030.Maximum = "99999"
        Me.num129MSR000C030.MaxLength = 6
        Me.num129MSR000C030.Minimum = "0"
        Me.num129MSR000C030.Name = "num129MSR000C030"
        Me.num129MSR000C030.Size = New System.Drawing.Size(75, 22)
        Me.num129MSR000C030.TabIndex = 59
        Me.num129MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk128MSR000C030
        '
        Me.chk128MSR000C030.Comment = "在院日数"
        Me.chk128MSR000C030.LinkControls = New String() {"num129MSR000C030", "num131MSR000C030"}
        Me.chk128MSR000C030.Location = New System.Drawing.Point(566, 172)
        Me.chk128MSR000C030.Name = "chk128MSR000C030"
        Me.chk128MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk128MSR000C030.TabIndex = 58
        Me.chk128MSR000C030.Text = "在院日数"
        Me.chk128MSR000C030.UseVisualStyleBackColor = True
        '
        'chk124MSR000C030
        '
        Me.chk124MSR000C030.Comment = "終了転帰コード"
        Me.chk124MSR000C030.LinkControls = New String() {"cmb125MSR000C030", "cmb127MSR000C030"}
        Me.chk124MSR000C030.Location = New System.Drawing.Point(566, 145)
        Me.chk124MSR000C030.Name = "chk124MSR000C030"
        Me.chk124MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk124MSR000C030.TabIndex = 54
        Me.chk124MSR000C030.Text = "終了転帰"
        Me.chk124MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb127MSR000C030
        '
        Me.cmb127MSR000C030.ColWidths = New String() {"0", "4"}
        Me.cmb127MSR000C030.DisplayMember = "NOT_NM"
        Me.cmb127MSR000C030.DisplayMemberEx = "NOT_NM"
        Me.cmb127MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb127MSR000C030.DropDownWidth = 48
        Me.cmb127MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb127MSR000C030.FormattingEnabled = True
        Me.cmb127MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb127MSR000C030.Location = New System.Drawing.Point(937, 143)
        Me.cmb127MSR000C030.MaxLength = 3
        Me.cmb127MSR000C030.Name = "cmb127MSR000C030"
        Me.cmb127MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb127MSR000C030.TabIndex = 57
        Me.cmb127MSR000C030.ValueMember = "NOT_CD"
        '
        'cmb125MSR000C030
        '
        Me.cmb125MSR000C030.ColWidths = New String() {"2", "20"}
        Me.cmb125MSR000C030.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb125MSR000C030.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb125MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb125MSR000C030.DropDownWidth = 188
        Me.cmb125MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb125MSR000C030.FormattingEnabled = True
        Me.cmb125MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb125MSR000C030.LinkControl = "lbl126MSR000C030"
        Me.cmb125MSR000C030.Location = New System.Drawing.Point(706, 143)
        Me.cmb125MSR000C030.MaxLength = 2
        Me.cmb125MSR000C030.Name = "cmb125MSR000C030"
        Me.cmb125MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb125MSR000C030.TabIndex = 55
        Me.cmb125MSR000C030.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl126MSR000C030
        '
        Me.lbl126MSR000C030.AutoEllipsis = True
        Me.lbl126MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl126MSR000C030.Location = New System.Drawing.Point(764, 144)
        Me.lbl126MSR000C030.Name = "lbl126MSR000C030"
        Me.lbl126MSR000C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl126MSR000C030.TabIndex = 56
        Me.lbl126MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk120MSR000C030
        '
        Me.chk120MSR000C030.Comment = "終了経路コード"
        Me.chk120MSR000C030.LinkControls = New String() {"cmb121MSR000C030", "cmb123MSR000C030"}
        Me.chk120MSR000C030.Location = New System.Drawing.Point(566, 118)
        Me.chk120MSR000C030.Name = "chk120MSR000C030"
        Me.chk120MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk120MSR000C030.TabIndex = 50
        Me.chk120MSR000C030.Text = "終了経路"
        Me.chk120MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb123MSR000C030
        '
        Me.cmb123MSR000C030.ColWidths = New String() {"0", "4"}
        Me.cmb123MSR000C030.DisplayMember = "NOT_NM"
        Me.cmb123MSR000C030.DisplayMemberEx = "NOT_NM"
        Me.cmb123MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb123MSR000C030.DropDownWidth = 48
        Me.cmb123MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb123MSR000C030.FormattingEnabled = True
        Me.cmb123MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb123MSR000C030.Location = New System.Drawing.Point(937, 116)
        Me.cmb123MSR000C030.MaxLength = 3
        Me.cmb123MSR000C030.Name = "cmb123MSR000C030"
        Me.cmb123MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb123MSR000C030.TabIndex = 53
        Me.cmb123MSR000C030.ValueMember = "NOT_CD"
        '
        'cmb121MSR000C030
        '
        Me.cmb121MSR000C030.ColWidths = New String() {"2", "20"}
        Me.cmb121MSR000C030.DisplayMember = "OUT_HSP_CNL_CD"
        Me.cmb121MSR000C030.DisplayMemberEx = "OUT_HSP_CNL_NM"
        Me.cmb121MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb121MSR000C030.DropDownWidth = 188
        Me.cmb121MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb121MSR000C030.FormattingEnabled = True
        Me.cmb121MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb121MSR000C030.LinkControl = "lbl122MSR000C030"
        Me.cmb121MSR000C030.Location = New System.Drawing.Point(706, 116)
        Me.cmb121MSR000C030.MaxLength = 2
        Me.cmb121MSR000C030.Name = "cmb121MSR000C030"
        Me.cmb121MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb121MSR000C030.TabIndex = 51
        Me.cmb121MSR000C030.ValueMember = "OUT_HSP_CNL_CD"
        '
        'lbl122MSR000C030
        '
        Me.lbl122MSR000C030.AutoEllipsis = True
        Me.lbl122MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl122MSR000C030.Location = New System.Drawing.Point(764, 117)
        Me.lbl122MSR000C030.Name = "lbl122MSR000C030"
        Me.lbl122MSR000C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl122MSR000C030.TabIndex = 52
        Me.lbl122MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num118MSR000C030
        '
        Me.num118MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num118MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num118MSR000C030.Location = New System.Drawing.Point(980, 89)
        Me.num118MSR000C030.Maximum = "99"
        Me.num118MSR000C030.MaxLength = 2
        Me.num118MSR000C030.Minimum = "0"
        Me.num118MSR000C030.Name = "num118MSR000C030"
        Me.num118MSR000C030.Size = New System.Drawing.Size(55, 22)
        Me.num118MSR000C030.TabIndex = 48
        Me.num118MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl117MSR000C030
        '
        Me.lbl117MSR000C030.Location = New System.Drawing.Point(954, 93)
        Me.lbl117MSR000C030.Name = "lbl117MSR000C030"
        Me.lbl117MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl117MSR000C030.TabIndex = 47
        Me.lbl117MSR000C030.Text = "歳"
        '
        'num116MSR000C030
        '
        Me.num116MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num116MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num116MSR000C030.Location = New System.Drawing.Point(897, 89)
        Me.num116MSR000C030.Maximum = "999"
        Me.num116MSR000C030.MaxLength = 3
        Me.num116MSR000C030.Minimum = "0"
        Me.num116MSR000C030.Name = "num116MSR000C030"
        Me.num116MSR000C030.Size = New System.Drawing.Size(55, 22)
        Me.num116MSR000C030.TabIndex = 46
        Me.num116MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl115MSR000C030
        '
        Me.lbl115MSR000C030.Location = New System.Drawing.Point(871, 93)
        Me.lbl115MSR000C030.Name = "lbl115MSR000C030"
        Me.lbl115MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl115MSR000C030.TabIndex = 45
        Me.lbl115MSR000C030.Text = "～"
        '
        'lbl114MSR000C030
        '
        Me.lbl114MSR000C030.Location = New System.Drawing.Point(846, 93)
        Me.lbl114MSR000C030.Name = "lbl114MSR000C030"
        Me.lbl114MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl114MSR000C030.TabIndex = 44
        Me.lbl114MSR000C030.Text = "月"
        '
        'num113MSR000C030
        '
        Me.num113MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num113MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num113MSR000C030.Location = New System.Drawing.Point(789, 89)
        Me.num113MSR000C030.Maximum = "99"
        Me.num113MSR000C030.MaxLength = 2
        Me.num113MSR000C030.Minimum = "0"
        Me.num113MSR000C030.Name = "num113MSR000C030"
        Me.num113MSR000C030.Size = New System.Drawing.Size(55, 22)
        Me.num113MSR000C030.TabIndex = 43
        Me.num113MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl112MSR000C030
        '
        Me.lbl112MSR000C030.Location = New System.Drawing.Point(763, 93)
        Me.lbl112MSR000C030.Name = "lbl112MSR000C030"
        Me.lbl112MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl112MSR000C030.TabIndex = 42
        Me.lbl112MSR000C030.Text = "歳"
        '
        'num111MSR000C030
        '
        Me.num111MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num111MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num111MSR000C030.Location = New System.Drawing.Point(706, 89)
        Me.num111MSR000C030.Maximum = "999"
        Me.num111MSR000C030.MaxLength = 3
        Me.num111MSR000C030.Minimum = "0"
        Me.num111MSR000C030.Name = "num111MSR000C030"
        Me.num111MSR000C030.Size = New System.Drawing.Size(55, 22)
        Me.num111MSR000C030.TabIndex = 41
        Me.num111MSR000C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk110MSR000C030
        '
        Me.chk110MSR000C030.Comment = "終了時年齢"
        Me.chk110MSR000C030.LinkControls = New String() {"num111MSR000C030", "num113MSR000C030", "num116MSR000C030", "num118MSR000C030"}
        Me.chk110MSR000C030.Location = New System.Drawing.Point(566, 91)
        Me.chk110MSR000C030.Name = "chk110MSR000C030"
        Me.chk110MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk110MSR000C030.TabIndex = 40
        Me.chk110MSR000C030.Text = "終了時年齢"
        Me.chk110MSR000C030.UseVisualStyleBackColor = True
        '
        'dte109MSR000C030
        '
        Me.dte109MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte109MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte109MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte109MSR000C030.Location = New System.Drawing.Point(844, 62)
        Me.dte109MSR000C030.Name = "dte109MSR000C030"
        Me.dte109MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte109MSR000C030.TabIndex = 39
        '
        'dte107MSR000C030
        '
        Me.dte107MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte107MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte107MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte107MSR000C030.Location = New System.Drawing.Point(706, 62)
        Me.dte107MSR000C030.Name = "dte107MSR000C030"
        Me.dte107MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte107MSR000C030.TabIndex = 37
        Me.dte107MSR000C030.ToDateLinkControl = "dte109MSR000C030"
        '
        'lbl108MSR000C030
        '
        Me.lbl108MSR000C030.Location = New System.Drawing.Point(818, 67)
        Me.lbl108MSR000C030.Name = "lbl108MSR000C030"
        Me.lbl108MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl108MSR000C030.TabIndex = 38
        Me.lbl108MSR000C030.Text = "～"
        '
        'chk106MSR000C030
        '
        Me.chk106MSR000C030.Comment = "終了日"
        Me.chk106MSR000C030.LinkControls = New String() {"dte107MSR000C030", "dte109MSR000C030"}
        Me.chk106MSR000C030.Location = New System.Drawing.Point(566, 65)
        Me.chk106MSR000C030.Name = "chk106MSR000C030"
        Me.chk106MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk106MSR000C030.TabIndex = 36
        Me.chk106MSR000C030.Text = "終了日"
        Me.chk106MSR000C030.UseVisualStyleBackColor = True
        '
        'dte105MSR000C030
        '
        Me.dte105MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte105MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte105MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte105MSR000C030.Location = New System.Drawing.Point(844, 35)
        Me.dte105MSR000C030.Name = "dte105MSR000C030"
        Me.dte105MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte105MSR000C030.TabIndex = 35
        '
        'dte103MSR000C030
        '
        Me.dte103MSR000C030.DateValue = New Date(CType(0, Long))
        Me.dte103MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte103MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte103MSR000C030.Location = New System.Drawing.Point(706, 35)
        Me.dte103MSR000C030.Name = "dte103MSR000C030"
        Me.dte103MSR000C030.Size = New System.Drawing.Size(111, 24)
        Me.dte103MSR000C030.TabIndex = 33
        Me.dte103MSR000C030.ToDateLinkControl = "dte105MSR000C030"
        '
        'lbl104MSR000C030
        '
        Me.lbl104MSR000C030.Location = New System.Drawing.Point(818, 40)
        Me.lbl104MSR000C030.Name = "lbl104MSR000C030"
        Me.lbl104MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl104MSR000C030.TabIndex = 34
        Me.lbl104MSR000C030.Text = "～"
        '
        'chk102MSR000C030
        '
        Me.chk102MSR000C030.Comment = "開始日"
        Me.chk102MSR000C030.LinkControls = New String() {"dte103MSR000C030", "dte105MSR000C030"}
        Me.chk102MSR000C030.Location = New System.Drawing.Point(566, 37)
        Me.chk102MSR000C030.Name = "chk102MSR000C030"
        Me.chk102MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk102MSR000C030.TabIndex = 32
        Me.chk102MSR000C030.Text = "開始日"
        Me.chk102MSR000C030.UseVisualStyleBackColor = True
        '
        'chk098MSR000C030
        '
        Me.chk098MSR000C030.Comment = "開始経路コード"
        Me.chk098MSR000C030.LinkControls = New String() {"cmb099MSR000C030", "cmb101MSR000C030"}
        Me.chk098MSR000C030.Location = New System.Drawing.Point(566, 10)
        Me.chk098MSR000C030.Name = "chk098MSR000C030"
        Me.chk098MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk098MSR000C030.TabIndex = 28
        Me.chk098MSR000C030.Text = "開始経路"
        Me.chk098MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb101MSR000C030
        '
        Me.cmb101MSR000C030.ColWidths = New String() {"0", "4"}
        Me.cmb101MSR000C030.DisplayMember = "NOT_NM"
        Me.cmb101MSR000C030.DisplayMemberEx = "NOT_NM"
        Me.cmb101MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb101MSR000C030.DropDownWidth = 48
        Me.cmb101MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb101MSR000C030.FormattingEnabled = True
        Me.cmb101MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb101MSR000C030.Location = New System.Drawing.Point(937, 8)
        Me.cmb101MSR000C030.MaxLength = 3
        Me.cmb101MSR000C030.Name = "cmb101MSR000C030"
        Me.cmb101MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb101MSR000C030.TabIndex = 31
        Me.cmb101MSR000C030.ValueMember = "NOT_CD"
        '
        'cmb099MSR000C030
        '
        Me.cmb099MSR000C030.ColWidths = New String() {"2", "20"}
        Me.cmb099MSR000C030.DisplayMember = "HSP_CNL_CD"
        Me.cmb099MSR000C030.DisplayMemberEx = "HSP_CNL_NM"
        Me.cmb099MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb099MSR000C030.DropDownWidth = 188
        Me.cmb099MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb099MSR000C030.FormattingEnabled = True
        Me.cmb099MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb099MSR000C030.LinkControl = "lbl100MSR000C030"
        Me.cmb099MSR000C030.Location = New System.Drawing.Point(706, 8)
        Me.cmb099MSR000C030.MaxLength = 2
        Me.cmb099MSR000C030.Name = "cmb099MSR000C030"
        Me.cmb099MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb099MSR000C030.TabIndex = 29
        Me.cmb099MSR000C030.ValueMember = "HSP_CNL_CD"
        '
        'lbl100MSR000C030
        '
        Me.lbl100MSR000C030.AutoEllipsis = True
        Me.lbl100MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl100MSR000C030.Location = New System.Drawing.Point(764, 9)
        Me.lbl100MSR000C030.Name = "lbl100MSR000C030"
        Me.lbl100MSR000C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl100MSR000C030.TabIndex = 30
        Me.lbl100MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn095MSR000C030
        '
        Me.btn095MSR000C030.Location = New System.Drawing.Point(36, 251)
        Me.btn095MSR000C030.Name = "btn095MSR000C030"
        Me.btn095MSR000C030.Size = New System.Drawing.Size(103, 23)
        Me.btn095MSR000C030.TabIndex = 25
        Me.btn095MSR000C030.TabStop = False
        Me.btn095MSR000C030.Text = "医師"
        Me.btn095MSR000C030.UseVisualStyleBackColor = True
        '
        'lbl097MSR000C030
        '
        Me.lbl097MSR000C030.AutoEllipsis = True
        Me.lbl097MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl097MSR000C030.Location = New System.Drawing.Point(256, 252)
        Me.lbl097MSR000C030.Name = "lbl097MSR000C030"
        Me.lbl097MSR000C030.Size = New System.Drawing.Size(135, 20)
        Me.lbl097MSR000C030.TabIndex = 27
        Me.lbl097MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb096MSR000C030
        '
        Me.cmb096MSR000C030.ColWidths = New String() {"8", "20"}
        Me.cmb096MSR000C030.DisplayMember = "STAFF_CD"
        Me.cmb096MSR000C030.DisplayMemberEx = "STAFF_NM"
        Me.cmb096MSR000C030.DoctorFlg = True
        Me.cmb096MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb096MSR000C030.DropDownWidth = 235
        Me.cmb096MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb096MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb096MSR000C030.LinkControl = "lbl097MSR000C030"
        Me.cmb096MSR000C030.Location = New System.Drawing.Point(160, 251)
        Me.cmb096MSR000C030.MaxLength = 8
        Me.cmb096MSR000C030.Name = "cmb096MSR000C030"
        Me.cmb096MSR000C030.Size = New System.Drawing.Size(93, 23)
        Me.cmb096MSR000C030.StaffCombo = True
        Me.cmb096MSR000C030.TabIndex = 26
        Me.cmb096MSR000C030.ValueMember = "STAFF_CD"
        '
        'chk094MSR000C030
        '
        Me.chk094MSR000C030.Comment = "医師コード"
        Me.chk094MSR000C030.LinkControls = New String() {"cmb096MSR000C030", "btn095MSR000C030"}
        Me.chk094MSR000C030.Location = New System.Drawing.Point(20, 253)
        Me.chk094MSR000C030.Name = "chk094MSR000C030"
        Me.chk094MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk094MSR000C030.TabIndex = 24
        Me.chk094MSR000C030.Tag = "　"
        Me.chk094MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb085MSR000C030
        '
        Me.cmb085MSR000C030.ColWidths = New String() {"0", "6"}
        Me.cmb085MSR000C030.DisplayMember = "CHK_NM"
        Me.cmb085MSR000C030.DisplayMemberEx = "CHK_NM"
        Me.cmb085MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb085MSR000C030.DropDownWidth = 55
        Me.cmb085MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb085MSR000C030.FormattingEnabled = True
        Me.cmb085MSR000C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb085MSR000C030.Location = New System.Drawing.Point(160, 143)
        Me.cmb085MSR000C030.MaxLength = 3
        Me.cmb085MSR000C030.Name = "cmb085MSR000C030"
        Me.cmb085MSR000C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb085MSR000C030.TabIndex = 15
        Me.cmb085MSR000C030.ValueMember = "CHK_CD"
        '
        'chk084MSR000C030
        '
        Me.chk084MSR000C030.Comment = "主病棟フラグ"
        Me.chk084MSR000C030.LinkControls = New String() {"cmb085MSR000C030"}
        Me.chk084MSR000C030.Location = New System.Drawing.Point(20, 145)
        Me.chk084MSR000C030.Name = "chk084MSR000C030"
        Me.chk084MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk084MSR000C030.TabIndex = 14
        Me.chk084MSR000C030.Text = "主病棟フラグ"
        Me.chk084MSR000C030.UseVisualStyleBackColor = True
        '
        'chk091MSR000C030
        '
        Me.chk091MSR000C030.Comment = "医師区分"
        Me.chk091MSR000C030.LinkControls = New String() {"cmb092MSR000C030"}
        Me.chk091MSR000C030.Location = New System.Drawing.Point(20, 226)
        Me.chk091MSR000C030.Name = "chk091MSR000C030"
        Me.chk091MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk091MSR000C030.TabIndex = 21
        Me.chk091MSR000C030.Text = "医師区分"
        Me.chk091MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb092MSR000C030
        '
        Me.cmb092MSR000C030.ColWidths = New String() {"2", "10"}
        Me.cmb092MSR000C030.DisplayMember = "DOCTOR_DIV_CD"
        Me.cmb092MSR000C030.DisplayMemberEx = "DOCTOR_DIV_NM"
        Me.cmb092MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb092MSR000C030.DropDownWidth = 111
        Me.cmb092MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb092MSR000C030.FormattingEnabled = True
        Me.cmb092MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb092MSR000C030.LinkControl = "lbl093MSR000C030"
        Me.cmb092MSR000C030.Location = New System.Drawing.Point(160, 224)
        Me.cmb092MSR000C030.MaxLength = 2
        Me.cmb092MSR000C030.Name = "cmb092MSR000C030"
        Me.cmb092MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb092MSR000C030.TabIndex = 22
        Me.cmb092MSR000C030.ValueMember = "DOCTOR_DIV_CD"
        '
        'lbl093MSR000C030
        '
        Me.lbl093MSR000C030.AutoEllipsis = True
        Me.lbl093MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl093MSR000C030.Location = New System.Drawing.Point(218, 225)
        Me.lbl093MSR000C030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl093MSR000C030.Name = "lbl093MSR000C030"
        Me.lbl093MSR000C030.Size = New System.Drawing.Size(90, 20)
        Me.lbl093MSR000C030.TabIndex = 23
        Me.lbl093MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk089MSR000C030
        '
        Me.chk089MSR000C030.Comment = "退院フラグ"
        Me.chk089MSR000C030.LinkControls = New String() {"cmb090MSR000C030"}
        Me.chk089MSR000C030.Location = New System.Drawing.Point(20, 199)
        Me.chk089MSR000C030.Name = "chk089MSR000C030"
        Me.chk089MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk089MSR000C030.TabIndex = 19
        Me.chk089MSR000C030.Text = "代表医師フラグ"
        Me.chk089MSR000C030.UseVisualStyleBackColor = True
        '
        'chk086MSR000C030
        '
        Me.chk086MSR000C030.Comment = "病棟コード"
        Me.chk086MSR000C030.LinkControls = New String() {"cmb087MSR000C030"}
        Me.chk086MSR000C030.Location = New System.Drawing.Point(20, 172)
        Me.chk086MSR000C030.Name = "chk086MSR000C030"
        Me.chk086MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk086MSR000C030.TabIndex = 16
        Me.chk086MSR000C030.Text = "病棟"
        Me.chk086MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb087MSR000C030
        '
        Me.cmb087MSR000C030.ColWidths = New String() {"3", "16"}
        Me.cmb087MSR000C030.DisplayMember = "WARD_CD"
        Me.cmb087MSR000C030.DisplayMemberEx = "WARD_NM"
        Me.cmb087MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb087MSR000C030.DropDownWidth = 165
        Me.cmb087MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb087MSR000C030.FormattingEnabled = True
        Me.cmb087MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb087MSR000C030.LinkControl = "lbl088MSR000C030"
        Me.cmb087MSR000C030.Location = New System.Drawing.Point(160, 170)
        Me.cmb087MSR000C030.MaxLength = 3
        Me.cmb087MSR000C030.Name = "cmb087MSR000C030"
        Me.cmb087MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb087MSR000C030.TabIndex = 17
        Me.cmb087MSR000C030.ValueMember = "WARD_CD"
        '
        'lbl088MSR000C030
        '
        Me.lbl088MSR000C030.AutoEllipsis = True
        Me.lbl088MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl088MSR000C030.Location = New System.Drawing.Point(218, 171)
        Me.lbl088MSR000C030.Name = "lbl088MSR000C030"
        Me.lbl088MSR000C030.Size = New System.Drawing.Size(135, 20)
        Me.lbl088MSR000C030.TabIndex = 18
        Me.lbl088MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk080MSR000C030
        '
        Me.chk080MSR000C030.Comment = "診療科コード"
        Me.chk080MSR000C030.LinkControls = New String() {"cmb081MSR000C030", "cmb083MSR000C030"}
        Me.chk080MSR000C030.Location = New System.Drawing.Point(20, 118)
        Me.chk080MSR000C030.Name = "chk080MSR000C030"
        Me.chk080MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk080MSR000C030.TabIndex = 10
        Me.chk080MSR000C030.Text = "診療科"
        Me.chk080MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb081MSR000C030
        '
        Me.cmb081MSR000C030.ColWidths = New String() {"2", "16"}
        Me.cmb081MSR000C030.DisplayMember = "DEPT_CD"
        Me.cmb081MSR000C030.DisplayMemberEx = "DEPT_NM"
        Me.cmb081MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb081MSR000C030.DropDownWidth = 157
        Me.cmb081MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb081MSR000C030.FormattingEnabled = True
        Me.cmb081MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb081MSR000C030.LinkControl = "lbl082MSR000C030"
        Me.cmb081MSR000C030.Location = New System.Drawing.Point(160, 116)
        Me.cmb081MSR000C030.MaxLength = 2
        Me.cmb081MSR000C030.Name = "cmb081MSR000C030"
        Me.cmb081MSR000C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb081MSR000C030.TabIndex = 11
        Me.cmb081MSR000C030.ValueMember = "DEPT_CD"
        '
        'lbl082MSR000C030
        '
        Me.lbl082MSR000C030.AutoEllipsis = True
        Me.lbl082MSR000C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl082MSR000C030.Location = New System.Drawing.Point(218, 117)
        Me.lbl082MSR000C030.Name = "lbl082MSR000C030"
        Me.lbl082MSR000C030.Size = New System.Drawing.Size(135, 20)
        Me.lbl082MSR000C030.TabIndex = 12
        Me.lbl082MSR000C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk079MSR000C030
        '
        Me.msk079MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk079MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk079MSR000C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk079MSR000C030.Location = New System.Drawing.Point(274, 89)
        Me.msk079MSR000C030.Mask = "CCCCCCCCCC"
        Me.msk079MSR000C030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk079MSR000C030.Name = "msk079MSR000C030"
        Me.msk079MSR000C030.Size = New System.Drawing.Size(87, 22)
        Me.msk079MSR000C030.TabIndex = 9
        '
        'msk077MSR000C030
        '
        Me.msk077MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk077MSR000C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk077MSR000C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk077MSR000C030.Location = New System.Drawing.Point(160, 89)
        Me.msk077MSR000C030.Mask = "CCCCCCCCCC"
        Me.msk077MSR000C030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk077MSR000C030.Name = "msk077MSR000C030"
        Me.msk077MSR000C030.Size = New System.Drawing.Size(87, 22)
        Me.msk077MSR000C030.TabIndex = 7
        '
        'lbl078MSR000C030
        '
        Me.lbl078MSR000C030.Location = New System.Drawing.Point(248, 92)
        Me.lbl078MSR000C030.Name = "lbl078MSR000C030"
        Me.lbl078MSR000C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl078MSR000C030.TabIndex = 8
        Me.lbl078MSR000C030.Text = "～"
        '
        'chk076MSR000C030
        '
        Me.chk076MSR000C030.LinkControls = New String() {"msk077MSR000C030", "msk079MSR000C030"}
        Me.chk076MSR000C030.Location = New System.Drawing.Point(20, 91)
        Me.chk076MSR000C030.Name = "chk076MSR000C030"
        Me.chk076MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk076MSR000C030.TabIndex = 6
        Me.chk076MSR000C030.Text = "病歴番号"
        Me.chk076MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb075MSR000C030
        '
        Me.cmb075MSR000C030.ColWidths = New String() {"0", "6"}
        Me.cmb075MSR000C030.DisplayMember = "CHK_NM"
        Me.cmb075MSR000C030.DisplayMemberEx = "CHK_NM"
        Me.cmb075MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb075MSR000C030.DropDownWidth = 55
        Me.cmb075MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb075MSR000C030.FormattingEnabled = True
        Me.cmb075MSR000C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb075MSR000C030.Location = New System.Drawing.Point(160, 62)
        Me.cmb075MSR000C030.MaxLength = 3
        Me.cmb075MSR000C030.Name = "cmb075MSR000C030"
        Me.cmb075MSR000C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb075MSR000C030.TabIndex = 5
        Me.cmb075MSR000C030.ValueMember = "CHK_CD"
        '
        'chk074MSR000C030
        '
        Me.chk074MSR000C030.Comment = "退院フラグ"
        Me.chk074MSR000C030.LinkControls = New String() {"cmb075MSR000C030"}
        Me.chk074MSR000C030.Location = New System.Drawing.Point(20, 64)
        Me.chk074MSR000C030.Name = "chk074MSR000C030"
        Me.chk074MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk074MSR000C030.TabIndex = 4
        Me.chk074MSR000C030.Text = "退院フラグ"
        Me.chk074MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb073MSR000C030
        '
        Me.cmb073MSR000C030.ColWidths = New String() {"0", "6"}
        Me.cmb073MSR000C030.DisplayMember = "CHK_NM"
        Me.cmb073MSR000C030.DisplayMemberEx = "CHK_NM"
        Me.cmb073MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb073MSR000C030.DropDownWidth = 55
        Me.cmb073MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb073MSR000C030.FormattingEnabled = True
        Me.cmb073MSR000C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb073MSR000C030.Location = New System.Drawing.Point(160, 35)
        Me.cmb073MSR000C030.MaxLength = 3
        Me.cmb073MSR000C030.Name = "cmb073MSR000C030"
        Me.cmb073MSR000C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb073MSR000C030.TabIndex = 3
        Me.cmb073MSR000C030.ValueMember = "CHK_CD"
        '
        'chk072MSR000C030
        '
        Me.chk072MSR000C030.Comment = "主科フラグ"
        Me.chk072MSR000C030.LinkControls = New String() {"cmb073MSR000C030"}
        Me.chk072MSR000C030.Location = New System.Drawing.Point(20, 37)
        Me.chk072MSR000C030.Name = "chk072MSR000C030"
        Me.chk072MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk072MSR000C030.TabIndex = 2
        Me.chk072MSR000C030.Text = "主科フラグ"
        Me.chk072MSR000C030.UseVisualStyleBackColor = True
        '
        'cmb071MSR000C030
        '
        Me.cmb071MSR000C030.ColWidths = New String() {"0", "6"}
        Me.cmb071MSR000C030.DisplayMember = "CHK_NM"
        Me.cmb071MSR000C030.DisplayMemberEx = "CHK_NM"
        Me.cmb071MSR000C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb071MSR000C030.DropDownWidth = 55
        Me.cmb071MSR000C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb071MSR000C030.FormattingEnabled = True
        Me.cmb071MSR000C030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb071MSR000C030.Location = New System.Drawing.Point(160, 8)
        Me.cmb071MSR000C030.MaxLength = 3
        Me.cmb071MSR000C030.Name = "cmb071MSR000C030"
        Me.cmb071MSR000C030.Size = New System.Drawing.Size(75, 23)
        Me.cmb071MSR000C030.TabIndex = 1
        Me.cmb071MSR000C030.ValueMember = "CHK_CD"
        '
        'chk070MSR000C030
        '
        Me.chk070MSR000C030.Comment = "入院フラグ"
        Me.chk070MSR000C030.LinkControls = New String() {"cmb071MSR000C030"}
        Me.chk070MSR000C030.Location = New System.Drawing.Point(20, 10)
        Me.chk070MSR000C030.Name = "chk070MSR000C030"
        Me.chk070MSR000C030.Size = New System.Drawing.Size(140, 19)
        Me.chk070MSR000C030.TabIndex = 0
        Me.chk070MSR000C030.Text = "入院フラグ"
        Me.chk070MSR000C030.UseVisualStyleBackColor = True
        '
        'MSR000C030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "MSR000C030"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR000C030.ResumeLayout(False)
        Me.tpg001MSR000C030.PerformLayout()
        Me.tpg019MSR000C030.ResumeLayout(False)
        Me.tpg019MSR000C030.PerformLayout()
        Me.tpg069MSR000C030.ResumeLayout(False)
        Me.tpg069MSR000C030.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
