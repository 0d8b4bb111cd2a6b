Partial Class MSR010C100
    Inherits MSR.MSR000C010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lst001MSR010C100 = New System.Windows.Forms.ListBox()
        Me.btn003MSR010C100 = New System.Windows.Forms.Button()
        Me.chk002MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.lbl004MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl005MSR010C100 = New System.Windows.Forms.Label()
        Me.txt006MSR010C100 = New TELREMEX.BT_TextBox()
        Me.msk007MSR010C100 = New TELREMEX.BT_Mask()
        Me.num008MSR010C100 = New TELREMEX.BT_Number()
        Me.cmb009MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.lbl010MSR010C100 = New System.Windows.Forms.Label()
        Me.dte011MSR010C100 = New TELREMEX.BT_Date()
        Me.dte021MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl020MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb019MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num018MSR010C100 = New TELREMEX.BT_Number()
        Me.msk017MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt016MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl015MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl014MSR010C100 = New System.Windows.Forms.Label()
        Me.btn013MSR010C100 = New System.Windows.Forms.Button()
        Me.chk012MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.dte041MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl040MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb039MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num038MSR010C100 = New TELREMEX.BT_Number()
        Me.msk037MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt036MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl035MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl034MSR010C100 = New System.Windows.Forms.Label()
        Me.btn033MSR010C100 = New System.Windows.Forms.Button()
        Me.chk032MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.dte031MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl030MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb029MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num028MSR010C100 = New TELREMEX.BT_Number()
        Me.msk027MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt026MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl025MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl024MSR010C100 = New System.Windows.Forms.Label()
        Me.btn023MSR010C100 = New System.Windows.Forms.Button()
        Me.chk022MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.dte051MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl050MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb049MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num048MSR010C100 = New TELREMEX.BT_Number()
        Me.msk047MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt046MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl045MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl044MSR010C100 = New System.Windows.Forms.Label()
        Me.btn043MSR010C100 = New System.Windows.Forms.Button()
        Me.chk042MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.dte061MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl060MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb059MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num058MSR010C100 = New TELREMEX.BT_Number()
        Me.msk057MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt056MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl055MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl054MSR010C100 = New System.Windows.Forms.Label()
        Me.btn053MSR010C100 = New System.Windows.Forms.Button()
        Me.chk052MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.dte071MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl070MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb069MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num068MSR010C100 = New TELREMEX.BT_Number()
        Me.msk067MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt066MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl065MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl064MSR010C100 = New System.Windows.Forms.Label()
        Me.btn063MSR010C100 = New System.Windows.Forms.Button()
        Me.chk062MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.dte081MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl080MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb079MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num078MSR010C100 = New TELREMEX.BT_Number()
        Me.msk077MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt076MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl075MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl074MSR010C100 = New System.Windows.Forms.Label()
        Me.btn073MSR010C100 = New System.Windows.Forms.Button()
        Me.chk072MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.dte091MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl090MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb089MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num088MSR010C100 = New TELREMEX.BT_Number()
        Me.msk087MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt086MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl085MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl084MSR010C100 = New System.Windows.Forms.Label()
        Me.btn083MSR010C100 = New System.Windows.Forms.Button()
        Me.chk082MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.dte101MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl100MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb099MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num098MSR010C100 = New TELREMEX.BT_Number()
        Me.msk097MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt096MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl095MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl094MSR010C100 = New System.Windows.Forms.Label()
        Me.btn093MSR010C100 = New System.Windows.Forms.Button()
        Me.chk092MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.dte111MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl110MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb109MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num108MSR010C100 = New TELREMEX.BT_Number()
        Me.msk107MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt106MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl105MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl104MSR010C100 = New System.Windows.Forms.Label()
        Me.btn103MSR010C100 = New System.Windows.Forms.Button()
        Me.chk102MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.dte121MSR010C100 = New TELREMEX.BT_Date()
        Me.lbl120MSR010C100 = New System.Windows.Forms.Label()
        Me.cmb119MSR010C100 = New TELREMEX.BT_MultiComboBox()
        Me.num118MSR010C100 = New TELREMEX.BT_Number()
        Me.msk117MSR010C100 = New TELREMEX.BT_Mask()
        Me.txt116MSR010C100 = New TELREMEX.BT_TextBox()
        Me.lbl115MSR010C100 = New System.Windows.Forms.Label()
        Me.lbl114MSR010C100 = New System.Windows.Forms.Label()
        Me.btn113MSR010C100 = New System.Windows.Forms.Button()
        Me.chk112MSR010C100 = New TELREMEX.BT_CheckBox()
        Me.SuspendLayout()
        '
        'lst001MSR010C100
        '
        Me.lst001MSR010C100.AccessibleDescription = ""
        Me.lst001MSR010C100.AccessibleName = ""
        Me.lst001MSR010C100.FormattingEnabled = True
        Me.lst001MSR010C100.HorizontalScrollbar = True
        Me.lst001MSR010C100.ItemHeight = 15
        Me.lst001MSR010C100.Location = New System.Drawing.Point(20, 17)
        Me.lst001MSR010C100.Name = "lst001MSR010C100"
        Me.lst001MSR010C100.Size = New System.Drawing.Size(412, 394)
        Me.lst001MSR010C100.TabIndex = 1
        '
        'btn003MSR010C100
        '
        Me.btn003MSR010C100.Location = New System.Drawing.Point(471, 17)
        Me.btn003MSR010C100.Name = "btn003MSR010C100"
        Me.btn003MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn003MSR010C100.TabIndex = 3
        Me.btn003MSR010C100.TabStop = False
        Me.btn003MSR010C100.Text = "職員"
        Me.btn003MSR010C100.UseVisualStyleBackColor = True
        Me.btn003MSR010C100.Visible = False
        '
        'chk002MSR010C100
        '
        Me.chk002MSR010C100.LinkControls = New String() {"txt006MSR010C100", "msk007MSR010C100", "num008MSR010C100", "cmb009MSR010C100", "dte011MSR010C100", "btn003MSR010C100"}
        Me.chk002MSR010C100.Location = New System.Drawing.Point(454, 20)
        Me.chk002MSR010C100.Name = "chk002MSR010C100"
        Me.chk002MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk002MSR010C100.TabIndex = 2
        Me.chk002MSR010C100.Tag = "　"
        Me.chk002MSR010C100.UseVisualStyleBackColor = True
        Me.chk002MSR010C100.Visible = False
        '
        'lbl004MSR010C100
        '
        Me.lbl004MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl004MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl004MSR010C100.Location = New System.Drawing.Point(636, 19)
        Me.lbl004MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl004MSR010C100.Name = "lbl004MSR010C100"
        Me.lbl004MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl004MSR010C100.TabIndex = 4
        Me.lbl004MSR010C100.Text = "NOT"
        Me.lbl004MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl004MSR010C100.Visible = False
        '
        'lbl005MSR010C100
        '
        Me.lbl005MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl005MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl005MSR010C100.Location = New System.Drawing.Point(673, 19)
        Me.lbl005MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl005MSR010C100.Name = "lbl005MSR010C100"
        Me.lbl005MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl005MSR010C100.TabIndex = 5
        Me.lbl005MSR010C100.Text = "前"
        Me.lbl005MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl005MSR010C100.Visible = False
        '
        'txt006MSR010C100
        '
        Me.txt006MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt006MSR010C100.Location = New System.Drawing.Point(700, 18)
        Me.txt006MSR010C100.Name = "txt006MSR010C100"
        Me.txt006MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt006MSR010C100.TabIndex = 6
        Me.txt006MSR010C100.Visible = False
        '
        'msk007MSR010C100
        '
        Me.msk007MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk007MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk007MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk007MSR010C100.Location = New System.Drawing.Point(700, 18)
        Me.msk007MSR010C100.Mask = "9999999999"
        Me.msk007MSR010C100.Name = "msk007MSR010C100"
        Me.msk007MSR010C100.ResetOnSpace = False
        Me.msk007MSR010C100.Size = New System.Drawing.Size(87, 22)
        Me.msk007MSR010C100.TabIndex = 7
        Me.msk007MSR010C100.Visible = False
        '
        'num008MSR010C100
        '
        Me.num008MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num008MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num008MSR010C100.Location = New System.Drawing.Point(700, 18)
        Me.num008MSR010C100.Maximum = "9999999999"
        Me.num008MSR010C100.Minimum = "-9999999999"
        Me.num008MSR010C100.Name = "num008MSR010C100"
        Me.num008MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num008MSR010C100.TabIndex = 8
        Me.num008MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num008MSR010C100.Visible = False
        '
        'cmb009MSR010C100
        '
        Me.cmb009MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb009MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb009MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb009MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb009MSR010C100.DropDownWidth = 177
        Me.cmb009MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb009MSR010C100.FormattingEnabled = True
        Me.cmb009MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb009MSR010C100.LinkControl = "lbl010MSR010C100"
        Me.cmb009MSR010C100.Location = New System.Drawing.Point(700, 18)
        Me.cmb009MSR010C100.MaxLength = 8
        Me.cmb009MSR010C100.Name = "cmb009MSR010C100"
        Me.cmb009MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb009MSR010C100.TabIndex = 9
        Me.cmb009MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb009MSR010C100.Visible = False
        '
        'lbl010MSR010C100
        '
        Me.lbl010MSR010C100.AutoEllipsis = True
        Me.lbl010MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl010MSR010C100.Location = New System.Drawing.Point(850, 18)
        Me.lbl010MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl010MSR010C100.Name = "lbl010MSR010C100"
        Me.lbl010MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl010MSR010C100.TabIndex = 10
        Me.lbl010MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl010MSR010C100.Visible = False
        '
        'dte011MSR010C100
        '
        Me.dte011MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte011MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte011MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte011MSR010C100.Location = New System.Drawing.Point(700, 18)
        Me.dte011MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte011MSR010C100.Name = "dte011MSR010C100"
        Me.dte011MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte011MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte011MSR010C100.TabIndex = 11
        Me.dte011MSR010C100.ToDateLinkControl = ""
        Me.dte011MSR010C100.Visible = False
        '
        'dte021MSR010C100
        '
        Me.dte021MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte021MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte021MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte021MSR010C100.Location = New System.Drawing.Point(700, 51)
        Me.dte021MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte021MSR010C100.Name = "dte021MSR010C100"
        Me.dte021MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte021MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte021MSR010C100.TabIndex = 21
        Me.dte021MSR010C100.ToDateLinkControl = ""
        Me.dte021MSR010C100.Visible = False
        '
        'lbl020MSR010C100
        '
        Me.lbl020MSR010C100.AutoEllipsis = True
        Me.lbl020MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl020MSR010C100.Location = New System.Drawing.Point(850, 51)
        Me.lbl020MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl020MSR010C100.Name = "lbl020MSR010C100"
        Me.lbl020MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl020MSR010C100.TabIndex = 20
        Me.lbl020MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl020MSR010C100.Visible = False
        '
        'cmb019MSR010C100
        '
        Me.cmb019MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb019MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb019MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb019MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb019MSR010C100.DropDownWidth = 177
        Me.cmb019MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb019MSR010C100.FormattingEnabled = True
        Me.cmb019MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb019MSR010C100.LinkControl = "lbl020MSR010C100"
        Me.cmb019MSR010C100.Location = New System.Drawing.Point(700, 51)
        Me.cmb019MSR010C100.MaxLength = 8
        Me.cmb019MSR010C100.Name = "cmb019MSR010C100"
        Me.cmb019MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb019MSR010C100.TabIndex = 19
        Me.cmb019MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb019MSR010C100.Visible = False
        '
        'num018MSR010C100
        '
        Me.num018MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num018MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num018MSR010C100.Location = New System.Drawing.Point(700, 51)
        Me.num018MSR010C100.Maximum = "9999999999"
        Me.num018MSR010C100.Minimum = "-9999999999"
        Me.num018MSR010C100.Name = "num018MSR010C100"
        Me.num018MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num018MSR010C100.TabIndex = 18
        Me.num018MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num018MSR010C100.Visible = False
        '
        'msk017MSR010C100
        '
        Me.msk017MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk017MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk017MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk017MSR010C100.Location = New System.Drawing.Point(700, 51)
        Me.msk017MSR010C100.Mask = "9999999999"
        Me.msk017MSR010C100.Name = "msk017MSR010C100"
        Me.msk017MSR010C100.ResetOnSpace = False
        Me.msk017MSR010C100.Size = New System.Drawing.Size(87, 22)
        Me.msk017MSR010C100.TabIndex = 17
        Me.msk017MSR010C100.Visible = False
        '
        'txt016MSR010C100
        '
        Me.txt016MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt016MSR010C100.Location = New System.Drawing.Point(700, 51)
        Me.txt016MSR010C100.MaxLength = 200
        Me.txt016MSR010C100.Name = "txt016MSR010C100"
        Me.txt016MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt016MSR010C100.TabIndex = 16
        Me.txt016MSR010C100.Visible = False
        '
        'lbl015MSR010C100
        '
        Me.lbl015MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl015MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl015MSR010C100.Location = New System.Drawing.Point(673, 52)
        Me.lbl015MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl015MSR010C100.Name = "lbl015MSR010C100"
        Me.lbl015MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl015MSR010C100.TabIndex = 15
        Me.lbl015MSR010C100.Text = "前"
        Me.lbl015MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl015MSR010C100.Visible = False
        '
        'lbl014MSR010C100
        '
        Me.lbl014MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl014MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl014MSR010C100.Location = New System.Drawing.Point(636, 52)
        Me.lbl014MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl014MSR010C100.Name = "lbl014MSR010C100"
        Me.lbl014MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl014MSR010C100.TabIndex = 14
        Me.lbl014MSR010C100.Text = "NOT"
        Me.lbl014MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl014MSR010C100.Visible = False
        '
        'btn013MSR010C100
        '
        Me.btn013MSR010C100.Location = New System.Drawing.Point(471, 50)
        Me.btn013MSR010C100.Name = "btn013MSR010C100"
        Me.btn013MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn013MSR010C100.TabIndex = 13
        Me.btn013MSR010C100.TabStop = False
        Me.btn013MSR010C100.Text = "職員"
        Me.btn013MSR010C100.UseVisualStyleBackColor = True
        Me.btn013MSR010C100.Visible = False
        '
        'chk012MSR010C100
        '
        Me.chk012MSR010C100.LinkControls = New String() {"txt016MSR010C100", "msk017MSR010C100", "num018MSR010C100", "cmb019MSR010C100", "dte021MSR010C100", "btn013MSR010C100"}
        Me.chk012MSR010C100.Location = New System.Drawing.Point(454, 53)
        Me.chk012MSR010C100.Name = "chk012MSR010C100"
        Me.chk012MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk012MSR010C100.TabIndex = 12
        Me.chk012MSR010C100.Tag = "　"
        Me.chk012MSR010C100.UseVisualStyleBackColor = True
        Me.chk012MSR010C100.Visible = False
        '
        'dte041MSR010C100
        '
        Me.dte041MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte041MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte041MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte041MSR010C100.Location = New System.Drawing.Point(700, 117)
        Me.dte041MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte041MSR010C100.Name = "dte041MSR010C100"
        Me.dte041MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte041MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte041MSR010C100.TabIndex = 41
        Me.dte041MSR010C100.ToDateLinkControl = ""
        Me.dte041MSR010C100.Visible = False
        '
        'lbl040MSR010C100
        '
        Me.lbl040MSR010C100.AutoEllipsis = True
        Me.lbl040MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl040MSR010C100.Location = New System.Drawing.Point(850, 117)
        Me.lbl040MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl040MSR010C100.Name = "lbl040MSR010C100"
        Me.lbl040MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl040MSR010C100.TabIndex = 40
        Me.lbl040MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl040MSR010C100.Visible = False
        '
        'cmb039MSR010C100
        '
        Me.cmb039MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb039MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb039MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb039MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb039MSR010C100.DropDownWidth = 177
        Me.cmb039MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb039MSR010C100.FormattingEnabled = True
        Me.cmb039MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb039MSR010C100.LinkControl = "lbl040MSR010C100"
        Me.cmb039MSR010C100.Location = New System.Drawing.Point(700, 117)
        Me.cmb039MSR010C100.MaxLength = 8
        Me.cmb039MSR010C100.Name = "cmb039MSR010C100"
        Me.cmb039MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb039MSR010C100.TabIndex = 39
        Me.cmb039MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb039MSR010C100.Visible = False
        '
        'num038MSR010C100
        '
        Me.num038MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num038MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num038MSR010C100.Location = New System.Drawing.Point(700, 117)
        Me.num038MSR010C100.Maximum = "9999999999"
        Me.num038MSR010C100.Minimum = "-9999999999"
        Me.num038MSR010C100.Name = "num038MSR010C100"
        Me.num038MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num038MSR010C100.TabIndex = 38
        Me.num038MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num038MSR010C100.Visible = False
        '
        'msk037MSR010C100
        '
        Me.msk037MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk037MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk037MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk037MSR010C100.Location = New System.Drawing.Point(700, 117)
        Me.msk037MSR010C100.Mask = "9999999999"
        Me.msk037MSR010C100.Name = "msk037MSR010C100"
        Me.msk037MSR010C100.ResetOnSpace = False
        Me.msk037MSR010C100.Size = New System.Drawing.Size(87, 22)
        Me.msk037MSR010C100.TabIndex = 37
        Me.msk037MSR010C100.Visible = False
        '
        'txt036MSR010C100
        '
        Me.txt036MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt036MSR010C100.Location = New System.Drawing.Point(700, 117)
        Me.txt036MSR010C100.MaxLength = 200
        Me.txt036MSR010C100.Name = "txt036MSR010C100"
        Me.txt036MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt036MSR010C100.TabIndex = 36
        Me.txt036MSR010C100.Visible = False
        '
        'lbl035MSR010C100
        '
        Me.lbl035MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl035MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl035MSR010C100.Location = New System.Drawing.Point(673, 118)
        Me.lbl035MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl035MSR010C100.Name = "lbl035MSR010C100"
        Me.lbl035MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl035MSR010C100.TabIndex = 35
        Me.lbl035MSR010C100.Text = "前"
        Me.lbl035MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl035MSR010C100.Visible = False
        '
        'lbl034MSR010C100
        '
        Me.lbl034MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl034MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl034MSR010C100.Location = New System.Drawing.Point(636, 118)
        Me.lbl034MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl034MSR010C100.Name = "lbl034MSR010C100"
        Me.lbl034MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl034MSR010C100.TabIndex = 34
        Me.lbl034MSR010C100.Text = "NOT"
        Me.lbl034MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl034MSR010C100.Visible = False
        '
        'btn033MSR010C100
        '
        Me.btn033MSR010C100.Location = New System.Drawing.Point(471, 116)
        Me.btn033MSR010C100.Name = "btn033MSR010C100"
        Me.btn033MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn033MSR010C100.TabIndex = 33
        Me.btn033MSR010C100.TabStop = False
        Me.btn033MSR010C100.Text = "職員"
        Me.btn033MSR010C100.UseVisualStyleBackColor = True
        Me.btn033MSR010C100.Visible = False
        '
        'chk032MSR010C100
        '
        Me.chk032MSR010C100.LinkControls = New String() {"txt036MSR010C100", "msk037MSR010C100", "num038MSR010C100", "cmb039MSR010C100", "dte041MSR010C100", "btn033MSR010C100"}
        Me.chk032MSR010C100.Location = New System.Drawing.Point(454, 119)
        Me.chk032MSR010C100.Name = "chk032MSR010C100"
        Me.chk032MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk032MSR010C100.TabIndex = 32
        Me.chk032MSR010C100.Tag = "　"
        Me.chk032MSR010C100.UseVisualStyleBackColor = True
        Me.chk032MSR010C100.Visible = False
        '
        'dte031MSR010C100
        '
        Me.dte031MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte031MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte031MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte031MSR010C100.Location = New System.Drawing.Point(700, 84)
        Me.dte031MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte031MSR010C100.Name = "dte031MSR010C100"
        Me.dte031MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte031MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte031MSR010C100.TabIndex = 31
        Me.dte031MSR010C100.ToDateLinkControl = ""
        Me.dte031MSR010C100.Visible = False
        '
        'lbl030MSR010C100
        '
        Me.lbl030MSR010C100.AutoEllipsis = True
        Me.lbl030MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl030MSR010C100.Location = New System.Drawing.Point(850, 84)
        Me.lbl030MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl030MSR010C100.Name = "lbl030MSR010C100"
        Me.lbl030MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl030MSR010C100.TabIndex = 30
        Me.lbl030MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl030MSR010C100.Visible = False
        '
        'cmb029MSR010C100
        '
        Me.cmb029MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb029MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb029MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb029MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb029MSR010C100.DropDownWidth = 177
        Me.cmb029MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb029MSR010C100.FormattingEnabled = True
        Me.cmb029MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb029MSR010C100.LinkControl = "lbl030MSR010C100"
        Me.cmb029MSR010C100.Location = New System.Drawing.Point(700, 84)
        Me.cmb029MSR010C100.MaxLength = 8
        Me.cmb029MSR010C100.Name = "cmb029MSR010C100"
        Me.cmb029MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb029MSR010C100.TabIndex = 29
        Me.cmb029MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb029MSR010C100.Visible = False
        '
        'num028MSR010C100
        '
        Me.num028MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num028MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num028MSR010C100.Location = New System.Drawing.Point(700, 84)
        Me.num028MSR010C100.Maximum = "9999999999"
        Me.num028MSR010C100.Minimum = "-9999999999"
        Me.num028MSR010C100.Name = "num028MSR010C100"
        Me.num028MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num028MSR010C100.TabIndex = 28
        Me.num028MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num028MSR010C100.Visible = False
        '
        'msk027MSR010C100
        '
        Me.msk027MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk027MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk027MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk027MSR010C100.Location = New System.Drawing.Point(700, 84)
        Me.msk027MSR010C100.Mask = "9999999999"
        Me.msk027MSR010C100.Name = "msk027MSR010C100"
        Me.msk027MSR010C100.ResetOnSpace = False
        Me.msk027MSR010C100.Size = New System.Drawing.Size(87, 22)
        Me.msk027MSR010C100.TabIndex = 27
        Me.msk027MSR010C100.Visible = False
        '
        'txt026MSR010C100
        '
        Me.txt026MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt026MSR010C100.Location = New System.Drawing.Point(700, 84)
        Me.txt026MSR010C100.MaxLength = 200
        Me.txt026MSR010C100.Name = "txt026MSR010C100"
        Me.txt026MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt026MSR010C100.TabIndex = 26
        Me.txt026MSR010C100.Visible = False
        '
        'lbl025MSR010C100
        '
        Me.lbl025MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl025MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl025MSR010C100.Location = New System.Drawing.Point(673, 85)
        Me.lbl025MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl025MSR010C100.Name = "lbl025MSR010C100"
        Me.lbl025MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl025MSR010C100.TabIndex = 25
        Me.lbl025MSR010C100.Text = "前"
        Me.lbl025MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl025MSR010C100.Visible = False
        '
        'lbl024MSR010C100
        '
        Me.lbl024MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl024MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl024MSR010C100.Location = New System.Drawing.Point(636, 85)
        Me.lbl024MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl024MSR010C100.Name = "lbl024MSR010C100"
        Me.lbl024MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl024MSR010C100.TabIndex = 24
        Me.lbl024MSR010C100.Text = "NOT"
        Me.lbl024MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl024MSR010C100.Visible = False
        '
        'btn023MSR010C100
        '
        Me.btn023MSR010C100.Location = New System.Drawing.Point(471, 83)
        Me.btn023MSR010C100.Name = "btn023MSR010C100"
        Me.btn023MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn023MSR010C100.TabIndex = 23
        Me.btn023MSR010C100.TabStop = False
        Me.btn023MSR010C100.Text = "職員"
        Me.btn023MSR010C100.UseVisualStyleBackColor = True
        Me.btn023MSR010C100.Visible = False
        '
        'chk022MSR010C100
        '
        Me.chk022MSR010C100.LinkControls = New String() {"txt026MSR010C100", "msk027MSR010C100", "num028MSR010C100", "cmb029MSR010C100", "dte031MSR010C100", "btn023MSR010C100"}
        Me.chk022MSR010C100.Location = New System.Drawing.Point(454, 86)
        Me.chk022MSR010C100.Name = "chk022MSR010C100"
        Me.chk022MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk022MSR010C100.TabIndex = 22
        Me.chk022MSR010C100.Tag = "　"
        Me.chk022MSR010C100.UseVisualStyleBackColor = True
        Me.chk022MSR010C100.Visible = False
        '
        'dte051MSR010C100
        '
        Me.dte051MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte051MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte051MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte051MSR010C100.Location = New System.Drawing.Point(700, 150)
        Me.dte051MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte051MSR010C100.Name = "dte051MSR010C100"
        Me.dte051MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte051MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte051MSR010C100.TabIndex = 51
        Me.dte051MSR010C100.ToDateLinkControl = ""
        Me.dte051MSR010C100.Visible = False
        '
        'lbl050MSR010C100
        '
        Me.lbl050MSR010C100.AutoEllipsis = True
        Me.lbl050MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl050MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl050MSR010C100.Location = New System.Drawing.Point(850, 150)
        Me.lbl050MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl050MSR010C100.Name = "lbl050MSR010C100"
        Me.lbl050MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl050MSR010C100.TabIndex = 50
        Me.lbl050MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl050MSR010C100.Visible = False
        '
        'cmb049MSR010C100
        '
        Me.cmb049MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb049MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb049MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb049MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb049MSR010C100.DropDownWidth = 177
        Me.cmb049MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb049MSR010C100.FormattingEnabled = True
        Me.cmb049MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb049MSR010C100.LinkControl = "lbl050MSR010C100"
        Me.cmb049MSR010C100.Location = New System.Drawing.Point(700, 150)
        Me.cmb049MSR010C100.MaxLength = 8
        Me.cmb049MSR010C100.Name = "cmb049MSR010C100"
        Me.cmb049MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb049MSR010C100.TabIndex = 49
        Me.cmb049MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb049MSR010C100.Visible = False
        '
        'num048MSR010C100
        '
        Me.num048MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num048MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num048MSR010C100.Location = New System.Drawing.Point(700, 150)
        Me.num048MSR010C100.Maximum = "9999999999"
        Me.num048MSR010C100.Minimum = "-9999999999"
        Me.num048MSR010C100.Name = "num048MSR010C100"
        Me.num048MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num048MSR010C100.TabIndex = 48
        Me.num048MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num048MSR010C100.Visible = False
        '
        'msk047MSR010C100
        '
        Me.msk047MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk047MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk047MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk047MSR010C100.Location = New System.Drawing.Point(700, 150)
        Me.msk047MSR010C100.Mask = "9999999999"
        Me.msk047MSR010C100.Name = "msk047MSR010C100"
        Me.msk047MSR010C100.ResetOnSpace = False
        Me.msk047MSR010C100.Size = New System.Drawing.Size(87, 22)
        Me.msk047MSR010C100.TabIndex = 47
        Me.msk047MSR010C100.Visible = False
        '
        'txt046MSR010C100
        '
        Me.txt046MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt046MSR010C100.Location = New System.Drawing.Point(700, 150)
        Me.txt046MSR010C100.MaxLength = 200
        Me.txt046MSR010C100.Name = "txt046MSR010C100"
        Me.txt046MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt046MSR010C100.TabIndex = 46
        Me.txt046MSR010C100.Visible = False
        '
        'lbl045MSR010C100
        '
        Me.lbl045MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl045MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl045MSR010C100.Location = New System.Drawing.Point(673, 151)
        Me.lbl045MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl045MSR010C100.Name = "lbl045MSR010C100"
        Me.lbl045MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl045MSR010C100.TabIndex = 45
        Me.lbl045MSR010C100.Text = "前"
        Me.lbl045MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl045MSR010C100.Visible = False
        '
        'lbl044MSR010C100
        '
        Me.lbl044MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl044MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl044MSR010C100.Location = New System.Drawing.Point(636, 151)
        Me.lbl044MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl044MSR010C100.Name = "lbl044MSR010C100"
        Me.lbl044MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl044MSR010C100.TabIndex = 44
        Me.lbl044MSR010C100.Text = "NOT"
        Me.lbl044MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl044MSR010C100.Visible = False
        '
        'btn043MSR010C100
        '
        Me.btn043MSR010C100.Location = New System.Drawing.Point(471, 149)
        Me.btn043MSR010C100.Name = "btn043MSR010C100"
        Me.btn043MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn043MSR010C100.TabIndex = 43
        Me.btn043MSR010C100.TabStop = False
        Me.btn043MSR010C100.Text = "職員"
        Me.btn043MSR010C100.UseVisualStyleBackColor = True
        Me.btn043MSR010C100.Visible = False
        '
        'chk042MSR010C100
        '
        Me.chk042MSR010C100.LinkControls = New String() {"txt046MSR010C100", "msk047MSR010C100", "num048MSR010C100", "cmb049MSR010C100", "dte051MSR010C100", "btn043MSR010C100"}
        Me.chk042MSR010C100.Location = New System.Drawing.Point(454, 152)
        Me.chk042MSR010C100.Name = "chk042MSR010C100"
        Me.chk042MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk042MSR010C100.TabIndex = 42
        Me.chk042MSR010C100.Tag = "　"
        Me.chk042MSR010C100.UseVisualStyleBackColor = True
        Me.chk042MSR010C100.Visible = False
        '
        'dte061MSR010C100
        '
        Me.dte061MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte061MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte061MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte061MSR010C100.Location = New System.Drawing.Point(700, 183)
        Me.dte061MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte061MSR010C100.Name = "dte061MSR010C100"
        Me.dte061MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte061MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte061MSR010C100.TabIndex = 61
        Me.dte061MSR010C100.ToDateLinkControl = ""
        Me.dte061MSR010C100.Visible = False
        '
        'lbl060MSR010C100
        '
        Me.lbl060MSR010C100.AutoEllipsis = True
        Me.lbl060MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl060MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl060MSR010C100.Location = New System.Drawing.Point(850, 183)
        Me.lbl060MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl060MSR010C100.Name = "lbl060MSR010C100"
        Me.lbl060MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl060MSR010C100.TabIndex = 60
        Me.lbl060MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl060MSR010C100.Visible = False
        '
        'cmb059MSR010C100
        '
        Me.cmb059MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb059MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb059MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb059MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb059MSR010C100.DropDownWidth = 177
        Me.cmb059MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb059MSR010C100.FormattingEnabled = True
        Me.cmb059MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb059MSR010C100.LinkControl = "lbl060MSR010C100"
        Me.cmb059MSR010C100.Location = New System.Drawing.Point(700, 183)
        Me.cmb059MSR010C100.MaxLength = 8
        Me.cmb059MSR010C100.Name = "cmb059MSR010C100"
        Me.cmb059MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb059MSR010C100.TabIndex = 59
        Me.cmb059MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb059MSR010C100.Visible = False
        '
        'num058MSR010C100
        '
        Me.num058MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num058MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num058MSR010C100.Location = New System.Drawing.Point(700, 183)
        Me.num058MSR010C100.Maximum = "9999999999"
        Me.num058MSR010C100.Minimum = "-9999999999"
        Me.num058MSR010C100.Name = "num058MSR010C100"
        Me.num058MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num058MSR010C100.TabIndex = 58
        Me.num058MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num058MSR010C100.Visible = False
        '
        'msk057MSR010C100
        '
        Me.msk057MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk057MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk057MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk057MSR010C100.Location = New System.Drawing.Point(700, 183)
        Me.msk057MSR010C100.Mask = "9999999999"
        Me.msk057MSR010C100.Name = "msk057MSR010C100"
        Me.msk057MSR010C100.ResetOnSpace = False
        Me.msk057MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.msk057MSR010C100.TabIndex = 57
        Me.msk057MSR010C100.Visible = False
        '
        'txt056MSR010C100
        '
        Me.txt056MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt056MSR010C100.Location = New System.Drawing.Point(700, 183)
        Me.txt056MSR010C100.MaxLength = 200
        Me.txt056MSR010C100.Name = "txt056MSR010C100"
        Me.txt056MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt056MSR010C100.TabIndex = 56
        Me.txt056MSR010C100.Visible = False
        '
        'lbl055MSR010C100
        '
        Me.lbl055MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl055MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl055MSR010C100.Location = New System.Drawing.Point(673, 184)
        Me.lbl055MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl055MSR010C100.Name = "lbl055MSR010C100"
        Me.lbl055MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl055MSR010C100.TabIndex = 55
        Me.lbl055MSR010C100.Text = "前"
        Me.lbl055MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl055MSR010C100.Visible = False
        '
        'lbl054MSR010C100
        '
        Me.lbl054MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl054MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl054MSR010C100.Location = New System.Drawing.Point(636, 184)
        Me.lbl054MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl054MSR010C100.Name = "lbl054MSR010C100"
        Me.lbl054MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl054MSR010C100.TabIndex = 54
        Me.lbl054MSR010C100.Text = "NOT"
        Me.lbl054MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl054MSR010C100.Visible = False
        '
        'btn053MSR010C100
        '
        Me.btn053MSR010C100.Location = New System.Drawing.Point(471, 182)
        Me.btn053MSR010C100.Name = "btn053MSR010C100"
        Me.btn053MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn053MSR010C100.TabIndex = 53
        Me.btn053MSR010C100.TabStop = False
        Me.btn053MSR010C100.Text = "職員"
        Me.btn053MSR010C100.UseVisualStyleBackColor = True
        Me.btn053MSR010C100.Visible = False
        '
        'chk052MSR010C100
        '
        Me.chk052MSR010C100.LinkControls = New String() {"txt056MSR010C100", "msk057MSR010C100", "num058MSR010C100", "cmb059MSR010C100", "dte061MSR010C100", "btn053MSR010C100"}
        Me.chk052MSR010C100.Location = New System.Drawing.Point(454, 185)
        Me.chk052MSR010C100.Name = "chk052MSR010C100"
        Me.chk052MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk052MSR010C100.TabIndex = 52
        Me.chk052MSR010C100.Tag = "　"
        Me.chk052MSR010C100.UseVisualStyleBackColor = True
        Me.chk052MSR010C100.Visible = False
        '
        'dte071MSR010C100
        '
        Me.dte071MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte071MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte071MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte071MSR010C100.Location = New System.Drawing.Point(700, 216)
        Me.dte071MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte071MSR010C100.Name = "dte071MSR010C100"
        Me.dte071MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte071MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte071MSR010C100.TabIndex = 71
        Me.dte071MSR010C100.ToDateLinkControl = ""
        Me.dte071MSR010C100.Visible = False
        '
        'lbl070MSR010C100
        '
        Me.lbl070MSR010C100.AutoEllipsis = True
        Me.lbl070MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl070MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl070MSR010C100.Location = New System.Drawing.Point(850, 216)
        Me.lbl070MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl070MSR010C100.Name = "lbl070MSR010C100"
        Me.lbl070MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl070MSR010C100.TabIndex = 70
        Me.lbl070MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl070MSR010C100.Visible = False
        '
        'cmb069MSR010C100
        '
        Me.cmb069MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb069MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb069MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb069MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb069MSR010C100.DropDownWidth = 177
        Me.cmb069MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb069MSR010C100.FormattingEnabled = True
        Me.cmb069MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb069MSR010C100.LinkControl = "lbl070MSR010C100"
        Me.cmb069MSR010C100.Location = New System.Drawing.Point(700, 216)
        Me.cmb069MSR010C100.MaxLength = 8
        Me.cmb069MSR010C100.Name = "cmb069MSR010C100"
        Me.cmb069MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb069MSR010C100.TabIndex = 69
        Me.cmb069MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb069MSR010C100.Visible = False
        '
        'num068MSR010C100
        '
        Me.num068MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num068MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num068MSR010C100.Location = New System.Drawing.Point(700, 216)
        Me.num068MSR010C100.Maximum = "9999999999"
        Me.num068MSR010C100.Minimum = "-9999999999"
        Me.num068MSR010C100.Name = "num068MSR010C100"
        Me.num068MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num068MSR010C100.TabIndex = 68
        Me.num068MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num068MSR010C100.Visible = False
        '
        'msk067MSR010C100
        '
        Me.msk067MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk067MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk067MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk067MSR010C100.Location = New System.Drawing.Point(700, 216)
        Me.msk067MSR010C100.Mask = "9999999999"
        Me.msk067MSR010C100.Name = "msk067MSR010C100"
        Me.msk067MSR010C100.ResetOnSpace = False
        Me.msk067MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.msk067MSR010C100.TabIndex = 67
        Me.msk067MSR010C100.Visible = False
        '
        'txt066MSR010C100
        '
        Me.txt066MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt066MSR010C100.Location = New System.Drawing.Point(700, 216)
        Me.txt066MSR010C100.MaxLength = 200
        Me.txt066MSR010C100.Name = "txt066MSR010C100"
        Me.txt066MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt066MSR010C100.TabIndex = 66
        Me.txt066MSR010C100.Visible = False
        '
        'lbl065MSR010C100
        '
        Me.lbl065MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl065MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl065MSR010C100.Location = New System.Drawing.Point(673, 217)
        Me.lbl065MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl065MSR010C100.Name = "lbl065MSR010C100"
        Me.lbl065MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl065MSR010C100.TabIndex = 65
        Me.lbl065MSR010C100.Text = "前"
        Me.lbl065MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl065MSR010C100.Visible = False
        '
        'lbl064MSR010C100
        '
        Me.lbl064MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl064MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl064MSR010C100.Location = New System.Drawing.Point(636, 217)
        Me.lbl064MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl064MSR010C100.Name = "lbl064MSR010C100"
        Me.lbl064MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl064MSR010C100.TabIndex = 64
        Me.lbl064MSR010C100.Text = "NOT"
        Me.lbl064MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl064MSR010C100.Visible = False
        '
        'btn063MSR010C100
        '
        Me.btn063MSR010C100.Location = New System.Drawing.Point(471, 215)
        Me.btn063MSR010C100.Name = "btn063MSR010C100"
        Me.btn063MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn063MSR010C100.TabIndex = 63
        Me.btn063MSR010C100.TabStop = False
        Me.btn063MSR010C100.Text = "職員"
        Me.btn063MSR010C100.UseVisualStyleBackColor = True
        Me.btn063MSR010C100.Visible = False
        '
        'chk062MSR010C100
        '
        Me.chk062MSR010C100.LinkControls = New String() {"txt066MSR010C100", "msk067MSR010C100", "num068MSR010C100", "cmb069MSR010C100", "dte071MSR010C100", "btn063MSR010C100"}
        Me.chk062MSR010C100.Location = New System.Drawing.Point(454, 218)
        Me.chk062MSR010C100.Name = "chk062MSR010C100"
        Me.chk062MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk062MSR010C100.TabIndex = 62
        Me.chk062MSR010C100.Tag = "　"
        Me.chk062MSR010C100.UseVisualStyleBackColor = True
        Me.chk062MSR010C100.Visible = False
        '
        'dte081MSR010C100
        '
        Me.dte081MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte081MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte081MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte081MSR010C100.Location = New System.Drawing.Point(700, 249)
        Me.dte081MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte081MSR010C100.Name = "dte081MSR010C100"
        Me.dte081MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte081MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte081MSR010C100.TabIndex = 81
        Me.dte081MSR010C100.ToDateLinkControl = ""
        Me.dte081MSR010C100.Visible = False
        '
        'lbl080MSR010C100
        '
        Me.lbl080MSR010C100.AutoEllipsis = True
        Me.lbl080MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl080MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl080MSR010C100.Location = New System.Drawing.Point(850, 249)
        Me.lbl080MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl080MSR010C100.Name = "lbl080MSR010C100"
        Me.lbl080MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl080MSR010C100.TabIndex = 80
        Me.lbl080MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl080MSR010C100.Visible = False
        '
        'cmb079MSR010C100
        '
        Me.cmb079MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb079MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb079MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb079MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb079MSR010C100.DropDownWidth = 177
        Me.cmb079MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb079MSR010C100.FormattingEnabled = True
        Me.cmb079MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb079MSR010C100.LinkControl = "lbl080MSR010C100"
        Me.cmb079MSR010C100.Location = New System.Drawing.Point(700, 249)
        Me.cmb079MSR010C100.MaxLength = 8
        Me.cmb079MSR010C100.Name = "cmb079MSR010C100"
        Me.cmb079MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb079MSR010C100.TabIndex = 79
        Me.cmb079MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb079MSR010C100.Visible = False
        '
        'num078MSR010C100
        '
        Me.num078MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num078MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num078MSR010C100.Location = New System.Drawing.Point(700, 249)
        Me.num078MSR010C100.Maximum = "9999999999"
        Me.num078MSR010C100.Minimum = "-9999999999"
        Me.num078MSR010C100.Name = "num078MSR010C100"
        Me.num078MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num078MSR010C100.TabIndex = 78
        Me.num078MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num078MSR010C100.Visible = False
        '
        'msk077MSR010C100
        '
        Me.msk077MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk077MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk077MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk077MSR010C100.Location = New System.Drawing.Point(700, 249)
        Me.msk077MSR010C100.Mask = "9999999999"
        Me.msk077MSR010C100.Name = "msk077MSR010C100"
        Me.msk077MSR010C100.ResetOnSpace = False
        Me.msk077MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.msk077MSR010C100.TabIndex = 77
        Me.msk077MSR010C100.Visible = False
        '
        'txt076MSR010C100
        '
        Me.txt076MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt076MSR010C100.Location = New System.Drawing.Point(700, 249)
        Me.txt076MSR010C100.MaxLength = 200
        Me.txt076MSR010C100.Name = "txt076MSR010C100"
        Me.txt076MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt076MSR010C100.TabIndex = 76
        Me.txt076MSR010C100.Visible = False
        '
        'lbl075MSR010C100
        '
        Me.lbl075MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl075MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl075MSR010C100.Location = New System.Drawing.Point(673, 250)
        Me.lbl075MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl075MSR010C100.Name = "lbl075MSR010C100"
        Me.lbl075MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl075MSR010C100.TabIndex = 75
        Me.lbl075MSR010C100.Text = "前"
        Me.lbl075MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl075MSR010C100.Visible = False
        '
        'lbl074MSR010C100
        '
        Me.lbl074MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl074MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl074MSR010C100.Location = New System.Drawing.Point(636, 250)
        Me.lbl074MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl074MSR010C100.Name = "lbl074MSR010C100"
        Me.lbl074MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl074MSR010C100.TabIndex = 74
        Me.lbl074MSR010C100.Text = "NOT"
        Me.lbl074MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl074MSR010C100.Visible = False
        '
        'btn073MSR010C100
        '
        Me.btn073MSR010C100.Location = New System.Drawing.Point(471, 248)
        Me.btn073MSR010C100.Name = "btn073MSR010C100"
        Me.btn073MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn073MSR010C100.TabIndex = 73
        Me.btn073MSR010C100.TabStop = False
        Me.btn073MSR010C100.Text = "職員"
        Me.btn073MSR010C100.UseVisualStyleBackColor = True
        Me.btn073MSR010C100.Visible = False
        '
        'chk072MSR010C100
        '
        Me.chk072MSR010C100.LinkControls = New String() {"txt076MSR010C100", "msk077MSR010C100", "num078MSR010C100", "cmb079MSR010C100", "dte081MSR010C100", "btn073MSR010C100"}
        Me.chk072MSR010C100.Location = New System.Drawing.Point(454, 251)
        Me.chk072MSR010C100.Name = "chk072MSR010C100"
        Me.chk072MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk072MSR010C100.TabIndex = 72
        Me.chk072MSR010C100.Tag = "　"
        Me.chk072MSR010C100.UseVisualStyleBackColor = True
        Me.chk072MSR010C100.Visible = False
        '
        'dte091MSR010C100
        '
        Me.dte091MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte091MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte091MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte091MSR010C100.Location = New System.Drawing.Point(700, 282)
        Me.dte091MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte091MSR010C100.Name = "dte091MSR010C100"
        Me.dte091MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte091MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte091MSR010C100.TabIndex = 91
        Me.dte091MSR010C100.ToDateLinkControl = ""
        Me.dte091MSR010C100.Visible = False
        '
        'lbl090MSR010C100
        '
        Me.lbl090MSR010C100.AutoEllipsis = True
        Me.lbl090MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl090MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl090MSR010C100.Location = New System.Drawing.Point(850, 282)
        Me.lbl090MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl090MSR010C100.Name = "lbl090MSR010C100"
        Me.lbl090MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl090MSR010C100.TabIndex = 90
        Me.lbl090MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl090MSR010C100.Visible = False
        '
        'cmb089MSR010C100
        '
        Me.cmb089MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb089MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb089MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb089MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb089MSR010C100.DropDownWidth = 177
        Me.cmb089MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb089MSR010C100.FormattingEnabled = True
        Me.cmb089MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb089MSR010C100.LinkControl = "lbl090MSR010C100"
        Me.cmb089MSR010C100.Location = New System.Drawing.Point(700, 282)
        Me.cmb089MSR010C100.MaxLength = 8
        Me.cmb089MSR010C100.Name = "cmb089MSR010C100"
        Me.cmb089MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb089MSR010C100.TabIndex = 89
        Me.cmb089MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb089MSR010C100.Visible = False
        '
        'num088MSR010C100
        '
        Me.num088MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num088MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num088MSR010C100.Location = New System.Drawing.Point(700, 282)
        Me.num088MSR010C100.Maximum = "9999999999"
        Me.num088MSR010C100.Minimum = "-9999999999"
        Me.num088MSR010C100.Name = "num088MSR010C100"
        Me.num088MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num088MSR010C100.TabIndex = 88
        Me.num088MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num088MSR010C100.Visible = False
        '
        'msk087MSR010C100
        '
        Me.msk087MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk087MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk087MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk087MSR010C100.Location = New System.Drawing.Point(700, 282)
        Me.msk087MSR010C100.Mask = "9999999999"
        Me.msk087MSR010C100.Name = "msk087MSR010C100"
        Me.msk087MSR010C100.ResetOnSpace = False
        Me.msk087MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.msk087MSR010C100.TabIndex = 87
        Me.msk087MSR010C100.Visible = False
        '
        'txt086MSR010C100
        '
        Me.txt086MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt086MSR010C100.Location = New System.Drawing.Point(700, 282)
        Me.txt086MSR010C100.MaxLength = 200
        Me.txt086MSR010C100.Name = "txt086MSR010C100"
        Me.txt086MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt086MSR010C100.TabIndex = 86
        Me.txt086MSR010C100.Visible = False
        '
        'lbl085MSR010C100
        '
        Me.lbl085MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl085MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl085MSR010C100.Location = New System.Drawing.Point(673, 283)
        Me.lbl085MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl085MSR010C100.Name = "lbl085MSR010C100"
        Me.lbl085MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl085MSR010C100.TabIndex = 85
        Me.lbl085MSR010C100.Text = "前"
        Me.lbl085MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl085MSR010C100.Visible = False
        '
        'lbl084MSR010C100
        '
        Me.lbl084MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl084MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl084MSR010C100.Location = New System.Drawing.Point(636, 283)
        Me.lbl084MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl084MSR010C100.Name = "lbl084MSR010C100"
        Me.lbl084MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl084MSR010C100.TabIndex = 84
        Me.lbl084MSR010C100.Text = "NOT"
        Me.lbl084MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl084MSR010C100.Visible = False
        '
        'btn083MSR010C100
        '
        Me.btn083MSR010C100.Location = New System.Drawing.Point(471, 281)
        Me.btn083MSR010C100.Name = "btn083MSR010C100"
        Me.btn083MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn083MSR010C100.TabIndex = 83
        Me.btn083MSR010C100.TabStop = False
        Me.btn083MSR010C100.Text = "職員"
        Me.btn083MSR010C100.UseVisualStyleBackColor = True
        Me.btn083MSR010C100.Visible = False
        '
        'chk082MSR010C100
        '
        Me.chk082MSR010C100.LinkControls = New String() {"txt086MSR010C100", "msk087MSR010C100", "num088MSR010C100", "cmb089MSR010C100", "dte091MSR010C100", "btn083MSR010C100"}
        Me.chk082MSR010C100.Location = New System.Drawing.Point(454, 284)
        Me.chk082MSR010C100.Name = "chk082MSR010C100"
        Me.chk082MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk082MSR010C100.TabIndex = 82
        Me.chk082MSR010C100.Tag = "　"
        Me.chk082MSR010C100.UseVisualStyleBackColor = True
        Me.chk082MSR010C100.Visible = False
        '
        'dte101MSR010C100
        '
        Me.dte101MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte101MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte101MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte101MSR010C100.Location = New System.Drawing.Point(700, 315)
        Me.dte101MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte101MSR010C100.Name = "dte101MSR010C100"
        Me.dte101MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte101MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte101MSR010C100.TabIndex = 101
        Me.dte101MSR010C100.ToDateLinkControl = ""
        Me.dte101MSR010C100.Visible = False
        '
        'lbl100MSR010C100
        '
        Me.lbl100MSR010C100.AutoEllipsis = True
        Me.lbl100MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl100MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl100MSR010C100.Location = New System.Drawing.Point(850, 315)
        Me.lbl100MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl100MSR010C100.Name = "lbl100MSR010C100"
        Me.lbl100MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl100MSR010C100.TabIndex = 100
        Me.lbl100MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl100MSR010C100.Visible = False
        '
        'cmb099MSR010C100
        '
        Me.cmb099MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb099MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb099MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb099MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb099MSR010C100.DropDownWidth = 177
        Me.cmb099MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb099MSR010C100.FormattingEnabled = True
        Me.cmb099MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb099MSR010C100.LinkControl = "lbl100MSR010C100"
        Me.cmb099MSR010C100.Location = New System.Drawing.Point(700, 315)
        Me.cmb099MSR010C100.MaxLength = 8
        Me.cmb099MSR010C100.Name = "cmb099MSR010C100"
        Me.cmb099MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb099MSR010C100.TabIndex = 99
        Me.cmb099MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb099MSR010C100.Visible = False
        '
        'num098MSR010C100
        '
        Me.num098MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num098MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num098MSR010C100.Location = New System.Drawing.Point(700, 315)
        Me.num098MSR010C100.Maximum = "9999999999"
        Me.num098MSR010C100.Minimum = "-9999999999"
        Me.num098MSR010C100.Name = "num098MSR010C100"
        Me.num098MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num098MSR010C100.TabIndex = 98
        Me.num098MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num098MSR010C100.Visible = False
        '
        'msk097MSR010C100
        '
        Me.msk097MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk097MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk097MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk097MSR010C100.Location = New System.Drawing.Point(700, 315)
        Me.msk097MSR010C100.Mask = "9999999999"
        Me.msk097MSR010C100.Name = "msk097MSR010C100"
        Me.msk097MSR010C100.ResetOnSpace = False
        Me.msk097MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.msk097MSR010C100.TabIndex = 97
        Me.msk097MSR010C100.Visible = False
        '
        'txt096MSR010C100
        '
        Me.txt096MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt096MSR010C100.Location = New System.Drawing.Point(700, 315)
        Me.txt096MSR010C100.MaxLength = 200
        Me.txt096MSR010C100.Name = "txt096MSR010C100"
        Me.txt096MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt096MSR010C100.TabIndex = 96
        Me.txt096MSR010C100.Visible = False
        '
        'lbl095MSR010C100
        '
        Me.lbl095MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl095MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl095MSR010C100.Location = New System.Drawing.Point(673, 316)
        Me.lbl095MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl095MSR010C100.Name = "lbl095MSR010C100"
        Me.lbl095MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl095MSR010C100.TabIndex = 95
        Me.lbl095MSR010C100.Text = "前"
        Me.lbl095MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl095MSR010C100.Visible = False
        '
        'lbl094MSR010C100
        '
        Me.lbl094MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl094MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl094MSR010C100.Location = New System.Drawing.Point(636, 316)
        Me.lbl094MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl094MSR010C100.Name = "lbl094MSR010C100"
        Me.lbl094MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl094MSR010C100.TabIndex = 94
        Me.lbl094MSR010C100.Text = "NOT"
        Me.lbl094MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl094MSR010C100.Visible = False
        '
        'btn093MSR010C100
        '
        Me.btn093MSR010C100.Location = New System.Drawing.Point(471, 314)
        Me.btn093MSR010C100.Name = "btn093MSR010C100"
        Me.btn093MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn093MSR010C100.TabIndex = 93
        Me.btn093MSR010C100.TabStop = False
        Me.btn093MSR010C100.Text = "職員"
        Me.btn093MSR010C100.UseVisualStyleBackColor = True
        Me.btn093MSR010C100.Visible = False
        '
        'chk092MSR010C100
        '
        Me.chk092MSR010C100.LinkControls = New String() {"txt096MSR010C100", "msk097MSR010C100", "num098MSR010C100", "cmb099MSR010C100", "dte101MSR010C100", "btn093MSR010C100"}
        Me.chk092MSR010C100.Location = New System.Drawing.Point(454, 317)
        Me.chk092MSR010C100.Name = "chk092MSR010C100"
        Me.chk092MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk092MSR010C100.TabIndex = 92
        Me.chk092MSR010C100.Tag = "　"
        Me.chk092MSR010C100.UseVisualStyleBackColor = True
        Me.chk092MSR010C100.Visible = False
        '
        'dte111MSR010C100
        '
        Me.dte111MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte111MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte111MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte111MSR010C100.Location = New System.Drawing.Point(700, 348)
        Me.dte111MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte111MSR010C100.Name = "dte111MSR010C100"
        Me.dte111MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte111MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte111MSR010C100.TabIndex = 111
        Me.dte111MSR010C100.ToDateLinkControl = ""
        Me.dte111MSR010C100.Visible = False
        '
        'lbl110MSR010C100
        '
        Me.lbl110MSR010C100.AutoEllipsis = True
        Me.lbl110MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl110MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl110MSR010C100.Location = New System.Drawing.Point(850, 348)
        Me.lbl110MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl110MSR010C100.Name = "lbl110MSR010C100"
        Me.lbl110MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl110MSR010C100.TabIndex = 110
        Me.lbl110MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl110MSR010C100.Visible = False
        '
        'cmb109MSR010C100
        '
        Me.cmb109MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb109MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb109MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb109MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb109MSR010C100.DropDownWidth = 177
        Me.cmb109MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb109MSR010C100.FormattingEnabled = True
        Me.cmb109MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb109MSR010C100.LinkControl = "lbl110MSR010C100"
        Me.cmb109MSR010C100.Location = New System.Drawing.Point(700, 348)
        Me.cmb109MSR010C100.MaxLength = 8
        Me.cmb109MSR010C100.Name = "cmb109MSR010C100"
        Me.cmb109MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb109MSR010C100.TabIndex = 109
        Me.cmb109MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb109MSR010C100.Visible = False
        '
        'num108MSR010C100
        '
        Me.num108MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num108MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num108MSR010C100.Location = New System.Drawing.Point(700, 348)
        Me.num108MSR010C100.Maximum = "9999999999"
        Me.num108MSR010C100.Minimum = "-9999999999"
        Me.num108MSR010C100.Name = "num108MSR010C100"
        Me.num108MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num108MSR010C100.TabIndex = 108
        Me.num108MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num108MSR010C100.Visible = False
        '
        'msk107MSR010C100
        '
        Me.msk107MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk107MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk107MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk107MSR010C100.Location = New System.Drawing.Point(700, 348)
        Me.msk107MSR010C100.Mask = "9999999999"
        Me.msk107MSR010C100.Name = "msk107MSR010C100"
        Me.msk107MSR010C100.ResetOnSpace = False
        Me.msk107MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.msk107MSR010C100.TabIndex = 107
        Me.msk107MSR010C100.Visible = False
        '
        'txt106MSR010C100
        '
        Me.txt106MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt106MSR010C100.Location = New System.Drawing.Point(700, 348)
        Me.txt106MSR010C100.MaxLength = 200
        Me.txt106MSR010C100.Name = "txt106MSR010C100"
        Me.txt106MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt106MSR010C100.TabIndex = 106
        Me.txt106MSR010C100.Visible = False
        '
        'lbl105MSR010C100
        '
        Me.lbl105MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl105MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl105MSR010C100.Location = New System.Drawing.Point(673, 349)
        Me.lbl105MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl105MSR010C100.Name = "lbl105MSR010C100"
        Me.lbl105MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl105MSR010C100.TabIndex = 105
        Me.lbl105MSR010C100.Text = "前"
        Me.lbl105MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl105MSR010C100.Visible = False
        '
        'lbl104MSR010C100
        '
        Me.lbl104MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl104MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl104MSR010C100.Location = New System.Drawing.Point(636, 349)
        Me.lbl104MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl104MSR010C100.Name = "lbl104MSR010C100"
        Me.lbl104MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl104MSR010C100.TabIndex = 104
        Me.lbl104MSR010C100.Text = "NOT"
        Me.lbl104MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl104MSR010C100.Visible = False
        '
        'btn103MSR010C100
        '
        Me.btn103MSR010C100.Location = New System.Drawing.Point(471, 347)
        Me.btn103MSR010C100.Name = "btn103MSR010C100"
        Me.btn103MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn103MSR010C100.TabIndex = 103
        Me.btn103MSR010C100.TabStop = False
        Me.btn103MSR010C100.Text = "職員"
        Me.btn103MSR010C100.UseVisualStyleBackColor = True
        Me.btn103MSR010C100.Visible = False
        '
        'chk102MSR010C100
        '
        Me.chk102MSR010C100.LinkControls = New String() {"txt106MSR010C100", "msk107MSR010C100", "num108MSR010C100", "cmb109MSR010C100", "dte111MSR010C100", "btn103MSR010C100"}
        Me.chk102MSR010C100.Location = New System.Drawing.Point(454, 350)
        Me.chk102MSR010C100.Name = "chk102MSR010C100"
        Me.chk102MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk102MSR010C100.TabIndex = 102
        Me.chk102MSR010C100.Tag = "　"
        Me.chk102MSR010C100.UseVisualStyleBackColor = True
        Me.chk102MSR010C100.Visible = False
        '
        'dte121MSR010C100
        '
        Me.dte121MSR010C100.DateValue = New Date(CType(0, Long))
        Me.dte121MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte121MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte121MSR010C100.Location = New System.Drawing.Point(700, 381)
        Me.dte121MSR010C100.Margin = New System.Windows.Forms.Padding(0)
        Me.dte121MSR010C100.Name = "dte121MSR010C100"
        Me.dte121MSR010C100.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte121MSR010C100.Size = New System.Drawing.Size(111, 24)
        Me.dte121MSR010C100.TabIndex = 121
        Me.dte121MSR010C100.ToDateLinkControl = ""
        Me.dte121MSR010C100.Visible = False
        '
        'lbl120MSR010C100
        '
        Me.lbl120MSR010C100.AutoEllipsis = True
        Me.lbl120MSR010C100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl120MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl120MSR010C100.Location = New System.Drawing.Point(850, 381)
        Me.lbl120MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl120MSR010C100.Name = "lbl120MSR010C100"
        Me.lbl120MSR010C100.Size = New System.Drawing.Size(275, 23)
        Me.lbl120MSR010C100.TabIndex = 120
        Me.lbl120MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl120MSR010C100.Visible = False
        '
        'cmb119MSR010C100
        '
        Me.cmb119MSR010C100.ColWidths = New String() {"2", "16"}
        Me.cmb119MSR010C100.DisplayMember = "MED_COST_CD"
        Me.cmb119MSR010C100.DisplayMemberEx = "MED_COST_NM"
        Me.cmb119MSR010C100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb119MSR010C100.DropDownWidth = 177
        Me.cmb119MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb119MSR010C100.FormattingEnabled = True
        Me.cmb119MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb119MSR010C100.LinkControl = "lbl120MSR010C100"
        Me.cmb119MSR010C100.Location = New System.Drawing.Point(700, 381)
        Me.cmb119MSR010C100.MaxLength = 8
        Me.cmb119MSR010C100.Name = "cmb119MSR010C100"
        Me.cmb119MSR010C100.Size = New System.Drawing.Size(150, 23)
        Me.cmb119MSR010C100.TabIndex = 119
        Me.cmb119MSR010C100.ValueMember = "MED_COST_CD"
        Me.cmb119MSR010C100.Visible = False
        '
        'num118MSR010C100
        '
        Me.num118MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num118MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num118MSR010C100.Location = New System.Drawing.Point(700, 381)
        Me.num118MSR010C100.Maximum = "9999999999"
        Me.num118MSR010C100.Minimum = "-9999999999"
        Me.num118MSR010C100.Name = "num118MSR010C100"
        Me.num118MSR010C100.Size = New System.Drawing.Size(200, 22)
        Me.num118MSR010C100.TabIndex = 118
        Me.num118MSR010C100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num118MSR010C100.Visible = False
        '
        'msk117MSR010C100
        '
        Me.msk117MSR010C100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk117MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk117MSR010C100.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk117MSR010C100.Location = New System.Drawing.Point(700, 381)
        Me.msk117MSR010C100.Mask = "9999999999"
        Me.msk117MSR010C100.Name = "msk117MSR010C100"
        Me.msk117MSR010C100.ResetOnSpace = False
        Me.msk117MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.msk117MSR010C100.TabIndex = 117
        Me.msk117MSR010C100.Visible = False
        '
        'txt116MSR010C100
        '
        Me.txt116MSR010C100.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt116MSR010C100.Location = New System.Drawing.Point(700, 381)
        Me.txt116MSR010C100.MaxLength = 200
        Me.txt116MSR010C100.Name = "txt116MSR010C100"
        Me.txt116MSR010C100.Size = New System.Drawing.Size(425, 22)
        Me.txt116MSR010C100.TabIndex = 116
        Me.txt116MSR010C100.Visible = False
        '
        'lbl115MSR010C100
        '
        Me.lbl115MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl115MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl115MSR010C100.Location = New System.Drawing.Point(673, 382)
        Me.lbl115MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl115MSR010C100.Name = "lbl115MSR010C100"
        Me.lbl115MSR010C100.Size = New System.Drawing.Size(25, 20)
        Me.lbl115MSR010C100.TabIndex = 115
        Me.lbl115MSR010C100.Text = "前"
        Me.lbl115MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl115MSR010C100.Visible = False
        '
        'lbl114MSR010C100
        '
        Me.lbl114MSR010C100.BackColor = System.Drawing.SystemColors.Control
        Me.lbl114MSR010C100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl114MSR010C100.Location = New System.Drawing.Point(636, 382)
        Me.lbl114MSR010C100.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl114MSR010C100.Name = "lbl114MSR010C100"
        Me.lbl114MSR010C100.Size = New System.Drawing.Size(35, 20)
        Me.lbl114MSR010C100.TabIndex = 114
        Me.lbl114MSR010C100.Text = "NOT"
        Me.lbl114MSR010C100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl114MSR010C100.Visible = False
        '
        'btn113MSR010C100
        '
        Me.btn113MSR010C100.Location = New System.Drawing.Point(471, 380)
        Me.btn113MSR010C100.Name = "btn113MSR010C100"
        Me.btn113MSR010C100.Size = New System.Drawing.Size(95, 23)
        Me.btn113MSR010C100.TabIndex = 113
        Me.btn113MSR010C100.TabStop = False
        Me.btn113MSR010C100.Text = "職員"
        Me.btn113MSR010C100.UseVisualStyleBackColor = True
        Me.btn113MSR010C100.Visible = False
        '
        'chk112MSR010C100
        '
        Me.chk112MSR010C100.LinkControls = New String() {"txt116MSR010C100", "msk117MSR010C100", "num118MSR010C100", "cmb119MSR010C100", "dte121MSR010C100", "btn113MSR010C100"}
        Me.chk112MSR010C100.Location = New System.Drawing.Point(454, 383)
        Me.chk112MSR010C100.Name = "chk112MSR010C100"
        Me.chk112MSR010C100.Size = New System.Drawing.Size(180, 19)
        Me.chk112MSR010C100.TabIndex = 112
        Me.chk112MSR010C100.Tag = "　"
        Me.chk112MSR010C100.UseVisualStyleBackColor = True
        Me.chk112MSR010C100.Visible = False
        '
        'MSR010C100
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.Controls.Add(Me.dte121MSR010C100)
        Me.Controls.Add(Me.lbl120MSR010C100)
        Me.Controls.Add(Me.cmb119MSR010C100)
        Me.Controls.Add(Me.num118MSR010C100)
        Me.Controls.Add(Me.msk117MSR010C100)
        Me.Controls.Add(Me.txt116MSR010C100)
        Me.Controls.Add(Me.lbl115MSR010C100)
        Me.Controls.Add(Me.lbl114MSR010C100)
        Me.Controls.Add(Me.btn113MSR010C100)
        Me.Controls.Add(Me.dte111MSR010C100)
        Me.Controls.Add(Me.lbl110MSR010C100)
        Me.Controls.Add(Me.cmb109MSR010C100)
        Me.Controls.Add(Me.num108MSR010C100)
        Me.Controls.Add(Me.msk107MSR010C100)
        Me.Controls.Add(Me.txt106MSR010C100)
        Me.Controls.Add(Me.lbl105MSR010C100)
        Me.Controls.Add(Me.lbl104MSR010C100)
        Me.Controls.Add(Me.btn103MSR010C100)
        Me.Controls.Add(Me.dte101MSR010C100)
        Me.Controls.Add(Me.lbl100MSR010C100)
        Me.Controls.Add(Me.cmb099MSR010C100)
        Me.Controls.Add(Me.num098MSR010C100)
        Me.Controls.Add(Me.msk097MSR010C100)
        Me.Controls.Add(Me.txt096MSR010C100)
        Me.Controls.Add(Me.lbl095MSR010C100)
        Me.Controls.Add(Me.lbl094MSR010C100)
        Me.Controls.Add(Me.btn093MSR010C100)
        Me.Controls.Add(Me.dte091MSR010C100)
        Me.Controls.Add(Me.lbl090MSR010C100)
        Me.Controls.Add(Me.cmb089MSR010C100)
        Me.Controls.Add(Me.num088MSR010C100)
        Me.Controls.Add(Me.msk087MSR010C100)
        Me.Controls.Add(Me.txt086MSR010C100)
        Me.Controls.Add(Me.lbl085MSR010C100)
        Me.Controls.Add(Me.lbl084MSR010C100)
        Me.Controls.Add(Me.btn083MSR010C100)
        Me.Controls.Add(Me.dte081MSR010C100)
        Me.Controls.Add(Me.lbl080MSR010C100)
        Me.Controls.Add(Me.cmb079MSR010C100)
        Me.Controls.Add(Me.num078MSR010C100)
        Me.Controls.Add(Me.msk077MSR010C100)
        Me.Controls.Add(Me.txt076MSR010C100)
        Me.Controls.Add(Me.lbl075MSR010C100)
        Me.Controls.Add(Me.lbl074MSR010C100)
        Me.Controls.Add(Me.btn073MSR010C100)
        Me.Controls.Add(Me.dte071MSR010C100)
        Me.Controls.Add(Me.lbl070MSR010C100)
        Me.Controls.Add(Me.cmb069MSR010C100)
        Me.Controls.Add(Me.num068MSR010C100)
        Me.Controls.Add(Me.msk067MSR010C100)
        Me.Controls.Add(Me.txt066MSR010C100)
        Me.Controls.Add(Me.lbl065MSR010C100)
        Me.Controls.Add(Me.lbl064MSR010C100)
        Me.Controls.Add(Me.btn063MSR010C100)
        Me.Controls.Add(Me.dte061MSR010C100)
        Me.Controls.Add(Me.lbl060MSR010C100)
        Me.Controls.Add(Me.cmb059MSR010C100)
        Me.Controls.Add(Me.num058MSR010C100)
        Me.Controls.Add(Me.msk057MSR010C100)
        Me.Controls.Add(Me.txt056MSR010C100)
        Me.Controls.Add(Me.lbl055MSR010C100)
        Me.Controls.Add(Me.lbl054MSR010C100)
        Me.Controls.Add(Me.btn053MSR010C100)
        Me.Controls.Add(Me.dte051MSR010C100)
        Me.Controls.Add(Me.lbl050MSR010C100)
        Me.Controls.Add(Me.cmb049MSR010C100)
        Me.Controls.Add(Me.num048MSR010C100)
        Me.Controls.Add(Me.msk047MSR010C100)
        Me.Controls.Add(Me.txt046MSR010C100)
        Me.Controls.Add(Me.lbl045MSR010C100)
        Me.Controls.Add(Me.lbl044MSR010C100)
        Me.Controls.Add(Me.btn043MSR010C100)
        Me.Controls.Add(Me.dte041MSR010C100)
        Me.Controls.Add(Me.lbl040MSR010C100)
        Me.Controls.Add(Me.cmb039MSR010C100)
        Me.Controls.Add(Me.num038MSR010C100)
        Me.Controls.Add(Me.msk037MSR010C100)
        Me.Controls.Add(Me.txt036MSR010C100)
        Me.Controls.Add(Me.lbl035MSR010C100)
        Me.Controls.Add(Me.lbl034MSR010C100)
        Me.Controls.Add(Me.btn033MSR010C100)
        Me.Controls.Add(Me.dte031MSR010C100)
        Me.Controls.Add(Me.lbl030MSR010C100)
        Me.Controls.Add(Me.cmb029MSR010C100)
        Me.Controls.Add(Me.num028MSR010C100)
        Me.Controls.Add(Me.msk027MSR010C100)
        Me.Controls.Add(Me.txt026MSR010C100)
        Me.Controls.Add(Me.lbl025MSR010C100)
        Me.Controls.Add(Me.lbl024MSR010C100)
        Me.Controls.Add(Me.btn023MSR010C100)
        Me.Controls.Add(Me.dte021MSR010C100)
        Me.Controls.Add(Me.lbl020MSR010C100)
        Me.Controls.Add(Me.cmb019MSR010C100)
        Me.Controls.Add(Me.num018MSR010C100)
        Me.Controls.Add(Me.msk017MSR010C100)
        Me.Controls.Add(Me.txt016MSR010C100)
        Me.Controls.Add(Me.lbl015MSR010C100)
        Me.Controls.Add(Me.lbl014MSR010C100)
        Me.Controls.Add(Me.btn013MSR010C100)
        Me.Controls.Add(Me.dte011MSR010C100)
        Me.Controls.Add(Me.lbl010MSR010C100)
        Me.Controls.Add(Me.cmb009MSR010C100)
        Me.Controls.Add(Me.num008MSR010C100)
        Me.Controls.Add(Me.msk007MSR010C100)
        Me.Controls.Add(Me.txt006MSR010C100)
        Me.Controls.Add(Me.lbl005MSR010C100)
        Me.Controls.Add(Me.lbl004MSR010C100)
        Me.Controls.Add(Me.btn003MSR010C100)
        Me.Controls.Add(Me.lst001MSR010C100)
        Me.Controls.Add(Me.chk112MSR010C100)
        Me.Controls.Add(Me.chk102MSR010C100)
        Me.Controls.Add(Me.chk092MSR010C100)
        Me.Controls.Add(Me.chk082MSR010C100)
        Me.Controls.Add(Me.chk072MSR010C100)
        Me.Controls.Add(Me.chk062MSR010C100)
        Me.Controls.Add(Me.chk052MSR010C100)
        Me.Controls.Add(Me.chk042MSR010C100)
        Me.Controls.Add(Me.chk032MSR010C100)
        Me.Controls.Add(Me.chk022MSR010C100)
        Me.Controls.Add(Me.chk012MSR010C100)
        Me.Controls.Add(Me.chk002MSR010C100)
        Me.ctlText = "独自"
        Me.Name = "MSR010C100"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
