Partial Class MELTANIA010F010
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows Form デザイナーで必要です。
    'Windows Form デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MELTANIA010F010))
        Me.btn005MELTANIA010F010 = New System.Windows.Forms.Button()
        Me.btn004MELTANIA010F010 = New System.Windows.Forms.Button()
        Me.num110MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num105MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num100MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num095MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num090MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num085MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num080MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num075MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num070MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num065MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num060MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num055MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num050MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num045MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num040MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num035MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num030MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num025MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num020MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.num015MELTANIA010F010 = New System.Windows.Forms.NumericUpDown()
        Me.msk113MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk108MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk103MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk098MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk093MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk088MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk083MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk078MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk073MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk068MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk111MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk106MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk101MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk096MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk091MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk086MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk081MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk076MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk071MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk066MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.chk109MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk104MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk099MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk089MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk094MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk084MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk079MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk069MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk074MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk064MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.lbl112MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl107MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl102MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl097MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl092MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl087MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl082MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl077MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl072MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl067MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.txt007MELTANIA010F010 = New System.Windows.Forms.TextBox()
        Me.lbl006MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl013MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.msk063MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk058MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk053MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk048MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk043MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk038MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk033MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk028MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk023MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk018MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk061MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk056MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk051MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk046MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk041MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk036MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk031MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk026MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk021MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.msk016MELTANIA010F010 = New System.Windows.Forms.MaskedTextBox()
        Me.chk059MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk054MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk049MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk039MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk044MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk034MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk029MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk019MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk024MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.chk014MELTANIA010F010 = New System.Windows.Forms.CheckBox()
        Me.txt009MELTANIA010F010 = New System.Windows.Forms.TextBox()
        Me.lbl008MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl012MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl011MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.btn010MELTANIA010F010 = New System.Windows.Forms.Button()
        Me.lbl062MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl057MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl052MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl047MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl042MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl037MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl032MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl027MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl022MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.lbl017MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.pnl001MELTANIA010F010 = New System.Windows.Forms.Panel()
        Me.lbl002MELTANIA010F010 = New System.Windows.Forms.Label()
        Me.pct003MELTANIA010F010 = New System.Windows.Forms.PictureBox()
        CType(Me.num110MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num105MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num100MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num095MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num090MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num085MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num080MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num075MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num070MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num065MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num060MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num055MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num050MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num045MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num040MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num035MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num030MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num025MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num020MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num015MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl001MELTANIA010F010.SuspendLayout()
        CType(Me.pct003MELTANIA010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005MELTANIA010F010
        '
        Me.btn005MELTANIA010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn005MELTANIA010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005MELTANIA010F010.CausesValidation = False
        Me.btn005MELTANIA010F010.Location = New System.Drawing.Point(447, 7)
        Me.btn005MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn005MELTANIA010F010.Name = "btn005MELTANIA010F010"
        Me.btn005MELTANIA010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn005MELTANIA010F010.TabIndex = 0
        Me.btn005MELTANIA010F010.TabStop = False
        Me.btn005MELTANIA010F010.Text = "終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn005MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'btn004MELTANIA010F010
        '
        Me.btn004MELTANIA010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn004MELTANIA010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004MELTANIA010F010.Location = New System.Drawing.Point(356, 7)
        Me.btn004MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn004MELTANIA010F010.Name = "btn004MELTANIA010F010"
        Me.btn004MELTANIA010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn004MELTANIA010F010.TabIndex = 0
        Me.btn004MELTANIA010F010.TabStop = False
        Me.btn004MELTANIA010F010.Text = "作成" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn004MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'num110MELTANIA010F010
        '
        Me.num110MELTANIA010F010.Enabled = False
        Me.num110MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num110MELTANIA010F010.Location = New System.Drawing.Point(170, 637)
        Me.num110MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num110MELTANIA010F010.Name = "num110MELTANIA010F010"
        Me.num110MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num110MELTANIA010F010.TabIndex = 80
        Me.num110MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num105MELTANIA010F010
        '
        Me.num105MELTANIA010F010.Enabled = False
        Me.num105MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num105MELTANIA010F010.Location = New System.Drawing.Point(170, 611)
        Me.num105MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num105MELTANIA010F010.Name = "num105MELTANIA010F010"
        Me.num105MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num105MELTANIA010F010.TabIndex = 76
        Me.num105MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num100MELTANIA010F010
        '
        Me.num100MELTANIA010F010.Enabled = False
        Me.num100MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num100MELTANIA010F010.Location = New System.Drawing.Point(170, 585)
        Me.num100MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num100MELTANIA010F010.Name = "num100MELTANIA010F010"
        Me.num100MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num100MELTANIA010F010.TabIndex = 72
        Me.num100MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num095MELTANIA010F010
        '
        Me.num095MELTANIA010F010.Enabled = False
        Me.num095MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num095MELTANIA010F010.Location = New System.Drawing.Point(170, 559)
        Me.num095MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num095MELTANIA010F010.Name = "num095MELTANIA010F010"
        Me.num095MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num095MELTANIA010F010.TabIndex = 68
        Me.num095MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num090MELTANIA010F010
        '
        Me.num090MELTANIA010F010.Enabled = False
        Me.num090MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num090MELTANIA010F010.Location = New System.Drawing.Point(170, 533)
        Me.num090MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num090MELTANIA010F010.Name = "num090MELTANIA010F010"
        Me.num090MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num090MELTANIA010F010.TabIndex = 64
        Me.num090MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num085MELTANIA010F010
        '
        Me.num085MELTANIA010F010.Enabled = False
        Me.num085MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num085MELTANIA010F010.Location = New System.Drawing.Point(170, 507)
        Me.num085MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num085MELTANIA010F010.Name = "num085MELTANIA010F010"
        Me.num085MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num085MELTANIA010F010.TabIndex = 60
        Me.num085MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num080MELTANIA010F010
        '
        Me.num080MELTANIA010F010.Enabled = False
        Me.num080MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num080MELTANIA010F010.Location = New System.Drawing.Point(170, 481)
        Me.num080MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num080MELTANIA010F010.Name = "num080MELTANIA010F010"
        Me.num080MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num080MELTANIA010F010.TabIndex = 56
        Me.num080MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num075MELTANIA010F010
        '
        Me.num075MELTANIA010F010.Enabled = False
        Me.num075MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num075MELTANIA010F010.Location = New System.Drawing.Point(170, 455)
        Me.num075MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num075MELTANIA010F010.Name = "num075MELTANIA010F010"
        Me.num075MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num075MELTANIA010F010.TabIndex = 52
        Me.num075MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num070MELTANIA010F010
        '
        Me.num070MELTANIA010F010.Enabled = False
        Me.num070MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num070MELTANIA010F010.Location = New System.Drawing.Point(170, 429)
        Me.num070MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num070MELTANIA010F010.Name = "num070MELTANIA010F010"
        Me.num070MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num070MELTANIA010F010.TabIndex = 48
        Me.num070MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num065MELTANIA010F010
        '
        Me.num065MELTANIA010F010.Enabled = False
        Me.num065MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num065MELTANIA010F010.Location = New System.Drawing.Point(170, 403)
        Me.num065MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num065MELTANIA010F010.Name = "num065MELTANIA010F010"
        Me.num065MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num065MELTANIA010F010.TabIndex = 44
        Me.num065MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num060MELTANIA010F010
        '
        Me.num060MELTANIA010F010.Enabled = False
        Me.num060MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num060MELTANIA010F010.Location = New System.Drawing.Point(170, 377)
        Me.num060MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num060MELTANIA010F010.Name = "num060MELTANIA010F010"
        Me.num060MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num060MELTANIA010F010.TabIndex = 40
        Me.num060MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num055MELTANIA010F010
        '
        Me.num055MELTANIA010F010.Enabled = False
        Me.num055MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num055MELTANIA010F010.Location = New System.Drawing.Point(170, 351)
        Me.num055MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num055MELTANIA010F010.Name = "num055MELTANIA010F010"
        Me.num055MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num055MELTANIA010F010.TabIndex = 36
        Me.num055MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num050MELTANIA010F010
        '
        Me.num050MELTANIA010F010.Enabled = False
        Me.num050MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num050MELTANIA010F010.Location = New System.Drawing.Point(170, 325)
        Me.num050MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num050MELTANIA010F010.Name = "num050MELTANIA010F010"
        Me.num050MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num050MELTANIA010F010.TabIndex = 32
        Me.num050MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num045MELTANIA010F010
        '
        Me.num045MELTANIA010F010.Enabled = False
        Me.num045MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num045MELTANIA010F010.Location = New System.Drawing.Point(170, 299)
        Me.num045MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num045MELTANIA010F010.Name = "num045MELTANIA010F010"
        Me.num045MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num045MELTANIA010F010.TabIndex = 28
        Me.num045MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num040MELTANIA010F010
        '
        Me.num040MELTANIA010F010.Enabled = False
        Me.num040MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num040MELTANIA010F010.Location = New System.Drawing.Point(170, 273)
        Me.num040MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num040MELTANIA010F010.Name = "num040MELTANIA010F010"
        Me.num040MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num040MELTANIA010F010.TabIndex = 24
        Me.num040MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num035MELTANIA010F010
        '
        Me.num035MELTANIA010F010.Enabled = False
        Me.num035MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num035MELTANIA010F010.Location = New System.Drawing.Point(170, 247)
        Me.num035MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num035MELTANIA010F010.Name = "num035MELTANIA010F010"
        Me.num035MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num035MELTANIA010F010.TabIndex = 20
        Me.num035MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num030MELTANIA010F010
        '
        Me.num030MELTANIA010F010.Enabled = False
        Me.num030MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num030MELTANIA010F010.Location = New System.Drawing.Point(170, 221)
        Me.num030MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num030MELTANIA010F010.Name = "num030MELTANIA010F010"
        Me.num030MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num030MELTANIA010F010.TabIndex = 16
        Me.num030MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num025MELTANIA010F010
        '
        Me.num025MELTANIA010F010.Enabled = False
        Me.num025MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num025MELTANIA010F010.Location = New System.Drawing.Point(170, 195)
        Me.num025MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num025MELTANIA010F010.Name = "num025MELTANIA010F010"
        Me.num025MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num025MELTANIA010F010.TabIndex = 12
        Me.num025MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num020MELTANIA010F010
        '
        Me.num020MELTANIA010F010.Enabled = False
        Me.num020MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num020MELTANIA010F010.Location = New System.Drawing.Point(170, 169)
        Me.num020MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num020MELTANIA010F010.Name = "num020MELTANIA010F010"
        Me.num020MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num020MELTANIA010F010.TabIndex = 8
        Me.num020MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num015MELTANIA010F010
        '
        Me.num015MELTANIA010F010.Enabled = False
        Me.num015MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num015MELTANIA010F010.Location = New System.Drawing.Point(170, 143)
        Me.num015MELTANIA010F010.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.num015MELTANIA010F010.Name = "num015MELTANIA010F010"
        Me.num015MELTANIA010F010.Size = New System.Drawing.Size(41, 22)
        Me.num015MELTANIA010F010.TabIndex = 4
        Me.num015MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk113MELTANIA010F010
        '
        Me.msk113MELTANIA010F010.Enabled = False
        Me.msk113MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk113MELTANIA010F010.Location = New System.Drawing.Point(327, 637)
        Me.msk113MELTANIA010F010.Mask = "9999/99/99"
        Me.msk113MELTANIA010F010.Name = "msk113MELTANIA010F010"
        Me.msk113MELTANIA010F010.ResetOnSpace = False
        Me.msk113MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk113MELTANIA010F010.TabIndex = 82
        Me.msk113MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk108MELTANIA010F010
        '
        Me.msk108MELTANIA010F010.Enabled = False
        Me.msk108MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk108MELTANIA010F010.Location = New System.Drawing.Point(327, 611)
        Me.msk108MELTANIA010F010.Mask = "9999/99/99"
        Me.msk108MELTANIA010F010.Name = "msk108MELTANIA010F010"
        Me.msk108MELTANIA010F010.ResetOnSpace = False
        Me.msk108MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk108MELTANIA010F010.TabIndex = 78
        Me.msk108MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk103MELTANIA010F010
        '
        Me.msk103MELTANIA010F010.Enabled = False
        Me.msk103MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk103MELTANIA010F010.Location = New System.Drawing.Point(327, 585)
        Me.msk103MELTANIA010F010.Mask = "9999/99/99"
        Me.msk103MELTANIA010F010.Name = "msk103MELTANIA010F010"
        Me.msk103MELTANIA010F010.ResetOnSpace = False
        Me.msk103MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk103MELTANIA010F010.TabIndex = 74
        Me.msk103MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk098MELTANIA010F010
        '
        Me.msk098MELTANIA010F010.Enabled = False
        Me.msk098MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk098MELTANIA010F010.Location = New System.Drawing.Point(327, 559)
        Me.msk098MELTANIA010F010.Mask = "9999/99/99"
        Me.msk098MELTANIA010F010.Name = "msk098MELTANIA010F010"
        Me.msk098MELTANIA010F010.ResetOnSpace = False
        Me.msk098MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk098MELTANIA010F010.TabIndex = 70
        Me.msk098MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk093MELTANIA010F010
        '
        Me.msk093MELTANIA010F010.Enabled = False
        Me.msk093MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk093MELTANIA010F010.Location = New System.Drawing.Point(327, 533)
        Me.msk093MELTANIA010F010.Mask = "9999/99/99"
        Me.msk093MELTANIA010F010.Name = "msk093MELTANIA010F010"
        Me.msk093MELTANIA010F010.ResetOnSpace = False
        Me.msk093MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk093MELTANIA010F010.TabIndex = 66
        Me.msk093MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk088MELTANIA010F010
        '
        Me.msk088MELTANIA010F010.Enabled = False
        Me.msk088MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk088MELTANIA010F010.Location = New System.Drawing.Point(327, 507)
        Me.msk088MELTANIA010F010.Mask = "9999/99/99"
        Me.msk088MELTANIA010F010.Name = "msk088MELTANIA010F010"
        Me.msk088MELTANIA010F010.ResetOnSpace = False
        Me.msk088MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk088MELTANIA010F010.TabIndex = 62
        Me.msk088MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk083MELTANIA010F010
        '
        Me.msk083MELTANIA010F010.Enabled = False
        Me.msk083MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk083MELTANIA010F010.Location = New System.Drawing.Point(327, 481)
        Me.msk083MELTANIA010F010.Mask = "9999/99/99"
        Me.msk083MELTANIA010F010.Name = "msk083MELTANIA010F010"
        Me.msk083MELTANIA010F010.ResetOnSpace = False
        Me.msk083MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk083MELTANIA010F010.TabIndex = 58
        Me.msk083MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk078MELTANIA010F010
        '
        Me.msk078MELTANIA010F010.Enabled = False
        Me.msk078MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk078MELTANIA010F010.Location = New System.Drawing.Point(327, 455)
        Me.msk078MELTANIA010F010.Mask = "9999/99/99"
        Me.msk078MELTANIA010F010.Name = "msk078MELTANIA010F010"
        Me.msk078MELTANIA010F010.ResetOnSpace = False
        Me.msk078MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk078MELTANIA010F010.TabIndex = 54
        Me.msk078MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk073MELTANIA010F010
        '
        Me.msk073MELTANIA010F010.Enabled = False
        Me.msk073MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk073MELTANIA010F010.Location = New System.Drawing.Point(327, 429)
        Me.msk073MELTANIA010F010.Mask = "9999/99/99"
        Me.msk073MELTANIA010F010.Name = "msk073MELTANIA010F010"
        Me.msk073MELTANIA010F010.ResetOnSpace = False
        Me.msk073MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk073MELTANIA010F010.TabIndex = 50
        Me.msk073MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk068MELTANIA010F010
        '
        Me.msk068MELTANIA010F010.Enabled = False
        Me.msk068MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk068MELTANIA010F010.Location = New System.Drawing.Point(327, 403)
        Me.msk068MELTANIA010F010.Mask = "9999/99/99"
        Me.msk068MELTANIA010F010.Name = "msk068MELTANIA010F010"
        Me.msk068MELTANIA010F010.ResetOnSpace = False
        Me.msk068MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk068MELTANIA010F010.TabIndex = 46
        Me.msk068MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk111MELTANIA010F010
        '
        Me.msk111MELTANIA010F010.Enabled = False
        Me.msk111MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk111MELTANIA010F010.Location = New System.Drawing.Point(212, 637)
        Me.msk111MELTANIA010F010.Mask = "9999/99/99"
        Me.msk111MELTANIA010F010.Name = "msk111MELTANIA010F010"
        Me.msk111MELTANIA010F010.ResetOnSpace = False
        Me.msk111MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk111MELTANIA010F010.TabIndex = 81
        Me.msk111MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk106MELTANIA010F010
        '
        Me.msk106MELTANIA010F010.Enabled = False
        Me.msk106MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk106MELTANIA010F010.Location = New System.Drawing.Point(212, 611)
        Me.msk106MELTANIA010F010.Mask = "9999/99/99"
        Me.msk106MELTANIA010F010.Name = "msk106MELTANIA010F010"
        Me.msk106MELTANIA010F010.ResetOnSpace = False
        Me.msk106MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk106MELTANIA010F010.TabIndex = 77
        Me.msk106MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk101MELTANIA010F010
        '
        Me.msk101MELTANIA010F010.Enabled = False
        Me.msk101MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk101MELTANIA010F010.Location = New System.Drawing.Point(212, 585)
        Me.msk101MELTANIA010F010.Mask = "9999/99/99"
        Me.msk101MELTANIA010F010.Name = "msk101MELTANIA010F010"
        Me.msk101MELTANIA010F010.ResetOnSpace = False
        Me.msk101MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk101MELTANIA010F010.TabIndex = 73
        Me.msk101MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk096MELTANIA010F010
        '
        Me.msk096MELTANIA010F010.Enabled = False
        Me.msk096MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk096MELTANIA010F010.Location = New System.Drawing.Point(212, 559)
        Me.msk096MELTANIA010F010.Mask = "9999/99/99"
        Me.msk096MELTANIA010F010.Name = "msk096MELTANIA010F010"
        Me.msk096MELTANIA010F010.ResetOnSpace = False
        Me.msk096MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk096MELTANIA010F010.TabIndex = 69
        Me.msk096MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk091MELTANIA010F010
        '
        Me.msk091MELTANIA010F010.Enabled = False
        Me.msk091MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk091MELTANIA010F010.Location = New System.Drawing.Point(212, 533)
        Me.msk091MELTANIA010F010.Mask = "9999/99/99"
        Me.msk091MELTANIA010F010.Name = "msk091MELTANIA010F010"
        Me.msk091MELTANIA010F010.ResetOnSpace = False
        Me.msk091MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk091MELTANIA010F010.TabIndex = 65
        Me.msk091MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk086MELTANIA010F010
        '
        Me.msk086MELTANIA010F010.Enabled = False
        Me.msk086MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk086MELTANIA010F010.Location = New System.Drawing.Point(212, 507)
        Me.msk086MELTANIA010F010.Mask = "9999/99/99"
        Me.msk086MELTANIA010F010.Name = "msk086MELTANIA010F010"
        Me.msk086MELTANIA010F010.ResetOnSpace = False
        Me.msk086MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk086MELTANIA010F010.TabIndex = 61
        Me.msk086MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk081MELTANIA010F010
        '
        Me.msk081MELTANIA010F010.Enabled = False
        Me.msk081MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk081MELTANIA010F010.Location = New System.Drawing.Point(212, 481)
        Me.msk081MELTANIA010F010.Mask = "9999/99/99"
        Me.msk081MELTANIA010F010.Name = "msk081MELTANIA010F010"
        Me.msk081MELTANIA010F010.ResetOnSpace = False
        Me.msk081MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk081MELTANIA010F010.TabIndex = 57
        Me.msk081MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk076MELTANIA010F010
        '
        Me.msk076MELTANIA010F010.Enabled = False
        Me.msk076MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk076MELTANIA010F010.Location = New System.Drawing.Point(212, 455)
        Me.msk076MELTANIA010F010.Mask = "9999/99/99"
        Me.msk076MELTANIA010F010.Name = "msk076MELTANIA010F010"
        Me.msk076MELTANIA010F010.ResetOnSpace = False
        Me.msk076MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk076MELTANIA010F010.TabIndex = 53
        Me.msk076MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk071MELTANIA010F010
        '
        Me.msk071MELTANIA010F010.Enabled = False
        Me.msk071MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk071MELTANIA010F010.Location = New System.Drawing.Point(212, 429)
        Me.msk071MELTANIA010F010.Mask = "9999/99/99"
        Me.msk071MELTANIA010F010.Name = "msk071MELTANIA010F010"
        Me.msk071MELTANIA010F010.ResetOnSpace = False
        Me.msk071MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk071MELTANIA010F010.TabIndex = 49
        Me.msk071MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk066MELTANIA010F010
        '
        Me.msk066MELTANIA010F010.Enabled = False
        Me.msk066MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk066MELTANIA010F010.Location = New System.Drawing.Point(212, 403)
        Me.msk066MELTANIA010F010.Mask = "9999/99/99"
        Me.msk066MELTANIA010F010.Name = "msk066MELTANIA010F010"
        Me.msk066MELTANIA010F010.ResetOnSpace = False
        Me.msk066MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk066MELTANIA010F010.TabIndex = 45
        Me.msk066MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk109MELTANIA010F010
        '
        Me.chk109MELTANIA010F010.Enabled = False
        Me.chk109MELTANIA010F010.Location = New System.Drawing.Point(25, 638)
        Me.chk109MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk109MELTANIA010F010.Name = "chk109MELTANIA010F010"
        Me.chk109MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk109MELTANIA010F010.TabIndex = 79
        Me.chk109MELTANIA010F010.Tag = ""
        Me.chk109MELTANIA010F010.Text = "製品２０"
        Me.chk109MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk104MELTANIA010F010
        '
        Me.chk104MELTANIA010F010.Enabled = False
        Me.chk104MELTANIA010F010.Location = New System.Drawing.Point(25, 612)
        Me.chk104MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk104MELTANIA010F010.Name = "chk104MELTANIA010F010"
        Me.chk104MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk104MELTANIA010F010.TabIndex = 75
        Me.chk104MELTANIA010F010.Tag = ""
        Me.chk104MELTANIA010F010.Text = "製品１９"
        Me.chk104MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk099MELTANIA010F010
        '
        Me.chk099MELTANIA010F010.Enabled = False
        Me.chk099MELTANIA010F010.Location = New System.Drawing.Point(25, 586)
        Me.chk099MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk099MELTANIA010F010.Name = "chk099MELTANIA010F010"
        Me.chk099MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk099MELTANIA010F010.TabIndex = 71
        Me.chk099MELTANIA010F010.Tag = ""
        Me.chk099MELTANIA010F010.Text = "製品１８"
        Me.chk099MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk089MELTANIA010F010
        '
        Me.chk089MELTANIA010F010.Enabled = False
        Me.chk089MELTANIA010F010.Location = New System.Drawing.Point(25, 534)
        Me.chk089MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk089MELTANIA010F010.Name = "chk089MELTANIA010F010"
        Me.chk089MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk089MELTANIA010F010.TabIndex = 63
        Me.chk089MELTANIA010F010.Tag = ""
        Me.chk089MELTANIA010F010.Text = "製品１６"
        Me.chk089MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk094MELTANIA010F010
        '
        Me.chk094MELTANIA010F010.Enabled = False
        Me.chk094MELTANIA010F010.Location = New System.Drawing.Point(25, 560)
        Me.chk094MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk094MELTANIA010F010.Name = "chk094MELTANIA010F010"
        Me.chk094MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk094MELTANIA010F010.TabIndex = 67
        Me.chk094MELTANIA010F010.Tag = ""
        Me.chk094MELTANIA010F010.Text = "製品１７"
        Me.chk094MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk084MELTANIA010F010
        '
        Me.chk084MELTANIA010F010.Enabled = False
        Me.chk084MELTANIA010F010.Location = New System.Drawing.Point(25, 508)
        Me.chk084MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk084MELTANIA010F010.Name = "chk084MELTANIA010F010"
        Me.chk084MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk084MELTANIA010F010.TabIndex = 59
        Me.chk084MELTANIA010F010.Tag = ""
        Me.chk084MELTANIA010F010.Text = "製品１５"
        Me.chk084MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk079MELTANIA010F010
        '
        Me.chk079MELTANIA010F010.Enabled = False
        Me.chk079MELTANIA010F010.Location = New System.Drawing.Point(25, 482)
        Me.chk079MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk079MELTANIA010F010.Name = "chk079MELTANIA010F010"
        Me.chk079MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk079MELTANIA010F010.TabIndex = 55
        Me.chk079MELTANIA010F010.Tag = ""
        Me.chk079MELTANIA010F010.Text = "製品１４"
        Me.chk079MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk069MELTANIA010F010
        '
        Me.chk069MELTANIA010F010.Enabled = False
        Me.chk069MELTANIA010F010.Location = New System.Drawing.Point(25, 430)
        Me.chk069MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk069MELTANIA010F010.Name = "chk069MELTANIA010F010"
        Me.chk069MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk069MELTANIA010F010.TabIndex = 47
        Me.chk069MELTANIA010F010.Tag = ""
        Me.chk069MELTANIA010F010.Text = "製品１２"
        Me.chk069MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk074MELTANIA010F010
        '
        Me.chk074MELTANIA010F010.Enabled = False
        Me.chk074MELTANIA010F010.Location = New System.Drawing.Point(25, 456)
        Me.chk074MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk074MELTANIA010F010.Name = "chk074MELTANIA010F010"
        Me.chk074MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk074MELTANIA010F010.TabIndex = 51
        Me.chk074MELTANIA010F010.Tag = ""
        Me.chk074MELTANIA010F010.Text = "製品１３"
        Me.chk074MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk064MELTANIA010F010
        '
        Me.chk064MELTANIA010F010.Enabled = False
        Me.chk064MELTANIA010F010.Location = New System.Drawing.Point(25, 404)
        Me.chk064MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk064MELTANIA010F010.Name = "chk064MELTANIA010F010"
        Me.chk064MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk064MELTANIA010F010.TabIndex = 43
        Me.chk064MELTANIA010F010.Tag = ""
        Me.chk064MELTANIA010F010.Text = "製品１１"
        Me.chk064MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'lbl112MELTANIA010F010
        '
        Me.lbl112MELTANIA010F010.Location = New System.Drawing.Point(301, 640)
        Me.lbl112MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl112MELTANIA010F010.Name = "lbl112MELTANIA010F010"
        Me.lbl112MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl112MELTANIA010F010.TabIndex = 0
        Me.lbl112MELTANIA010F010.Text = "～"
        '
        'lbl107MELTANIA010F010
        '
        Me.lbl107MELTANIA010F010.Location = New System.Drawing.Point(301, 614)
        Me.lbl107MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl107MELTANIA010F010.Name = "lbl107MELTANIA010F010"
        Me.lbl107MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl107MELTANIA010F010.TabIndex = 0
        Me.lbl107MELTANIA010F010.Text = "～"
        '
        'lbl102MELTANIA010F010
        '
        Me.lbl102MELTANIA010F010.Location = New System.Drawing.Point(301, 588)
        Me.lbl102MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl102MELTANIA010F010.Name = "lbl102MELTANIA010F010"
        Me.lbl102MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl102MELTANIA010F010.TabIndex = 0
        Me.lbl102MELTANIA010F010.Text = "～"
        '
        'lbl097MELTANIA010F010
        '
        Me.lbl097MELTANIA010F010.Location = New System.Drawing.Point(301, 562)
        Me.lbl097MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl097MELTANIA010F010.Name = "lbl097MELTANIA010F010"
        Me.lbl097MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl097MELTANIA010F010.TabIndex = 0
        Me.lbl097MELTANIA010F010.Text = "～"
        '
        'lbl092MELTANIA010F010
        '
        Me.lbl092MELTANIA010F010.Location = New System.Drawing.Point(301, 536)
        Me.lbl092MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl092MELTANIA010F010.Name = "lbl092MELTANIA010F010"
        Me.lbl092MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl092MELTANIA010F010.TabIndex = 0
        Me.lbl092MELTANIA010F010.Text = "～"
        '
        'lbl087MELTANIA010F010
        '
        Me.lbl087MELTANIA010F010.Location = New System.Drawing.Point(301, 510)
        Me.lbl087MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl087MELTANIA010F010.Name = "lbl087MELTANIA010F010"
        Me.lbl087MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl087MELTANIA010F010.TabIndex = 0
        Me.lbl087MELTANIA010F010.Text = "～"
        '
        'lbl082MELTANIA010F010
        '
        Me.lbl082MELTANIA010F010.Location = New System.Drawing.Point(301, 484)
        Me.lbl082MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl082MELTANIA010F010.Name = "lbl082MELTANIA010F010"
        Me.lbl082MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl082MELTANIA010F010.TabIndex = 0
        Me.lbl082MELTANIA010F010.Text = "～"
        '
        'lbl077MELTANIA010F010
        '
        Me.lbl077MELTANIA010F010.Location = New System.Drawing.Point(301, 458)
        Me.lbl077MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl077MELTANIA010F010.Name = "lbl077MELTANIA010F010"
        Me.lbl077MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl077MELTANIA010F010.TabIndex = 0
        Me.lbl077MELTANIA010F010.Text = "～"
        '
        'lbl072MELTANIA010F010
        '
        Me.lbl072MELTANIA010F010.Location = New System.Drawing.Point(301, 432)
        Me.lbl072MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl072MELTANIA010F010.Name = "lbl072MELTANIA010F010"
        Me.lbl072MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl072MELTANIA010F010.TabIndex = 0
        Me.lbl072MELTANIA010F010.Text = "～"
        '
        'lbl067MELTANIA010F010
        '
        Me.lbl067MELTANIA010F010.Location = New System.Drawing.Point(301, 406)
        Me.lbl067MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl067MELTANIA010F010.Name = "lbl067MELTANIA010F010"
        Me.lbl067MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl067MELTANIA010F010.TabIndex = 0
        Me.lbl067MELTANIA010F010.Text = "～"
        '
        'txt007MELTANIA010F010
        '
        Me.txt007MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txt007MELTANIA010F010.Location = New System.Drawing.Point(99, 66)
        Me.txt007MELTANIA010F010.MaxLength = 20
        Me.txt007MELTANIA010F010.Name = "txt007MELTANIA010F010"
        Me.txt007MELTANIA010F010.Size = New System.Drawing.Size(377, 22)
        Me.txt007MELTANIA010F010.TabIndex = 1
        '
        'lbl006MELTANIA010F010
        '
        Me.lbl006MELTANIA010F010.Location = New System.Drawing.Point(22, 69)
        Me.lbl006MELTANIA010F010.Name = "lbl006MELTANIA010F010"
        Me.lbl006MELTANIA010F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl006MELTANIA010F010.TabIndex = 0
        Me.lbl006MELTANIA010F010.Text = "病院名"
        '
        'lbl013MELTANIA010F010
        '
        Me.lbl013MELTANIA010F010.Location = New System.Drawing.Point(324, 124)
        Me.lbl013MELTANIA010F010.Name = "lbl013MELTANIA010F010"
        Me.lbl013MELTANIA010F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl013MELTANIA010F010.TabIndex = 0
        Me.lbl013MELTANIA010F010.Text = "使用終了日"
        '
        'msk063MELTANIA010F010
        '
        Me.msk063MELTANIA010F010.Enabled = False
        Me.msk063MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk063MELTANIA010F010.Location = New System.Drawing.Point(327, 377)
        Me.msk063MELTANIA010F010.Mask = "9999/99/99"
        Me.msk063MELTANIA010F010.Name = "msk063MELTANIA010F010"
        Me.msk063MELTANIA010F010.ResetOnSpace = False
        Me.msk063MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk063MELTANIA010F010.TabIndex = 42
        Me.msk063MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk058MELTANIA010F010
        '
        Me.msk058MELTANIA010F010.Enabled = False
        Me.msk058MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk058MELTANIA010F010.Location = New System.Drawing.Point(327, 351)
        Me.msk058MELTANIA010F010.Mask = "9999/99/99"
        Me.msk058MELTANIA010F010.Name = "msk058MELTANIA010F010"
        Me.msk058MELTANIA010F010.ResetOnSpace = False
        Me.msk058MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk058MELTANIA010F010.TabIndex = 38
        Me.msk058MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk053MELTANIA010F010
        '
        Me.msk053MELTANIA010F010.Enabled = False
        Me.msk053MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk053MELTANIA010F010.Location = New System.Drawing.Point(327, 325)
        Me.msk053MELTANIA010F010.Mask = "9999/99/99"
        Me.msk053MELTANIA010F010.Name = "msk053MELTANIA010F010"
        Me.msk053MELTANIA010F010.ResetOnSpace = False
        Me.msk053MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk053MELTANIA010F010.TabIndex = 34
        Me.msk053MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk048MELTANIA010F010
        '
        Me.msk048MELTANIA010F010.Enabled = False
        Me.msk048MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk048MELTANIA010F010.Location = New System.Drawing.Point(327, 299)
        Me.msk048MELTANIA010F010.Mask = "9999/99/99"
        Me.msk048MELTANIA010F010.Name = "msk048MELTANIA010F010"
        Me.msk048MELTANIA010F010.ResetOnSpace = False
        Me.msk048MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk048MELTANIA010F010.TabIndex = 30
        Me.msk048MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk043MELTANIA010F010
        '
        Me.msk043MELTANIA010F010.Enabled = False
        Me.msk043MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk043MELTANIA010F010.Location = New System.Drawing.Point(327, 273)
        Me.msk043MELTANIA010F010.Mask = "9999/99/99"
        Me.msk043MELTANIA010F010.Name = "msk043MELTANIA010F010"
        Me.msk043MELTANIA010F010.ResetOnSpace = False
        Me.msk043MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk043MELTANIA010F010.TabIndex = 26
        Me.msk043MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk038MELTANIA010F010
        '
        Me.msk038MELTANIA010F010.Enabled = False
        Me.msk038MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk038MELTANIA010F010.Location = New System.Drawing.Point(327, 247)
        Me.msk038MELTANIA010F010.Mask = "9999/99/99"
        Me.msk038MELTANIA010F010.Name = "msk038MELTANIA010F010"
        Me.msk038MELTANIA010F010.ResetOnSpace = False
        Me.msk038MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk038MELTANIA010F010.TabIndex = 22
        Me.msk038MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk033MELTANIA010F010
        '
        Me.msk033MELTANIA010F010.Enabled = False
        Me.msk033MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk033MELTANIA010F010.Location = New System.Drawing.Point(327, 221)
        Me.msk033MELTANIA010F010.Mask = "9999/99/99"
        Me.msk033MELTANIA010F010.Name = "msk033MELTANIA010F010"
        Me.msk033MELTANIA010F010.ResetOnSpace = False
        Me.msk033MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk033MELTANIA010F010.TabIndex = 18
        Me.msk033MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk028MELTANIA010F010
        '
        Me.msk028MELTANIA010F010.Enabled = False
        Me.msk028MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk028MELTANIA010F010.Location = New System.Drawing.Point(327, 195)
        Me.msk028MELTANIA010F010.Mask = "9999/99/99"
        Me.msk028MELTANIA010F010.Name = "msk028MELTANIA010F010"
        Me.msk028MELTANIA010F010.ResetOnSpace = False
        Me.msk028MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk028MELTANIA010F010.TabIndex = 14
        Me.msk028MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk023MELTANIA010F010
        '
        Me.msk023MELTANIA010F010.Enabled = False
        Me.msk023MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk023MELTANIA010F010.Location = New System.Drawing.Point(327, 169)
        Me.msk023MELTANIA010F010.Mask = "9999/99/99"
        Me.msk023MELTANIA010F010.Name = "msk023MELTANIA010F010"
        Me.msk023MELTANIA010F010.ResetOnSpace = False
        Me.msk023MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk023MELTANIA010F010.TabIndex = 10
        Me.msk023MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk018MELTANIA010F010
        '
        Me.msk018MELTANIA010F010.Enabled = False
        Me.msk018MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk018MELTANIA010F010.Location = New System.Drawing.Point(327, 143)
        Me.msk018MELTANIA010F010.Mask = "9999/99/99"
        Me.msk018MELTANIA010F010.Name = "msk018MELTANIA010F010"
        Me.msk018MELTANIA010F010.ResetOnSpace = False
        Me.msk018MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk018MELTANIA010F010.TabIndex = 6
        Me.msk018MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk061MELTANIA010F010
        '
        Me.msk061MELTANIA010F010.Enabled = False
        Me.msk061MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk061MELTANIA010F010.Location = New System.Drawing.Point(212, 377)
        Me.msk061MELTANIA010F010.Mask = "9999/99/99"
        Me.msk061MELTANIA010F010.Name = "msk061MELTANIA010F010"
        Me.msk061MELTANIA010F010.ResetOnSpace = False
        Me.msk061MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk061MELTANIA010F010.TabIndex = 41
        Me.msk061MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk056MELTANIA010F010
        '
        Me.msk056MELTANIA010F010.Enabled = False
        Me.msk056MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk056MELTANIA010F010.Location = New System.Drawing.Point(212, 351)
        Me.msk056MELTANIA010F010.Mask = "9999/99/99"
        Me.msk056MELTANIA010F010.Name = "msk056MELTANIA010F010"
        Me.msk056MELTANIA010F010.ResetOnSpace = False
        Me.msk056MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk056MELTANIA010F010.TabIndex = 37
        Me.msk056MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk051MELTANIA010F010
        '
        Me.msk051MELTANIA010F010.Enabled = False
        Me.msk051MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk051MELTANIA010F010.Location = New System.Drawing.Point(212, 325)
        Me.msk051MELTANIA010F010.Mask = "9999/99/99"
        Me.msk051MELTANIA010F010.Name = "msk051MELTANIA010F010"
        Me.msk051MELTANIA010F010.ResetOnSpace = False
        Me.msk051MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk051MELTANIA010F010.TabIndex = 33
        Me.msk051MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk046MELTANIA010F010
        '
        Me.msk046MELTANIA010F010.Enabled = False
        Me.msk046MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk046MELTANIA010F010.Location = New System.Drawing.Point(212, 299)
        Me.msk046MELTANIA010F010.Mask = "9999/99/99"
        Me.msk046MELTANIA010F010.Name = "msk046MELTANIA010F010"
        Me.msk046MELTANIA010F010.ResetOnSpace = False
        Me.msk046MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk046MELTANIA010F010.TabIndex = 29
        Me.msk046MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk041MELTANIA010F010
        '
        Me.msk041MELTANIA010F010.Enabled = False
        Me.msk041MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk041MELTANIA010F010.Location = New System.Drawing.Point(212, 273)
        Me.msk041MELTANIA010F010.Mask = "9999/99/99"
        Me.msk041MELTANIA010F010.Name = "msk041MELTANIA010F010"
        Me.msk041MELTANIA010F010.ResetOnSpace = False
        Me.msk041MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk041MELTANIA010F010.TabIndex = 25
        Me.msk041MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk036MELTANIA010F010
        '
        Me.msk036MELTANIA010F010.Enabled = False
        Me.msk036MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk036MELTANIA010F010.Location = New System.Drawing.Point(212, 247)
        Me.msk036MELTANIA010F010.Mask = "9999/99/99"
        Me.msk036MELTANIA010F010.Name = "msk036MELTANIA010F010"
        Me.msk036MELTANIA010F010.ResetOnSpace = False
        Me.msk036MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk036MELTANIA010F010.TabIndex = 21
        Me.msk036MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk031MELTANIA010F010
        '
        Me.msk031MELTANIA010F010.Enabled = False
        Me.msk031MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk031MELTANIA010F010.Location = New System.Drawing.Point(212, 221)
        Me.msk031MELTANIA010F010.Mask = "9999/99/99"
        Me.msk031MELTANIA010F010.Name = "msk031MELTANIA010F010"
        Me.msk031MELTANIA010F010.ResetOnSpace = False
        Me.msk031MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk031MELTANIA010F010.TabIndex = 17
        Me.msk031MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk026MELTANIA010F010
        '
        Me.msk026MELTANIA010F010.Enabled = False
        Me.msk026MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk026MELTANIA010F010.Location = New System.Drawing.Point(212, 195)
        Me.msk026MELTANIA010F010.Mask = "9999/99/99"
        Me.msk026MELTANIA010F010.Name = "msk026MELTANIA010F010"
        Me.msk026MELTANIA010F010.ResetOnSpace = False
        Me.msk026MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk026MELTANIA010F010.TabIndex = 13
        Me.msk026MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk021MELTANIA010F010
        '
        Me.msk021MELTANIA010F010.Enabled = False
        Me.msk021MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk021MELTANIA010F010.Location = New System.Drawing.Point(212, 169)
        Me.msk021MELTANIA010F010.Mask = "9999/99/99"
        Me.msk021MELTANIA010F010.Name = "msk021MELTANIA010F010"
        Me.msk021MELTANIA010F010.ResetOnSpace = False
        Me.msk021MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk021MELTANIA010F010.TabIndex = 9
        Me.msk021MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk016MELTANIA010F010
        '
        Me.msk016MELTANIA010F010.Enabled = False
        Me.msk016MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk016MELTANIA010F010.Location = New System.Drawing.Point(212, 143)
        Me.msk016MELTANIA010F010.Mask = "9999/99/99"
        Me.msk016MELTANIA010F010.Name = "msk016MELTANIA010F010"
        Me.msk016MELTANIA010F010.ResetOnSpace = False
        Me.msk016MELTANIA010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk016MELTANIA010F010.TabIndex = 5
        Me.msk016MELTANIA010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk059MELTANIA010F010
        '
        Me.chk059MELTANIA010F010.Enabled = False
        Me.chk059MELTANIA010F010.Location = New System.Drawing.Point(25, 378)
        Me.chk059MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk059MELTANIA010F010.Name = "chk059MELTANIA010F010"
        Me.chk059MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk059MELTANIA010F010.TabIndex = 39
        Me.chk059MELTANIA010F010.Tag = ""
        Me.chk059MELTANIA010F010.Text = "製品１０"
        Me.chk059MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk054MELTANIA010F010
        '
        Me.chk054MELTANIA010F010.Enabled = False
        Me.chk054MELTANIA010F010.Location = New System.Drawing.Point(25, 352)
        Me.chk054MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk054MELTANIA010F010.Name = "chk054MELTANIA010F010"
        Me.chk054MELTANIA010F010.Size = New System.Drawing.Size(74, 19)
        Me.chk054MELTANIA010F010.TabIndex = 35
        Me.chk054MELTANIA010F010.Tag = ""
        Me.chk054MELTANIA010F010.Text = "製品９"
        Me.chk054MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk049MELTANIA010F010
        '
        Me.chk049MELTANIA010F010.Location = New System.Drawing.Point(25, 326)
        Me.chk049MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk049MELTANIA010F010.Name = "chk049MELTANIA010F010"
        Me.chk049MELTANIA010F010.Size = New System.Drawing.Size(82, 19)
        Me.chk049MELTANIA010F010.TabIndex = 31
        Me.chk049MELTANIA010F010.Tag = ""
        Me.chk049MELTANIA010F010.Text = "DPC取込"
        Me.chk049MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk039MELTANIA010F010
        '
        Me.chk039MELTANIA010F010.Location = New System.Drawing.Point(25, 274)
        Me.chk039MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk039MELTANIA010F010.Name = "chk039MELTANIA010F010"
        Me.chk039MELTANIA010F010.Size = New System.Drawing.Size(106, 19)
        Me.chk039MELTANIA010F010.TabIndex = 23
        Me.chk039MELTANIA010F010.Tag = ""
        Me.chk039MELTANIA010F010.Text = "バーコード"
        Me.chk039MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk044MELTANIA010F010
        '
        Me.chk044MELTANIA010F010.Location = New System.Drawing.Point(25, 300)
        Me.chk044MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk044MELTANIA010F010.Name = "chk044MELTANIA010F010"
        Me.chk044MELTANIA010F010.Size = New System.Drawing.Size(82, 19)
        Me.chk044MELTANIA010F010.TabIndex = 27
        Me.chk044MELTANIA010F010.Tag = ""
        Me.chk044MELTANIA010F010.Text = "DPC出力"
        Me.chk044MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk034MELTANIA010F010
        '
        Me.chk034MELTANIA010F010.Location = New System.Drawing.Point(25, 248)
        Me.chk034MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk034MELTANIA010F010.Name = "chk034MELTANIA010F010"
        Me.chk034MELTANIA010F010.Size = New System.Drawing.Size(122, 19)
        Me.chk034MELTANIA010F010.TabIndex = 19
        Me.chk034MELTANIA010F010.Tag = ""
        Me.chk034MELTANIA010F010.Text = "システム管理"
        Me.chk034MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk029MELTANIA010F010
        '
        Me.chk029MELTANIA010F010.Enabled = False
        Me.chk029MELTANIA010F010.Location = New System.Drawing.Point(25, 222)
        Me.chk029MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk029MELTANIA010F010.Name = "chk029MELTANIA010F010"
        Me.chk029MELTANIA010F010.Size = New System.Drawing.Size(106, 19)
        Me.chk029MELTANIA010F010.TabIndex = 15
        Me.chk029MELTANIA010F010.Tag = ""
        Me.chk029MELTANIA010F010.Text = "ｹｰｽﾌｧｲﾝﾀﾞｰ"
        Me.chk029MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk019MELTANIA010F010
        '
        Me.chk019MELTANIA010F010.Enabled = False
        Me.chk019MELTANIA010F010.Location = New System.Drawing.Point(25, 170)
        Me.chk019MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk019MELTANIA010F010.Name = "chk019MELTANIA010F010"
        Me.chk019MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk019MELTANIA010F010.TabIndex = 7
        Me.chk019MELTANIA010F010.Tag = ""
        Me.chk019MELTANIA010F010.Text = "がん登録"
        Me.chk019MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk024MELTANIA010F010
        '
        Me.chk024MELTANIA010F010.Location = New System.Drawing.Point(25, 196)
        Me.chk024MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk024MELTANIA010F010.Name = "chk024MELTANIA010F010"
        Me.chk024MELTANIA010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk024MELTANIA010F010.TabIndex = 11
        Me.chk024MELTANIA010F010.Tag = ""
        Me.chk024MELTANIA010F010.Text = "貸出管理"
        Me.chk024MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'chk014MELTANIA010F010
        '
        Me.chk014MELTANIA010F010.Location = New System.Drawing.Point(25, 144)
        Me.chk014MELTANIA010F010.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.chk014MELTANIA010F010.Name = "chk014MELTANIA010F010"
        Me.chk014MELTANIA010F010.Size = New System.Drawing.Size(122, 19)
        Me.chk014MELTANIA010F010.TabIndex = 3
        Me.chk014MELTANIA010F010.Tag = ""
        Me.chk014MELTANIA010F010.Text = "診療情報管理"
        Me.chk014MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'txt009MELTANIA010F010
        '
        Me.txt009MELTANIA010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt009MELTANIA010F010.Location = New System.Drawing.Point(99, 92)
        Me.txt009MELTANIA010F010.MaxLength = 200
        Me.txt009MELTANIA010F010.Name = "txt009MELTANIA010F010"
        Me.txt009MELTANIA010F010.Size = New System.Drawing.Size(377, 22)
        Me.txt009MELTANIA010F010.TabIndex = 2
        '
        'lbl008MELTANIA010F010
        '
        Me.lbl008MELTANIA010F010.Location = New System.Drawing.Point(22, 95)
        Me.lbl008MELTANIA010F010.Name = "lbl008MELTANIA010F010"
        Me.lbl008MELTANIA010F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl008MELTANIA010F010.TabIndex = 0
        Me.lbl008MELTANIA010F010.Text = "出力先"
        '
        'lbl012MELTANIA010F010
        '
        Me.lbl012MELTANIA010F010.Location = New System.Drawing.Point(209, 124)
        Me.lbl012MELTANIA010F010.Name = "lbl012MELTANIA010F010"
        Me.lbl012MELTANIA010F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl012MELTANIA010F010.TabIndex = 0
        Me.lbl012MELTANIA010F010.Text = "使用開始日"
        '
        'lbl011MELTANIA010F010
        '
        Me.lbl011MELTANIA010F010.Location = New System.Drawing.Point(167, 124)
        Me.lbl011MELTANIA010F010.Name = "lbl011MELTANIA010F010"
        Me.lbl011MELTANIA010F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl011MELTANIA010F010.TabIndex = 0
        Me.lbl011MELTANIA010F010.Text = "台数"
        '
        'btn010MELTANIA010F010
        '
        Me.btn010MELTANIA010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn010MELTANIA010F010.Location = New System.Drawing.Point(478, 91)
        Me.btn010MELTANIA010F010.Name = "btn010MELTANIA010F010"
        Me.btn010MELTANIA010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn010MELTANIA010F010.TabIndex = 0
        Me.btn010MELTANIA010F010.TabStop = False
        Me.btn010MELTANIA010F010.UseVisualStyleBackColor = True
        '
        'lbl062MELTANIA010F010
        '
        Me.lbl062MELTANIA010F010.Location = New System.Drawing.Point(301, 380)
        Me.lbl062MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl062MELTANIA010F010.Name = "lbl062MELTANIA010F010"
        Me.lbl062MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl062MELTANIA010F010.TabIndex = 0
        Me.lbl062MELTANIA010F010.Text = "～"
        '
        'lbl057MELTANIA010F010
        '
        Me.lbl057MELTANIA010F010.Location = New System.Drawing.Point(301, 354)
        Me.lbl057MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl057MELTANIA010F010.Name = "lbl057MELTANIA010F010"
        Me.lbl057MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl057MELTANIA010F010.TabIndex = 0
        Me.lbl057MELTANIA010F010.Text = "～"
        '
        'lbl052MELTANIA010F010
        '
        Me.lbl052MELTANIA010F010.Location = New System.Drawing.Point(301, 328)
        Me.lbl052MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl052MELTANIA010F010.Name = "lbl052MELTANIA010F010"
        Me.lbl052MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl052MELTANIA010F010.TabIndex = 0
        Me.lbl052MELTANIA010F010.Text = "～"
        '
        'lbl047MELTANIA010F010
        '
        Me.lbl047MELTANIA010F010.Location = New System.Drawing.Point(301, 302)
        Me.lbl047MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl047MELTANIA010F010.Name = "lbl047MELTANIA010F010"
        Me.lbl047MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl047MELTANIA010F010.TabIndex = 0
        Me.lbl047MELTANIA010F010.Text = "～"
        '
        'lbl042MELTANIA010F010
        '
        Me.lbl042MELTANIA010F010.Location = New System.Drawing.Point(301, 276)
        Me.lbl042MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl042MELTANIA010F010.Name = "lbl042MELTANIA010F010"
        Me.lbl042MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl042MELTANIA010F010.TabIndex = 0
        Me.lbl042MELTANIA010F010.Text = "～"
        '
        'lbl037MELTANIA010F010
        '
        Me.lbl037MELTANIA010F010.Location = New System.Drawing.Point(301, 250)
        Me.lbl037MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl037MELTANIA010F010.Name = "lbl037MELTANIA010F010"
        Me.lbl037MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl037MELTANIA010F010.TabIndex = 0
        Me.lbl037MELTANIA010F010.Text = "～"
        '
        'lbl032MELTANIA010F010
        '
        Me.lbl032MELTANIA010F010.Location = New System.Drawing.Point(301, 224)
        Me.lbl032MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl032MELTANIA010F010.Name = "lbl032MELTANIA010F010"
        Me.lbl032MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl032MELTANIA010F010.TabIndex = 0
        Me.lbl032MELTANIA010F010.Text = "～"
        '
        'lbl027MELTANIA010F010
        '
        Me.lbl027MELTANIA010F010.Location = New System.Drawing.Point(301, 198)
        Me.lbl027MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl027MELTANIA010F010.Name = "lbl027MELTANIA010F010"
        Me.lbl027MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl027MELTANIA010F010.TabIndex = 0
        Me.lbl027MELTANIA010F010.Text = "～"
        '
        'lbl022MELTANIA010F010
        '
        Me.lbl022MELTANIA010F010.Location = New System.Drawing.Point(301, 172)
        Me.lbl022MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl022MELTANIA010F010.Name = "lbl022MELTANIA010F010"
        Me.lbl022MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl022MELTANIA010F010.TabIndex = 0
        Me.lbl022MELTANIA010F010.Text = "～"
        '
        'lbl017MELTANIA010F010
        '
        Me.lbl017MELTANIA010F010.Location = New System.Drawing.Point(301, 146)
        Me.lbl017MELTANIA010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl017MELTANIA010F010.Name = "lbl017MELTANIA010F010"
        Me.lbl017MELTANIA010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl017MELTANIA010F010.TabIndex = 0
        Me.lbl017MELTANIA010F010.Text = "～"
        '
        'pnl001MELTANIA010F010
        '
        Me.pnl001MELTANIA010F010.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl001MELTANIA010F010.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001MELTANIA010F010.Controls.Add(Me.btn004MELTANIA010F010)
        Me.pnl001MELTANIA010F010.Controls.Add(Me.lbl002MELTANIA010F010)
        Me.pnl001MELTANIA010F010.Controls.Add(Me.pct003MELTANIA010F010)
        Me.pnl001MELTANIA010F010.Controls.Add(Me.btn005MELTANIA010F010)
        Me.pnl001MELTANIA010F010.Location = New System.Drawing.Point(0, 0)
        Me.pnl001MELTANIA010F010.Name = "pnl001MELTANIA010F010"
        Me.pnl001MELTANIA010F010.Size = New System.Drawing.Size(539, 55)
        Me.pnl001MELTANIA010F010.TabIndex = 0
        '
        'lbl002MELTANIA010F010
        '
        Me.lbl002MELTANIA010F010.AutoSize = True
        Me.lbl002MELTANIA010F010.BackColor = System.Drawing.Color.DarkRed
        Me.lbl002MELTANIA010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002MELTANIA010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MELTANIA010F010.ForeColor = System.Drawing.Color.White
        Me.lbl002MELTANIA010F010.Location = New System.Drawing.Point(11, 8)
        Me.lbl002MELTANIA010F010.Name = "lbl002MELTANIA010F010"
        Me.lbl002MELTANIA010F010.Size = New System.Drawing.Size(337, 35)
        Me.lbl002MELTANIA010F010.TabIndex = 0
        Me.lbl002MELTANIA010F010.Text = "ラ イ セ ン ス 発 行"
        '
        'pct003MELTANIA010F010
        '
        Me.pct003MELTANIA010F010.BackColor = System.Drawing.Color.Black
        Me.pct003MELTANIA010F010.Location = New System.Drawing.Point(14, 11)
        Me.pct003MELTANIA010F010.Name = "pct003MELTANIA010F010"
        Me.pct003MELTANIA010F010.Size = New System.Drawing.Size(337, 35)
        Me.pct003MELTANIA010F010.TabIndex = 5
        Me.pct003MELTANIA010F010.TabStop = False
        '
        'MELTANIA010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 675)
        Me.Controls.Add(Me.pnl001MELTANIA010F010)
        Me.Controls.Add(Me.num110MELTANIA010F010)
        Me.Controls.Add(Me.num105MELTANIA010F010)
        Me.Controls.Add(Me.num100MELTANIA010F010)
        Me.Controls.Add(Me.num095MELTANIA010F010)
        Me.Controls.Add(Me.num090MELTANIA010F010)
        Me.Controls.Add(Me.num085MELTANIA010F010)
        Me.Controls.Add(Me.num080MELTANIA010F010)
        Me.Controls.Add(Me.num075MELTANIA010F010)
        Me.Controls.Add(Me.num070MELTANIA010F010)
        Me.Controls.Add(Me.num065MELTANIA010F010)
        Me.Controls.Add(Me.num060MELTANIA010F010)
        Me.Controls.Add(Me.num055MELTANIA010F010)
        Me.Controls.Add(Me.num050MELTANIA010F010)
        Me.Controls.Add(Me.num045MELTANIA010F010)
        Me.Controls.Add(Me.num040MELTANIA010F010)
        Me.Controls.Add(Me.num035MELTANIA010F010)
        Me.Controls.Add(Me.num030MELTANIA010F010)
        Me.Controls.Add(Me.num025MELTANIA010F010)
        Me.Controls.Add(Me.num020MELTANIA010F010)
        Me.Controls.Add(Me.num015MELTANIA010F010)
        Me.Controls.Add(Me.msk113MELTANIA010F010)
        Me.Controls.Add(Me.msk108MELTANIA010F010)
        Me.Controls.Add(Me.msk103MELTANIA010F010)
        Me.Controls.Add(Me.msk098MELTANIA010F010)
        Me.Controls.Add(Me.msk093MELTANIA010F010)
        Me.Controls.Add(Me.msk088MELTANIA010F010)
        Me.Controls.Add(Me.msk083MELTANIA010F010)
        Me.Controls.Add(Me.msk078MELTANIA010F010)
        Me.Controls.Add(Me.msk073MELTANIA010F010)
        Me.Controls.Add(Me.msk068MELTANIA010F010)
        Me.Controls.Add(Me.msk111MELTANIA010F010)
        Me.Controls.Add(Me.msk106MELTANIA010F010)
        Me.Controls.Add(Me.msk101MELTANIA010F010)
        Me.Controls.Add(Me.msk096MELTANIA010F010)
        Me.Controls.Add(Me.msk091MELTANIA010F010)
        Me.Controls.Add(Me.msk086MELTANIA010F010)
        Me.Controls.Add(Me.msk081MELTANIA010F010)
        Me.Controls.Add(Me.msk076MELTANIA010F010)
        Me.Controls.Add(Me.msk071MELTANIA010F010)
        Me.Controls.Add(Me.msk066MELTANIA010F010)
        Me.Controls.Add(Me.chk109MELTANIA010F010)
        Me.Controls.Add(Me.chk104MELTANIA010F010)
        Me.Controls.Add(Me.chk099MELTANIA010F010)
        Me.Controls.Add(Me.chk089MELTANIA010F010)
        Me.Controls.Add(Me.chk094MELTANIA010F010)
        Me.Controls.Add(Me.chk084MELTANIA010F010)
        Me.Controls.Add(Me.chk079MELTANIA010F010)
        Me.Controls.Add(Me.chk069MELTANIA010F010)
        Me.Controls.Add(Me.chk074MELTANIA010F010)
        Me.Controls.Add(Me.chk064MELTANIA010F010)
        Me.Controls.Add(Me.lbl112MELTANIA010F010)
        Me.Controls.Add(Me.lbl107MELTANIA010F010)
        Me.Controls.Add(Me.lbl102MELTANIA010F010)
        Me.Controls.Add(Me.lbl097MELTANIA010F010)
        Me.Controls.Add(Me.lbl092MELTANIA010F010)
        Me.Controls.Add(Me.lbl087MELTANIA010F010)
        Me.Controls.Add(Me.lbl082MELTANIA010F010)
        Me.Controls.Add(Me.lbl077MELTANIA010F010)
        Me.Controls.Add(Me.lbl072MELTANIA010F010)
        Me.Controls.Add(Me.lbl067MELTANIA010F010)
        Me.Controls.Add(Me.txt007MELTANIA010F010)
        Me.Controls.Add(Me.lbl006MELTANIA010F010)
        Me.Controls.Add(Me.lbl013MELTANIA010F010)
        Me.Controls.Add(Me.msk063MELTANIA010F010)
        Me.Controls.Add(Me.msk058MELTANIA010F010)
        Me.Controls.Add(Me.msk053MELTANIA010F010)
        Me.Controls.Add(Me.msk048MELTANIA010F010)
        Me.Controls.Add(Me.msk043MELTANIA010F010)
        Me.Controls.Add(Me.msk038MELTANIA010F010)
        Me.Controls.Add(Me.msk033MELTANIA010F010)
        Me.Controls.Add(Me.msk028MELTANIA010F010)
        Me.Controls.Add(Me.msk023MELTANIA010F010)
        Me.Controls.Add(Me.msk018MELTANIA010F010)
        Me.Controls.Add(Me.msk061MELTANIA010F010)
        Me.Controls.Add(Me.msk056MELTANIA010F010)
        Me.Controls.Add(Me.msk051MELTANIA010F010)
        Me.Controls.Add(Me.msk046MELTANIA010F010)
        Me.Controls.Add(Me.msk041MELTANIA010F010)
        Me.Controls.Add(Me.msk036MELTANIA010F010)
        Me.Controls.Add(Me.msk031MELTANIA010F010)
        Me.Controls.Add(Me.msk026MELTANIA010F010)
        Me.Controls.Add(Me.msk021MELTANIA010F010)
        Me.Controls.Add(Me.msk016MELTANIA010F010)
        Me.Controls.Add(Me.chk059MELTANIA010F010)
        Me.Controls.Add(Me.chk054MELTANIA010F010)
        Me.Controls.Add(Me.chk049MELTANIA010F010)
        Me.Controls.Add(Me.chk039MELTANIA010F010)
        Me.Controls.Add(Me.chk044MELTANIA010F010)
        Me.Controls.Add(Me.chk034MELTANIA010F010)
        Me.Controls.Add(Me.chk029MELTANIA010F010)
        Me.Controls.Add(Me.chk019MELTANIA010F010)
        Me.Controls.Add(Me.chk024MELTANIA010F010)
        Me.Controls.Add(Me.chk014MELTANIA010F010)
        Me.Controls.Add(Me.txt009MELTANIA010F010)
        Me.Controls.Add(Me.lbl008MELTANIA010F010)
        Me.Controls.Add(Me.lbl012MELTANIA010F010)
        Me.Controls.Add(Me.lbl011MELTANIA010F010)
        Me.Controls.Add(Me.btn010MELTANIA010F010)
        Me.Controls.Add(Me.lbl062MELTANIA010F010)
        Me.Controls.Add(Me.lbl057MELTANIA010F010)
        Me.Controls.Add(Me.lbl052MELTANIA010F010)
        Me.Controls.Add(Me.lbl047MELTANIA010F010)
        Me.Controls.Add(Me.lbl042MELTANIA010F010)
        Me.Controls.Add(Me.lbl037MELTANIA010F010)
        Me.Controls.Add(Me.lbl032MELTANIA010F010)
        Me.Controls.Add(Me.lbl027MELTANIA010F010)
        Me.Controls.Add(Me.lbl022MELTANIA010F010)
        Me.Controls.Add(Me.lbl017MELTANIA010F010)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MaximizeBox = False
        Me.Name = "MELTANIA010F010"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ライセンス発行"
        CType(Me.num110MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num105MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num100MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num095MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num090MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num085MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num080MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num075MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num070MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num065MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num060MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num055MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num050MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num045MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num040MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num035MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num030MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num025MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num020MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num015MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl001MELTANIA010F010.ResumeLayout(False)
        Me.pnl001MELTANIA010F010.PerformLayout()
        CType(Me.pct003MELTANIA010F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
