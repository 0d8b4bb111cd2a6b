Partial Class MSR010C120
    Inherits MSR.MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tpg001MSR010C120 = New System.Windows.Forms.TabPage
        Me.pnl028MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo033MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo032MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo031MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo030MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo029MSR010C120 = New System.Windows.Forms.RadioButton
        Me.lbl027MSR010C120 = New System.Windows.Forms.Label
        Me.lbl020MSR010C120 = New System.Windows.Forms.Label
        Me.lbl013MSR010C120 = New System.Windows.Forms.Label
        Me.pnl021MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo026MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo025MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo024MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo023MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo022MSR010C120 = New System.Windows.Forms.RadioButton
        Me.pnl014MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo019MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo018MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo017MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo016MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo015MSR010C120 = New System.Windows.Forms.RadioButton
        Me.pnl008MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo012MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo011MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo010MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo009MSR010C120 = New System.Windows.Forms.RadioButton
        Me.pnl004MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo007MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo006MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo005MSR010C120 = New System.Windows.Forms.RadioButton
        Me.lbl002MSR010C120 = New System.Windows.Forms.Label
        Me.pic003MSR010C120 = New System.Windows.Forms.PictureBox
        Me.tpg034MSR010C120 = New System.Windows.Forms.TabPage
        Me.pic036MSR010C120 = New System.Windows.Forms.PictureBox
        Me.pnl044MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo046MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo045MSR010C120 = New System.Windows.Forms.RadioButton
        Me.lbl043MSR010C120 = New System.Windows.Forms.Label
        Me.pnl037MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo042MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo041MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo040MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo039MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo038MSR010C120 = New System.Windows.Forms.RadioButton
        Me.lbl035MSR010C120 = New System.Windows.Forms.Label
        Me.tpg047MSR010C120 = New System.Windows.Forms.TabPage
        Me.pic049MSR010C120 = New System.Windows.Forms.PictureBox
        Me.lbl060MSR010C120 = New System.Windows.Forms.Label
        Me.pnl057MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo059MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo058MSR010C120 = New System.Windows.Forms.RadioButton
        Me.lbl056MSR010C120 = New System.Windows.Forms.Label
        Me.pnl050MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo055MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo054MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo053MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo052MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo051MSR010C120 = New System.Windows.Forms.RadioButton
        Me.lbl048MSR010C120 = New System.Windows.Forms.Label
        Me.tpg061MSR010C120 = New System.Windows.Forms.TabPage
        Me.lbl093MSR010C120 = New System.Windows.Forms.Label
        Me.pnl089MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo092MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo091MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo090MSR010C120 = New System.Windows.Forms.RadioButton
        Me.lbl088MSR010C120 = New System.Windows.Forms.Label
        Me.pnl084MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo087MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo086MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo085MSR010C120 = New System.Windows.Forms.RadioButton
        Me.lbl083MSR010C120 = New System.Windows.Forms.Label
        Me.lbl079MSR010C120 = New System.Windows.Forms.Label
        Me.lbl078MSR010C120 = New System.Windows.Forms.Label
        Me.lbl077MSR010C120 = New System.Windows.Forms.Label
        Me.num076MSR010C120 = New TELREMEX.BT_Number
        Me.lbl075MSR010C120 = New System.Windows.Forms.Label
        Me.pnl070MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo074MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo073MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo072MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo071MSR010C120 = New System.Windows.Forms.RadioButton
        Me.lbl069MSR010C120 = New System.Windows.Forms.Label
        Me.pnl063MSR010C120 = New System.Windows.Forms.Panel
        Me.rdo068MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo067MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo066MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo065MSR010C120 = New System.Windows.Forms.RadioButton
        Me.rdo064MSR010C120 = New System.Windows.Forms.RadioButton
        Me.lbl062MSR010C120 = New System.Windows.Forms.Label
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR010C120.SuspendLayout()
        Me.pnl028MSR010C120.SuspendLayout()
        Me.pnl021MSR010C120.SuspendLayout()
        Me.pnl014MSR010C120.SuspendLayout()
        Me.pnl008MSR010C120.SuspendLayout()
        Me.pnl004MSR010C120.SuspendLayout()
        CType(Me.pic003MSR010C120, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg034MSR010C120.SuspendLayout()
        CType(Me.pic036MSR010C120, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl044MSR010C120.SuspendLayout()
        Me.pnl037MSR010C120.SuspendLayout()
        Me.tpg047MSR010C120.SuspendLayout()
        CType(Me.pic049MSR010C120, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl057MSR010C120.SuspendLayout()
        Me.pnl050MSR010C120.SuspendLayout()
        Me.tpg061MSR010C120.SuspendLayout()
        Me.pnl089MSR010C120.SuspendLayout()
        Me.pnl084MSR010C120.SuspendLayout()
        Me.pnl070MSR010C120.SuspendLayout()
        Me.pnl063MSR010C120.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR010C120)
        Me.tab001MSR000C020.Controls.Add(Me.tpg034MSR010C120)
        Me.tab001MSR000C020.Controls.Add(Me.tpg047MSR010C120)
        Me.tab001MSR000C020.Controls.Add(Me.tpg061MSR010C120)
        Me.tab001MSR000C020.ItemSize = New System.Drawing.Size(108, 21)
        Me.tab001MSR000C020.Multiline = True
        '
        'tpg001MSR010C120
        '
        Me.tpg001MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR010C120.Controls.Add(Me.pnl028MSR010C120)
        Me.tpg001MSR010C120.Controls.Add(Me.lbl027MSR010C120)
        Me.tpg001MSR010C120.Controls.Add(Me.lbl020MSR010C120)
        Me.tpg001MSR010C120.Controls.Add(Me.lbl013MSR010C120)
        Me.tpg001MSR010C120.Controls.Add(Me.pnl021MSR010C120)
        Me.tpg001MSR010C120.Controls.Add(Me.pnl014MSR010C120)
        Me.tpg001MSR010C120.Controls.Add(Me.pnl008MSR010C120)
        Me.tpg001MSR010C120.Controls.Add(Me.pnl004MSR010C120)
        Me.tpg001MSR010C120.Controls.Add(Me.lbl002MSR010C120)
        Me.tpg001MSR010C120.Controls.Add(Me.pic003MSR010C120)
        Me.tpg001MSR010C120.Location = New System.Drawing.Point(25, 4)
        Me.tpg001MSR010C120.Name = "tpg001MSR010C120"
        Me.tpg001MSR010C120.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg001MSR010C120.Size = New System.Drawing.Size(1111, 432)
        Me.tpg001MSR010C120.TabIndex = 0
        Me.tpg001MSR010C120.Text = "１"
        '
        'pnl028MSR010C120
        '
        Me.pnl028MSR010C120.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnl028MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl028MSR010C120.Controls.Add(Me.rdo033MSR010C120)
        Me.pnl028MSR010C120.Controls.Add(Me.rdo032MSR010C120)
        Me.pnl028MSR010C120.Controls.Add(Me.rdo031MSR010C120)
        Me.pnl028MSR010C120.Controls.Add(Me.rdo030MSR010C120)
        Me.pnl028MSR010C120.Controls.Add(Me.rdo029MSR010C120)
        Me.pnl028MSR010C120.Location = New System.Drawing.Point(458, 156)
        Me.pnl028MSR010C120.Name = "pnl028MSR010C120"
        Me.pnl028MSR010C120.Size = New System.Drawing.Size(105, 140)
        Me.pnl028MSR010C120.TabIndex = 26
        '
        'rdo033MSR010C120
        '
        Me.rdo033MSR010C120.Location = New System.Drawing.Point(5, 113)
        Me.rdo033MSR010C120.Name = "rdo033MSR010C120"
        Me.rdo033MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo033MSR010C120.TabIndex = 31
        Me.rdo033MSR010C120.TabStop = True
        Me.rdo033MSR010C120.Text = "検索５"
        Me.rdo033MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo032MSR010C120
        '
        Me.rdo032MSR010C120.Location = New System.Drawing.Point(5, 86)
        Me.rdo032MSR010C120.Name = "rdo032MSR010C120"
        Me.rdo032MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo032MSR010C120.TabIndex = 30
        Me.rdo032MSR010C120.TabStop = True
        Me.rdo032MSR010C120.Text = "検索４"
        Me.rdo032MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo031MSR010C120
        '
        Me.rdo031MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo031MSR010C120.Name = "rdo031MSR010C120"
        Me.rdo031MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo031MSR010C120.TabIndex = 29
        Me.rdo031MSR010C120.TabStop = True
        Me.rdo031MSR010C120.Text = "検索３"
        Me.rdo031MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo030MSR010C120
        '
        Me.rdo030MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo030MSR010C120.Name = "rdo030MSR010C120"
        Me.rdo030MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo030MSR010C120.TabIndex = 28
        Me.rdo030MSR010C120.TabStop = True
        Me.rdo030MSR010C120.Text = "検索２"
        Me.rdo030MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo029MSR010C120
        '
        Me.rdo029MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo029MSR010C120.Name = "rdo029MSR010C120"
        Me.rdo029MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo029MSR010C120.TabIndex = 27
        Me.rdo029MSR010C120.TabStop = True
        Me.rdo029MSR010C120.Text = "検索１"
        Me.rdo029MSR010C120.UseVisualStyleBackColor = True
        '
        'lbl027MSR010C120
        '
        Me.lbl027MSR010C120.AutoSize = True
        Me.lbl027MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl027MSR010C120.Location = New System.Drawing.Point(459, 133)
        Me.lbl027MSR010C120.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl027MSR010C120.Name = "lbl027MSR010C120"
        Me.lbl027MSR010C120.Size = New System.Drawing.Size(103, 15)
        Me.lbl027MSR010C120.TabIndex = 25
        Me.lbl027MSR010C120.Text = "Ｃ(○○○○)"
        Me.lbl027MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl020MSR010C120
        '
        Me.lbl020MSR010C120.AutoSize = True
        Me.lbl020MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl020MSR010C120.Location = New System.Drawing.Point(559, 133)
        Me.lbl020MSR010C120.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl020MSR010C120.Name = "lbl020MSR010C120"
        Me.lbl020MSR010C120.Size = New System.Drawing.Size(103, 15)
        Me.lbl020MSR010C120.TabIndex = 18
        Me.lbl020MSR010C120.Text = "Ｂ(○○○○)"
        Me.lbl020MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl013MSR010C120
        '
        Me.lbl013MSR010C120.AutoSize = True
        Me.lbl013MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl013MSR010C120.Location = New System.Drawing.Point(367, 133)
        Me.lbl013MSR010C120.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl013MSR010C120.Name = "lbl013MSR010C120"
        Me.lbl013MSR010C120.Size = New System.Drawing.Size(103, 15)
        Me.lbl013MSR010C120.TabIndex = 11
        Me.lbl013MSR010C120.Text = "Ａ(○○○○)"
        Me.lbl013MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl021MSR010C120
        '
        Me.pnl021MSR010C120.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnl021MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl021MSR010C120.Controls.Add(Me.rdo026MSR010C120)
        Me.pnl021MSR010C120.Controls.Add(Me.rdo025MSR010C120)
        Me.pnl021MSR010C120.Controls.Add(Me.rdo024MSR010C120)
        Me.pnl021MSR010C120.Controls.Add(Me.rdo023MSR010C120)
        Me.pnl021MSR010C120.Controls.Add(Me.rdo022MSR010C120)
        Me.pnl021MSR010C120.Location = New System.Drawing.Point(557, 156)
        Me.pnl021MSR010C120.Name = "pnl021MSR010C120"
        Me.pnl021MSR010C120.Size = New System.Drawing.Size(105, 140)
        Me.pnl021MSR010C120.TabIndex = 19
        '
        'rdo026MSR010C120
        '
        Me.rdo026MSR010C120.Location = New System.Drawing.Point(5, 113)
        Me.rdo026MSR010C120.Name = "rdo026MSR010C120"
        Me.rdo026MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo026MSR010C120.TabIndex = 24
        Me.rdo026MSR010C120.TabStop = True
        Me.rdo026MSR010C120.Text = "検索５"
        Me.rdo026MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo025MSR010C120
        '
        Me.rdo025MSR010C120.Location = New System.Drawing.Point(5, 86)
        Me.rdo025MSR010C120.Name = "rdo025MSR010C120"
        Me.rdo025MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo025MSR010C120.TabIndex = 23
        Me.rdo025MSR010C120.TabStop = True
        Me.rdo025MSR010C120.Text = "検索４"
        Me.rdo025MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo024MSR010C120
        '
        Me.rdo024MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo024MSR010C120.Name = "rdo024MSR010C120"
        Me.rdo024MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo024MSR010C120.TabIndex = 22
        Me.rdo024MSR010C120.TabStop = True
        Me.rdo024MSR010C120.Text = "検索３"
        Me.rdo024MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo023MSR010C120
        '
        Me.rdo023MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo023MSR010C120.Name = "rdo023MSR010C120"
        Me.rdo023MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo023MSR010C120.TabIndex = 21
        Me.rdo023MSR010C120.TabStop = True
        Me.rdo023MSR010C120.Text = "検索２"
        Me.rdo023MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo022MSR010C120
        '
        Me.rdo022MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo022MSR010C120.Name = "rdo022MSR010C120"
        Me.rdo022MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo022MSR010C120.TabIndex = 20
        Me.rdo022MSR010C120.TabStop = True
        Me.rdo022MSR010C120.Text = "検索１"
        Me.rdo022MSR010C120.UseVisualStyleBackColor = True
        '
        'pnl014MSR010C120
        '
        Me.pnl014MSR010C120.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnl014MSR010C120.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl014MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl014MSR010C120.Controls.Add(Me.rdo019MSR010C120)
        Me.pnl014MSR010C120.Controls.Add(Me.rdo018MSR010C120)
        Me.pnl014MSR010C120.Controls.Add(Me.rdo017MSR010C120)
        Me.pnl014MSR010C120.Controls.Add(Me.rdo016MSR010C120)
        Me.pnl014MSR010C120.Controls.Add(Me.rdo015MSR010C120)
        Me.pnl014MSR010C120.Location = New System.Drawing.Point(367, 156)
        Me.pnl014MSR010C120.Name = "pnl014MSR010C120"
        Me.pnl014MSR010C120.Size = New System.Drawing.Size(105, 140)
        Me.pnl014MSR010C120.TabIndex = 12
        '
        'rdo019MSR010C120
        '
        Me.rdo019MSR010C120.Location = New System.Drawing.Point(5, 113)
        Me.rdo019MSR010C120.Name = "rdo019MSR010C120"
        Me.rdo019MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo019MSR010C120.TabIndex = 17
        Me.rdo019MSR010C120.TabStop = True
        Me.rdo019MSR010C120.Text = "検索５"
        Me.rdo019MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo018MSR010C120
        '
        Me.rdo018MSR010C120.Location = New System.Drawing.Point(5, 86)
        Me.rdo018MSR010C120.Name = "rdo018MSR010C120"
        Me.rdo018MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo018MSR010C120.TabIndex = 16
        Me.rdo018MSR010C120.TabStop = True
        Me.rdo018MSR010C120.Text = "検索４"
        Me.rdo018MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo017MSR010C120
        '
        Me.rdo017MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo017MSR010C120.Name = "rdo017MSR010C120"
        Me.rdo017MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo017MSR010C120.TabIndex = 15
        Me.rdo017MSR010C120.TabStop = True
        Me.rdo017MSR010C120.Text = "検索３"
        Me.rdo017MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo016MSR010C120
        '
        Me.rdo016MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo016MSR010C120.Name = "rdo016MSR010C120"
        Me.rdo016MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo016MSR010C120.TabIndex = 14
        Me.rdo016MSR010C120.TabStop = True
        Me.rdo016MSR010C120.Text = "検索２"
        Me.rdo016MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo015MSR010C120
        '
        Me.rdo015MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo015MSR010C120.Name = "rdo015MSR010C120"
        Me.rdo015MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo015MSR010C120.TabIndex = 13
        Me.rdo015MSR010C120.TabStop = True
        Me.rdo015MSR010C120.Text = "検索１"
        Me.rdo015MSR010C120.UseVisualStyleBackColor = True
        '
        'pnl008MSR010C120
        '
        Me.pnl008MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl008MSR010C120.Controls.Add(Me.rdo012MSR010C120)
        Me.pnl008MSR010C120.Controls.Add(Me.rdo011MSR010C120)
        Me.pnl008MSR010C120.Controls.Add(Me.rdo010MSR010C120)
        Me.pnl008MSR010C120.Controls.Add(Me.rdo009MSR010C120)
        Me.pnl008MSR010C120.Location = New System.Drawing.Point(90, 207)
        Me.pnl008MSR010C120.Name = "pnl008MSR010C120"
        Me.pnl008MSR010C120.Size = New System.Drawing.Size(200, 115)
        Me.pnl008MSR010C120.TabIndex = 6
        '
        'rdo012MSR010C120
        '
        Me.rdo012MSR010C120.Location = New System.Drawing.Point(5, 86)
        Me.rdo012MSR010C120.Name = "rdo012MSR010C120"
        Me.rdo012MSR010C120.Size = New System.Drawing.Size(185, 19)
        Me.rdo012MSR010C120.TabIndex = 10
        Me.rdo012MSR010C120.TabStop = True
        Me.rdo012MSR010C120.Text = "Ｂを含まないＡ"
        Me.rdo012MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo011MSR010C120
        '
        Me.rdo011MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo011MSR010C120.Name = "rdo011MSR010C120"
        Me.rdo011MSR010C120.Size = New System.Drawing.Size(185, 19)
        Me.rdo011MSR010C120.TabIndex = 9
        Me.rdo011MSR010C120.TabStop = True
        Me.rdo011MSR010C120.Text = "Ａ以外(NOT)"
        Me.rdo011MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo010MSR010C120
        '
        Me.rdo010MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo010MSR010C120.Name = "rdo010MSR010C120"
        Me.rdo010MSR010C120.Size = New System.Drawing.Size(185, 19)
        Me.rdo010MSR010C120.TabIndex = 8
        Me.rdo010MSR010C120.TabStop = True
        Me.rdo010MSR010C120.Text = "ＡかＢのどちらか(OR)"
        Me.rdo010MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo009MSR010C120
        '
        Me.rdo009MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo009MSR010C120.Name = "rdo009MSR010C120"
        Me.rdo009MSR010C120.Size = New System.Drawing.Size(185, 19)
        Me.rdo009MSR010C120.TabIndex = 7
        Me.rdo009MSR010C120.TabStop = True
        Me.rdo009MSR010C120.Text = "ＡとＢ両方含む(AND)"
        Me.rdo009MSR010C120.UseVisualStyleBackColor = True
        '
        'pnl004MSR010C120
        '
        Me.pnl004MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl004MSR010C120.Controls.Add(Me.rdo007MSR010C120)
        Me.pnl004MSR010C120.Controls.Add(Me.rdo006MSR010C120)
        Me.pnl004MSR010C120.Controls.Add(Me.rdo005MSR010C120)
        Me.pnl004MSR010C120.Location = New System.Drawing.Point(90, 117)
        Me.pnl004MSR010C120.Name = "pnl004MSR010C120"
        Me.pnl004MSR010C120.Size = New System.Drawing.Size(107, 86)
        Me.pnl004MSR010C120.TabIndex = 2
        '
        'rdo007MSR010C120
        '
        Me.rdo007MSR010C120.ForeColor = System.Drawing.Color.Fuchsia
        Me.rdo007MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo007MSR010C120.Name = "rdo007MSR010C120"
        Me.rdo007MSR010C120.Size = New System.Drawing.Size(57, 19)
        Me.rdo007MSR010C120.TabIndex = 5
        Me.rdo007MSR010C120.TabStop = True
        Me.rdo007MSR010C120.Text = "科歴"
        Me.rdo007MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo006MSR010C120
        '
        Me.rdo006MSR010C120.ForeColor = System.Drawing.Color.Blue
        Me.rdo006MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo006MSR010C120.Name = "rdo006MSR010C120"
        Me.rdo006MSR010C120.Size = New System.Drawing.Size(89, 19)
        Me.rdo006MSR010C120.TabIndex = 4
        Me.rdo006MSR010C120.TabStop = True
        Me.rdo006MSR010C120.Text = "入退院歴"
        Me.rdo006MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo005MSR010C120
        '
        Me.rdo005MSR010C120.ForeColor = System.Drawing.Color.Purple
        Me.rdo005MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo005MSR010C120.Name = "rdo005MSR010C120"
        Me.rdo005MSR010C120.Size = New System.Drawing.Size(57, 19)
        Me.rdo005MSR010C120.TabIndex = 3
        Me.rdo005MSR010C120.TabStop = True
        Me.rdo005MSR010C120.Text = "患者"
        Me.rdo005MSR010C120.UseVisualStyleBackColor = True
        '
        'lbl002MSR010C120
        '
        Me.lbl002MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl002MSR010C120.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MSR010C120.Location = New System.Drawing.Point(20, 10)
        Me.lbl002MSR010C120.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl002MSR010C120.Name = "lbl002MSR010C120"
        Me.lbl002MSR010C120.Size = New System.Drawing.Size(335, 23)
        Me.lbl002MSR010C120.TabIndex = 1
        Me.lbl002MSR010C120.Text = "１．２つの検索結果に対する再検索"
        Me.lbl002MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pic003MSR010C120
        '
        Me.pic003MSR010C120.Location = New System.Drawing.Point(298, 84)
        Me.pic003MSR010C120.Name = "pic003MSR010C120"
        Me.pic003MSR010C120.Size = New System.Drawing.Size(413, 259)
        Me.pic003MSR010C120.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic003MSR010C120.TabIndex = 27
        Me.pic003MSR010C120.TabStop = False
        '
        'tpg034MSR010C120
        '
        Me.tpg034MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.tpg034MSR010C120.Controls.Add(Me.pic036MSR010C120)
        Me.tpg034MSR010C120.Controls.Add(Me.pnl044MSR010C120)
        Me.tpg034MSR010C120.Controls.Add(Me.lbl043MSR010C120)
        Me.tpg034MSR010C120.Controls.Add(Me.pnl037MSR010C120)
        Me.tpg034MSR010C120.Controls.Add(Me.lbl035MSR010C120)
        Me.tpg034MSR010C120.Location = New System.Drawing.Point(25, 4)
        Me.tpg034MSR010C120.Name = "tpg034MSR010C120"
        Me.tpg034MSR010C120.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg034MSR010C120.Size = New System.Drawing.Size(1111, 432)
        Me.tpg034MSR010C120.TabIndex = 1
        Me.tpg034MSR010C120.Text = "２"
        '
        'pic036MSR010C120
        '
        Me.pic036MSR010C120.ErrorImage = Nothing
        Me.pic036MSR010C120.InitialImage = Nothing
        Me.pic036MSR010C120.Location = New System.Drawing.Point(90, 216)
        Me.pic036MSR010C120.Name = "pic036MSR010C120"
        Me.pic036MSR010C120.Size = New System.Drawing.Size(701, 173)
        Me.pic036MSR010C120.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic036MSR010C120.TabIndex = 10
        Me.pic036MSR010C120.TabStop = False
        '
        'pnl044MSR010C120
        '
        Me.pnl044MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl044MSR010C120.Controls.Add(Me.rdo046MSR010C120)
        Me.pnl044MSR010C120.Controls.Add(Me.rdo045MSR010C120)
        Me.pnl044MSR010C120.Location = New System.Drawing.Point(228, 110)
        Me.pnl044MSR010C120.Name = "pnl044MSR010C120"
        Me.pnl044MSR010C120.Size = New System.Drawing.Size(380, 59)
        Me.pnl044MSR010C120.TabIndex = 9
        '
        'rdo046MSR010C120
        '
        Me.rdo046MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo046MSR010C120.Name = "rdo046MSR010C120"
        Me.rdo046MSR010C120.Size = New System.Drawing.Size(365, 19)
        Me.rdo046MSR010C120.TabIndex = 11
        Me.rdo046MSR010C120.TabStop = True
        Me.rdo046MSR010C120.Text = "入退院歴を基準にその科歴すべてを検索"
        Me.rdo046MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo045MSR010C120
        '
        Me.rdo045MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo045MSR010C120.Name = "rdo045MSR010C120"
        Me.rdo045MSR010C120.Size = New System.Drawing.Size(365, 19)
        Me.rdo045MSR010C120.TabIndex = 10
        Me.rdo045MSR010C120.TabStop = True
        Me.rdo045MSR010C120.Text = "患者を基準にその入退院歴・科歴をすべて検索"
        Me.rdo045MSR010C120.UseVisualStyleBackColor = True
        '
        'lbl043MSR010C120
        '
        Me.lbl043MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl043MSR010C120.Location = New System.Drawing.Point(203, 132)
        Me.lbl043MSR010C120.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl043MSR010C120.Name = "lbl043MSR010C120"
        Me.lbl043MSR010C120.Size = New System.Drawing.Size(25, 15)
        Me.lbl043MSR010C120.TabIndex = 8
        Me.lbl043MSR010C120.Text = "の"
        Me.lbl043MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl037MSR010C120
        '
        Me.pnl037MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.pnl037MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl037MSR010C120.Controls.Add(Me.rdo042MSR010C120)
        Me.pnl037MSR010C120.Controls.Add(Me.rdo041MSR010C120)
        Me.pnl037MSR010C120.Controls.Add(Me.rdo040MSR010C120)
        Me.pnl037MSR010C120.Controls.Add(Me.rdo039MSR010C120)
        Me.pnl037MSR010C120.Controls.Add(Me.rdo038MSR010C120)
        Me.pnl037MSR010C120.Location = New System.Drawing.Point(90, 70)
        Me.pnl037MSR010C120.Name = "pnl037MSR010C120"
        Me.pnl037MSR010C120.Size = New System.Drawing.Size(110, 140)
        Me.pnl037MSR010C120.TabIndex = 2
        '
        'rdo042MSR010C120
        '
        Me.rdo042MSR010C120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo042MSR010C120.Location = New System.Drawing.Point(5, 113)
        Me.rdo042MSR010C120.Name = "rdo042MSR010C120"
        Me.rdo042MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo042MSR010C120.TabIndex = 7
        Me.rdo042MSR010C120.TabStop = True
        Me.rdo042MSR010C120.Text = "検索５"
        Me.rdo042MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo041MSR010C120
        '
        Me.rdo041MSR010C120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo041MSR010C120.Location = New System.Drawing.Point(5, 86)
        Me.rdo041MSR010C120.Name = "rdo041MSR010C120"
        Me.rdo041MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo041MSR010C120.TabIndex = 6
        Me.rdo041MSR010C120.TabStop = True
        Me.rdo041MSR010C120.Text = "検索４"
        Me.rdo041MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo040MSR010C120
        '
        Me.rdo040MSR010C120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo040MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo040MSR010C120.Name = "rdo040MSR010C120"
        Me.rdo040MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo040MSR010C120.TabIndex = 5
        Me.rdo040MSR010C120.TabStop = True
        Me.rdo040MSR010C120.Text = "検索３"
        Me.rdo040MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo039MSR010C120
        '
        Me.rdo039MSR010C120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo039MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo039MSR010C120.Name = "rdo039MSR010C120"
        Me.rdo039MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo039MSR010C120.TabIndex = 4
        Me.rdo039MSR010C120.TabStop = True
        Me.rdo039MSR010C120.Text = "検索２"
        Me.rdo039MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo038MSR010C120
        '
        Me.rdo038MSR010C120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo038MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo038MSR010C120.Name = "rdo038MSR010C120"
        Me.rdo038MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo038MSR010C120.TabIndex = 3
        Me.rdo038MSR010C120.TabStop = True
        Me.rdo038MSR010C120.Text = "検索１"
        Me.rdo038MSR010C120.UseVisualStyleBackColor = True
        '
        'lbl035MSR010C120
        '
        Me.lbl035MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl035MSR010C120.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl035MSR010C120.Location = New System.Drawing.Point(20, 10)
        Me.lbl035MSR010C120.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl035MSR010C120.Name = "lbl035MSR010C120"
        Me.lbl035MSR010C120.Size = New System.Drawing.Size(300, 23)
        Me.lbl035MSR010C120.TabIndex = 1
        Me.lbl035MSR010C120.Text = "２．全入退院歴・全科歴の検索"
        Me.lbl035MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg047MSR010C120
        '
        Me.tpg047MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.tpg047MSR010C120.Controls.Add(Me.pic049MSR010C120)
        Me.tpg047MSR010C120.Controls.Add(Me.lbl060MSR010C120)
        Me.tpg047MSR010C120.Controls.Add(Me.pnl057MSR010C120)
        Me.tpg047MSR010C120.Controls.Add(Me.lbl056MSR010C120)
        Me.tpg047MSR010C120.Controls.Add(Me.pnl050MSR010C120)
        Me.tpg047MSR010C120.Controls.Add(Me.lbl048MSR010C120)
        Me.tpg047MSR010C120.Location = New System.Drawing.Point(25, 4)
        Me.tpg047MSR010C120.Name = "tpg047MSR010C120"
        Me.tpg047MSR010C120.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg047MSR010C120.Size = New System.Drawing.Size(1111, 432)
        Me.tpg047MSR010C120.TabIndex = 2
        Me.tpg047MSR010C120.Text = "３"
        '
        'pic049MSR010C120
        '
        Me.pic049MSR010C120.ErrorImage = Nothing
        Me.pic049MSR010C120.InitialImage = Nothing
        Me.pic049MSR010C120.Location = New System.Drawing.Point(90, 216)
        Me.pic049MSR010C120.Name = "pic049MSR010C120"
        Me.pic049MSR010C120.Size = New System.Drawing.Size(701, 173)
        Me.pic049MSR010C120.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic049MSR010C120.TabIndex = 13
        Me.pic049MSR010C120.TabStop = False
        '
        'lbl060MSR010C120
        '
        Me.lbl060MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl060MSR010C120.Location = New System.Drawing.Point(501, 132)
        Me.lbl060MSR010C120.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl060MSR010C120.Name = "lbl060MSR010C120"
        Me.lbl060MSR010C120.Size = New System.Drawing.Size(234, 15)
        Me.lbl060MSR010C120.TabIndex = 12
        Me.lbl060MSR010C120.Text = "入退院歴番号のものを検索する"
        Me.lbl060MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl057MSR010C120
        '
        Me.pnl057MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl057MSR010C120.Controls.Add(Me.rdo059MSR010C120)
        Me.pnl057MSR010C120.Controls.Add(Me.rdo058MSR010C120)
        Me.pnl057MSR010C120.Location = New System.Drawing.Point(420, 109)
        Me.pnl057MSR010C120.Name = "pnl057MSR010C120"
        Me.pnl057MSR010C120.Size = New System.Drawing.Size(79, 59)
        Me.pnl057MSR010C120.TabIndex = 9
        '
        'rdo059MSR010C120
        '
        Me.rdo059MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo059MSR010C120.Name = "rdo059MSR010C120"
        Me.rdo059MSR010C120.Size = New System.Drawing.Size(67, 19)
        Me.rdo059MSR010C120.TabIndex = 11
        Me.rdo059MSR010C120.TabStop = True
        Me.rdo059MSR010C120.Text = "最小"
        Me.rdo059MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo058MSR010C120
        '
        Me.rdo058MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo058MSR010C120.Name = "rdo058MSR010C120"
        Me.rdo058MSR010C120.Size = New System.Drawing.Size(67, 19)
        Me.rdo058MSR010C120.TabIndex = 10
        Me.rdo058MSR010C120.TabStop = True
        Me.rdo058MSR010C120.Text = "最大"
        Me.rdo058MSR010C120.UseVisualStyleBackColor = True
        '
        'lbl056MSR010C120
        '
        Me.lbl056MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl056MSR010C120.Location = New System.Drawing.Point(204, 132)
        Me.lbl056MSR010C120.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl056MSR010C120.Name = "lbl056MSR010C120"
        Me.lbl056MSR010C120.Size = New System.Drawing.Size(215, 15)
        Me.lbl056MSR010C120.TabIndex = 8
        Me.lbl056MSR010C120.Text = "の入退院歴の中で患者ごとに"
        Me.lbl056MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl050MSR010C120
        '
        Me.pnl050MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.pnl050MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl050MSR010C120.Controls.Add(Me.rdo055MSR010C120)
        Me.pnl050MSR010C120.Controls.Add(Me.rdo054MSR010C120)
        Me.pnl050MSR010C120.Controls.Add(Me.rdo053MSR010C120)
        Me.pnl050MSR010C120.Controls.Add(Me.rdo052MSR010C120)
        Me.pnl050MSR010C120.Controls.Add(Me.rdo051MSR010C120)
        Me.pnl050MSR010C120.Location = New System.Drawing.Point(90, 70)
        Me.pnl050MSR010C120.Name = "pnl050MSR010C120"
        Me.pnl050MSR010C120.Size = New System.Drawing.Size(110, 140)
        Me.pnl050MSR010C120.TabIndex = 2
        '
        'rdo055MSR010C120
        '
        Me.rdo055MSR010C120.Location = New System.Drawing.Point(5, 113)
        Me.rdo055MSR010C120.Name = "rdo055MSR010C120"
        Me.rdo055MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo055MSR010C120.TabIndex = 7
        Me.rdo055MSR010C120.TabStop = True
        Me.rdo055MSR010C120.Text = "検索５"
        Me.rdo055MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo054MSR010C120
        '
        Me.rdo054MSR010C120.Location = New System.Drawing.Point(5, 86)
        Me.rdo054MSR010C120.Name = "rdo054MSR010C120"
        Me.rdo054MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo054MSR010C120.TabIndex = 6
        Me.rdo054MSR010C120.TabStop = True
        Me.rdo054MSR010C120.Text = "検索４"
        Me.rdo054MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo053MSR010C120
        '
        Me.rdo053MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo053MSR010C120.Name = "rdo053MSR010C120"
        Me.rdo053MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo053MSR010C120.TabIndex = 5
        Me.rdo053MSR010C120.TabStop = True
        Me.rdo053MSR010C120.Text = "検索３"
        Me.rdo053MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo052MSR010C120
        '
        Me.rdo052MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo052MSR010C120.Name = "rdo052MSR010C120"
        Me.rdo052MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo052MSR010C120.TabIndex = 4
        Me.rdo052MSR010C120.TabStop = True
        Me.rdo052MSR010C120.Text = "検索２"
        Me.rdo052MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo051MSR010C120
        '
        Me.rdo051MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo051MSR010C120.Name = "rdo051MSR010C120"
        Me.rdo051MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo051MSR010C120.TabIndex = 3
        Me.rdo051MSR010C120.TabStop = True
        Me.rdo051MSR010C120.Text = "検索１"
        Me.rdo051MSR010C120.UseVisualStyleBackColor = True
        '
        'lbl048MSR010C120
        '
        Me.lbl048MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl048MSR010C120.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl048MSR010C120.Location = New System.Drawing.Point(20, 10)
        Me.lbl048MSR010C120.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl048MSR010C120.Name = "lbl048MSR010C120"
        Me.lbl048MSR010C120.Size = New System.Drawing.Size(320, 23)
        Me.lbl048MSR010C120.TabIndex = 1
        Me.lbl048MSR010C120.Text = "３．最大・最小の入退院歴の検索"
        Me.lbl048MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg061MSR010C120
        '
        Me.tpg061MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.tpg061MSR010C120.Controls.Add(Me.lbl093MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.pnl089MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.lbl088MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.pnl084MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.lbl083MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.lbl079MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.lbl078MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.lbl077MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.num076MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.lbl075MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.pnl070MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.lbl069MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.pnl063MSR010C120)
        Me.tpg061MSR010C120.Controls.Add(Me.lbl062MSR010C120)
        Me.tpg061MSR010C120.Location = New System.Drawing.Point(25, 4)
        Me.tpg061MSR010C120.Name = "tpg061MSR010C120"
        Me.tpg061MSR010C120.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg061MSR010C120.Size = New System.Drawing.Size(1111, 432)
        Me.tpg061MSR010C120.TabIndex = 3
        Me.tpg061MSR010C120.Text = "４"
        '
        'lbl093MSR010C120
        '
        Me.lbl093MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl093MSR010C120.Location = New System.Drawing.Point(586, 261)
        Me.lbl093MSR010C120.Name = "lbl093MSR010C120"
        Me.lbl093MSR010C120.Size = New System.Drawing.Size(250, 15)
        Me.lbl093MSR010C120.TabIndex = 29
        Me.lbl093MSR010C120.Text = "が同一ＩＣＤ１０コードの退院日"
        Me.lbl093MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl089MSR010C120
        '
        Me.pnl089MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.pnl089MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl089MSR010C120.Controls.Add(Me.rdo092MSR010C120)
        Me.pnl089MSR010C120.Controls.Add(Me.rdo091MSR010C120)
        Me.pnl089MSR010C120.Controls.Add(Me.rdo090MSR010C120)
        Me.pnl089MSR010C120.Location = New System.Drawing.Point(477, 253)
        Me.pnl089MSR010C120.Name = "pnl089MSR010C120"
        Me.pnl089MSR010C120.Size = New System.Drawing.Size(107, 86)
        Me.pnl089MSR010C120.TabIndex = 25
        '
        'rdo092MSR010C120
        '
        Me.rdo092MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo092MSR010C120.Name = "rdo092MSR010C120"
        Me.rdo092MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo092MSR010C120.TabIndex = 28
        Me.rdo092MSR010C120.Text = "１位"
        Me.rdo092MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo091MSR010C120
        '
        Me.rdo091MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo091MSR010C120.Name = "rdo091MSR010C120"
        Me.rdo091MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo091MSR010C120.TabIndex = 27
        Me.rdo091MSR010C120.Text = "入院契機"
        Me.rdo091MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo090MSR010C120
        '
        Me.rdo090MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo090MSR010C120.Name = "rdo090MSR010C120"
        Me.rdo090MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo090MSR010C120.TabIndex = 26
        Me.rdo090MSR010C120.Text = "主病名"
        Me.rdo090MSR010C120.UseVisualStyleBackColor = True
        '
        'lbl088MSR010C120
        '
        Me.lbl088MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl088MSR010C120.Location = New System.Drawing.Point(340, 262)
        Me.lbl088MSR010C120.Name = "lbl088MSR010C120"
        Me.lbl088MSR010C120.Size = New System.Drawing.Size(135, 15)
        Me.lbl088MSR010C120.TabIndex = 24
        Me.lbl088MSR010C120.Text = "と前回入退院歴の"
        Me.lbl088MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl084MSR010C120
        '
        Me.pnl084MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.pnl084MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl084MSR010C120.Controls.Add(Me.rdo087MSR010C120)
        Me.pnl084MSR010C120.Controls.Add(Me.rdo086MSR010C120)
        Me.pnl084MSR010C120.Controls.Add(Me.rdo085MSR010C120)
        Me.pnl084MSR010C120.Location = New System.Drawing.Point(231, 253)
        Me.pnl084MSR010C120.Name = "pnl084MSR010C120"
        Me.pnl084MSR010C120.Size = New System.Drawing.Size(107, 86)
        Me.pnl084MSR010C120.TabIndex = 20
        '
        'rdo087MSR010C120
        '
        Me.rdo087MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo087MSR010C120.Name = "rdo087MSR010C120"
        Me.rdo087MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo087MSR010C120.TabIndex = 23
        Me.rdo087MSR010C120.Text = "１位"
        Me.rdo087MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo086MSR010C120
        '
        Me.rdo086MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo086MSR010C120.Name = "rdo086MSR010C120"
        Me.rdo086MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo086MSR010C120.TabIndex = 22
        Me.rdo086MSR010C120.Text = "入院契機"
        Me.rdo086MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo085MSR010C120
        '
        Me.rdo085MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo085MSR010C120.Name = "rdo085MSR010C120"
        Me.rdo085MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo085MSR010C120.TabIndex = 21
        Me.rdo085MSR010C120.Text = "主病名"
        Me.rdo085MSR010C120.UseVisualStyleBackColor = True
        '
        'lbl083MSR010C120
        '
        Me.lbl083MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl083MSR010C120.Location = New System.Drawing.Point(108, 262)
        Me.lbl083MSR010C120.Name = "lbl083MSR010C120"
        Me.lbl083MSR010C120.Size = New System.Drawing.Size(120, 15)
        Me.lbl083MSR010C120.TabIndex = 19
        Me.lbl083MSR010C120.Text = "今回入退院歴の"
        Me.lbl083MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl079MSR010C120
        '
        Me.lbl079MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl079MSR010C120.Location = New System.Drawing.Point(93, 236)
        Me.lbl079MSR010C120.Name = "lbl079MSR010C120"
        Me.lbl079MSR010C120.Size = New System.Drawing.Size(40, 15)
        Me.lbl079MSR010C120.TabIndex = 18
        Me.lbl079MSR010C120.Text = "(*1)"
        Me.lbl079MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl078MSR010C120
        '
        Me.lbl078MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl078MSR010C120.Location = New System.Drawing.Point(770, 132)
        Me.lbl078MSR010C120.Name = "lbl078MSR010C120"
        Me.lbl078MSR010C120.Size = New System.Drawing.Size(170, 15)
        Me.lbl078MSR010C120.TabIndex = 17
        Me.lbl078MSR010C120.Text = "の入退院歴を検索する"
        Me.lbl078MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl077MSR010C120
        '
        Me.lbl077MSR010C120.Location = New System.Drawing.Point(752, 132)
        Me.lbl077MSR010C120.Name = "lbl077MSR010C120"
        Me.lbl077MSR010C120.Size = New System.Drawing.Size(23, 15)
        Me.lbl077MSR010C120.TabIndex = 16
        Me.lbl077MSR010C120.Text = "日"
        '
        'num076MSR010C120
        '
        Me.num076MSR010C120.BackColor = System.Drawing.SystemColors.Window
        Me.num076MSR010C120.CommaFormat = True
        Me.num076MSR010C120.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num076MSR010C120.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num076MSR010C120.Location = New System.Drawing.Point(685, 129)
        Me.num076MSR010C120.Maximum = "9999"
        Me.num076MSR010C120.MaxLength = 5
        Me.num076MSR010C120.Minimum = "0"
        Me.num076MSR010C120.Name = "num076MSR010C120"
        Me.num076MSR010C120.Size = New System.Drawing.Size(65, 22)
        Me.num076MSR010C120.TabIndex = 15
        Me.num076MSR010C120.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl075MSR010C120
        '
        Me.lbl075MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl075MSR010C120.Location = New System.Drawing.Point(658, 132)
        Me.lbl075MSR010C120.Name = "lbl075MSR010C120"
        Me.lbl075MSR010C120.Size = New System.Drawing.Size(25, 15)
        Me.lbl075MSR010C120.TabIndex = 14
        Me.lbl075MSR010C120.Text = "≦"
        Me.lbl075MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl070MSR010C120
        '
        Me.pnl070MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl070MSR010C120.Controls.Add(Me.rdo074MSR010C120)
        Me.pnl070MSR010C120.Controls.Add(Me.rdo073MSR010C120)
        Me.pnl070MSR010C120.Controls.Add(Me.rdo072MSR010C120)
        Me.pnl070MSR010C120.Controls.Add(Me.rdo071MSR010C120)
        Me.pnl070MSR010C120.Location = New System.Drawing.Point(315, 82)
        Me.pnl070MSR010C120.Name = "pnl070MSR010C120"
        Me.pnl070MSR010C120.Size = New System.Drawing.Size(342, 115)
        Me.pnl070MSR010C120.TabIndex = 9
        '
        'rdo074MSR010C120
        '
        Me.rdo074MSR010C120.Location = New System.Drawing.Point(5, 86)
        Me.rdo074MSR010C120.Name = "rdo074MSR010C120"
        Me.rdo074MSR010C120.Size = New System.Drawing.Size(320, 19)
        Me.rdo074MSR010C120.TabIndex = 13
        Me.rdo074MSR010C120.Text = "同一疾病の過去の入退院歴の退院日(*1)"
        Me.rdo074MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo073MSR010C120
        '
        Me.rdo073MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo073MSR010C120.Name = "rdo073MSR010C120"
        Me.rdo073MSR010C120.Size = New System.Drawing.Size(320, 19)
        Me.rdo073MSR010C120.TabIndex = 12
        Me.rdo073MSR010C120.Text = "入退院情報の中の同一疾病前回退院日"
        Me.rdo073MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo072MSR010C120
        '
        Me.rdo072MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo072MSR010C120.Name = "rdo072MSR010C120"
        Me.rdo072MSR010C120.Size = New System.Drawing.Size(320, 19)
        Me.rdo072MSR010C120.TabIndex = 11
        Me.rdo072MSR010C120.Text = "入退院情報の中の前回退院日"
        Me.rdo072MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo071MSR010C120
        '
        Me.rdo071MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo071MSR010C120.Name = "rdo071MSR010C120"
        Me.rdo071MSR010C120.Size = New System.Drawing.Size(320, 19)
        Me.rdo071MSR010C120.TabIndex = 10
        Me.rdo071MSR010C120.Text = "一回前の入退院歴の退院日"
        Me.rdo071MSR010C120.UseVisualStyleBackColor = True
        '
        'lbl069MSR010C120
        '
        Me.lbl069MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl069MSR010C120.Location = New System.Drawing.Point(203, 132)
        Me.lbl069MSR010C120.Name = "lbl069MSR010C120"
        Me.lbl069MSR010C120.Size = New System.Drawing.Size(105, 15)
        Me.lbl069MSR010C120.TabIndex = 8
        Me.lbl069MSR010C120.Text = "の入院日　－"
        Me.lbl069MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl063MSR010C120
        '
        Me.pnl063MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.pnl063MSR010C120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl063MSR010C120.Controls.Add(Me.rdo068MSR010C120)
        Me.pnl063MSR010C120.Controls.Add(Me.rdo067MSR010C120)
        Me.pnl063MSR010C120.Controls.Add(Me.rdo066MSR010C120)
        Me.pnl063MSR010C120.Controls.Add(Me.rdo065MSR010C120)
        Me.pnl063MSR010C120.Controls.Add(Me.rdo064MSR010C120)
        Me.pnl063MSR010C120.Location = New System.Drawing.Point(90, 70)
        Me.pnl063MSR010C120.Name = "pnl063MSR010C120"
        Me.pnl063MSR010C120.Size = New System.Drawing.Size(110, 140)
        Me.pnl063MSR010C120.TabIndex = 2
        '
        'rdo068MSR010C120
        '
        Me.rdo068MSR010C120.Location = New System.Drawing.Point(5, 113)
        Me.rdo068MSR010C120.Name = "rdo068MSR010C120"
        Me.rdo068MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo068MSR010C120.TabIndex = 7
        Me.rdo068MSR010C120.Text = "検索５"
        Me.rdo068MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo067MSR010C120
        '
        Me.rdo067MSR010C120.Location = New System.Drawing.Point(5, 86)
        Me.rdo067MSR010C120.Name = "rdo067MSR010C120"
        Me.rdo067MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo067MSR010C120.TabIndex = 6
        Me.rdo067MSR010C120.Text = "検索４"
        Me.rdo067MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo066MSR010C120
        '
        Me.rdo066MSR010C120.Location = New System.Drawing.Point(5, 59)
        Me.rdo066MSR010C120.Name = "rdo066MSR010C120"
        Me.rdo066MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo066MSR010C120.TabIndex = 5
        Me.rdo066MSR010C120.Text = "検索３"
        Me.rdo066MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo065MSR010C120
        '
        Me.rdo065MSR010C120.Location = New System.Drawing.Point(5, 32)
        Me.rdo065MSR010C120.Name = "rdo065MSR010C120"
        Me.rdo065MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo065MSR010C120.TabIndex = 4
        Me.rdo065MSR010C120.Text = "検索２"
        Me.rdo065MSR010C120.UseVisualStyleBackColor = True
        '
        'rdo064MSR010C120
        '
        Me.rdo064MSR010C120.Location = New System.Drawing.Point(5, 5)
        Me.rdo064MSR010C120.Name = "rdo064MSR010C120"
        Me.rdo064MSR010C120.Size = New System.Drawing.Size(90, 19)
        Me.rdo064MSR010C120.TabIndex = 3
        Me.rdo064MSR010C120.Text = "検索１"
        Me.rdo064MSR010C120.UseVisualStyleBackColor = True
        '
        'lbl062MSR010C120
        '
        Me.lbl062MSR010C120.BackColor = System.Drawing.SystemColors.Control
        Me.lbl062MSR010C120.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl062MSR010C120.Location = New System.Drawing.Point(20, 10)
        Me.lbl062MSR010C120.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl062MSR010C120.Name = "lbl062MSR010C120"
        Me.lbl062MSR010C120.Size = New System.Drawing.Size(150, 23)
        Me.lbl062MSR010C120.TabIndex = 1
        Me.lbl062MSR010C120.Text = "４．再入院検索"
        Me.lbl062MSR010C120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSR010C120
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = " 再検索"
        Me.InitRadioBtn = New String() {"rdo007MSR010C120", "rdo009MSR010C120", "rdo015MSR010C120", "rdo022MSR010C120", "rdo029MSR010C120", "rdo038MSR010C120", "rdo045MSR010C120", "rdo051MSR010C120", "rdo058MSR010C120", "rdo064MSR010C120", "rdo071MSR010C120", "rdo085MSR010C120", "rdo090MSR010C120"}
        Me.Name = "MSR010C120"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C120.ResumeLayout(False)
        Me.tpg001MSR010C120.PerformLayout()
        Me.pnl028MSR010C120.ResumeLayout(False)
        Me.pnl021MSR010C120.ResumeLayout(False)
        Me.pnl014MSR010C120.ResumeLayout(False)
        Me.pnl008MSR010C120.ResumeLayout(False)
        Me.pnl004MSR010C120.ResumeLayout(False)
        CType(Me.pic003MSR010C120, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg034MSR010C120.ResumeLayout(False)
        Me.tpg034MSR010C120.PerformLayout()
        CType(Me.pic036MSR010C120, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl044MSR010C120.ResumeLayout(False)
        Me.pnl037MSR010C120.ResumeLayout(False)
        Me.tpg047MSR010C120.ResumeLayout(False)
        Me.tpg047MSR010C120.PerformLayout()
        CType(Me.pic049MSR010C120, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl057MSR010C120.ResumeLayout(False)
        Me.pnl050MSR010C120.ResumeLayout(False)
        Me.tpg061MSR010C120.ResumeLayout(False)
        Me.tpg061MSR010C120.PerformLayout()
        Me.pnl089MSR010C120.ResumeLayout(False)
        Me.pnl084MSR010C120.ResumeLayout(False)
        Me.pnl070MSR010C120.ResumeLayout(False)
        Me.pnl063MSR010C120.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
