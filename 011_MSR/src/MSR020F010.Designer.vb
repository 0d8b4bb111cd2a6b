Partial Class MSR020F010
    Inherits MSR000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl001MSR020F010 = New System.Windows.Forms.Label()
        Me.lbl003MSR020F010 = New System.Windows.Forms.Label()
        Me.lbl002MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl004MSR020F010 = New System.Windows.Forms.Panel()
        Me.lbl006MSR020F010 = New System.Windows.Forms.Label()
        Me.lbl005MSR020F010 = New System.Windows.Forms.Label()
        Me.btn007MSR020F010 = New System.Windows.Forms.Button()
        Me.pnl008MSR020F010 = New System.Windows.Forms.Panel()
        Me.lbl010MSR020F010 = New System.Windows.Forms.Label()
        Me.lbl009MSR020F010 = New System.Windows.Forms.Label()
        Me.btn011MSR020F010 = New System.Windows.Forms.Button()
        Me.pnl012MSR020F010 = New System.Windows.Forms.Panel()
        Me.lbl014MSR020F010 = New System.Windows.Forms.Label()
        Me.lbl013MSR020F010 = New System.Windows.Forms.Label()
        Me.btn015MSR020F010 = New System.Windows.Forms.Button()
        Me.pnl016MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn020MSR020F010 = New System.Windows.Forms.Button()
        Me.btn019MSR020F010 = New System.Windows.Forms.Button()
        Me.btn018MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl017MSR020F010 = New System.Windows.Forms.Label()
        Me.lbl022MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl021MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn025MSR020F010 = New System.Windows.Forms.Button()
        Me.btn024MSR020F010 = New System.Windows.Forms.Button()
        Me.btn023MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl027MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl026MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn029MSR020F010 = New System.Windows.Forms.Button()
        Me.btn028MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl031MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl030MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn033MSR020F010 = New System.Windows.Forms.Button()
        Me.btn032MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl035MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl034MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn036MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl038MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl037MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn039MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl041MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl040MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn043MSR020F010 = New System.Windows.Forms.Button()
        Me.btn042MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl045MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl044MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn046MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl048MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl047MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn050MSR020F010 = New System.Windows.Forms.Button()
        Me.btn049MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl052MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl051MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn054MSR020F010 = New System.Windows.Forms.Button()
        Me.btn053MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl056MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl055MSR020F010 = New System.Windows.Forms.Panel()
        Me.cmb057MSR020F010 = New TELREMEX.BT_MultiComboBox()
        Me.btn058MSR020F010 = New System.Windows.Forms.Button()
        Me.lbl060MSR020F010 = New System.Windows.Forms.Label()
        Me.lbl066MSR020F010 = New System.Windows.Forms.Label()
        Me.lbl076MSR020F010 = New System.Windows.Forms.Label()
        Me.pnl077MSR020F010 = New System.Windows.Forms.Panel()
        Me.chk089MSR020F010 = New TELREMEX.BT_CheckBox()
        Me.chk082MSR020F010 = New TELREMEX.BT_CheckBox()
        Me.chk081MSR020F010 = New TELREMEX.BT_CheckBox()
        Me.chk080MSR020F010 = New TELREMEX.BT_CheckBox()
        Me.chk079MSR020F010 = New TELREMEX.BT_CheckBox()
        Me.chk078MSR020F010 = New TELREMEX.BT_CheckBox()
        Me.btn088MSR020F010 = New System.Windows.Forms.Button()
        Me.btn087MSR020F010 = New System.Windows.Forms.Button()
        Me.btn086MSR020F010 = New System.Windows.Forms.Button()
        Me.btn085MSR020F010 = New System.Windows.Forms.Button()
        Me.btn084MSR020F010 = New System.Windows.Forms.Button()
        Me.btn083MSR020F010 = New System.Windows.Forms.Button()
        Me.sha000MSR020F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin0100MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin099MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin098MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin097MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin096MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin095MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin094MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin093MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin092MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin090MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin091MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin075MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin074MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin073MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin072MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin071MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin070MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin068MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin069MSR020F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.btn067MSR020F010 = New System.Windows.Forms.Button()
        Me.pnl065MSR020F010 = New System.Windows.Forms.Panel()
        Me.btn062MSR020F010 = New System.Windows.Forms.Button()
        Me.cmb061MSR020F010 = New TELREMEX.BT_MultiComboBox()
        Me.btn063MSR020F010 = New System.Windows.Forms.Button()
        Me.btn064MSR020F010 = New System.Windows.Forms.Button()
        Me.pnl059MSR020F010 = New System.Windows.Forms.Panel()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.pnl004MSR020F010.SuspendLayout()
        Me.pnl008MSR020F010.SuspendLayout()
        Me.pnl012MSR020F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004MSR000F010
        '
        Me.btn004MSR000F010.Location = New System.Drawing.Point(738, 8)
        Me.btn004MSR000F010.Text = "検索へ(F12)"
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F010.Text = "一 覧 メ ニ ュ ー"
        '
        'pnl001MSR000F010
        '
        Me.pnl001MSR000F010.Size = New System.Drawing.Size(831, 55)
        '
        'btn005MSR000F010
        '
        Me.btn005MSR000F010.Location = New System.Drawing.Point(648, 8)
        Me.btn005MSR000F010.Visible = False
        '
        'lbl001MSR020F010
        '
        Me.lbl001MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001MSR020F010.Location = New System.Drawing.Point(630, 70)
        Me.lbl001MSR020F010.Name = "lbl001MSR020F010"
        Me.lbl001MSR020F010.Size = New System.Drawing.Size(78, 21)
        Me.lbl001MSR020F010.TabIndex = 0
        Me.lbl001MSR020F010.Text = "処理日時"
        Me.lbl001MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl003MSR020F010
        '
        Me.lbl003MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003MSR020F010.Location = New System.Drawing.Point(731, 92)
        Me.lbl003MSR020F010.Name = "lbl003MSR020F010"
        Me.lbl003MSR020F010.Size = New System.Drawing.Size(83, 21)
        Me.lbl003MSR020F010.TabIndex = 0
        Me.lbl003MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl002MSR020F010
        '
        Me.lbl002MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl002MSR020F010.Location = New System.Drawing.Point(630, 92)
        Me.lbl002MSR020F010.Name = "lbl002MSR020F010"
        Me.lbl002MSR020F010.Size = New System.Drawing.Size(98, 21)
        Me.lbl002MSR020F010.TabIndex = 0
        Me.lbl002MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl004MSR020F010
        '
        Me.pnl004MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl004MSR020F010.Controls.Add(Me.lbl006MSR020F010)
        Me.pnl004MSR020F010.Controls.Add(Me.lbl005MSR020F010)
        Me.pnl004MSR020F010.Location = New System.Drawing.Point(180, 70)
        Me.pnl004MSR020F010.Name = "pnl004MSR020F010"
        Me.pnl004MSR020F010.Size = New System.Drawing.Size(307, 43)
        Me.pnl004MSR020F010.TabIndex = 0
        '
        'lbl006MSR020F010
        '
        Me.lbl006MSR020F010.AutoEllipsis = True
        Me.lbl006MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl006MSR020F010.Location = New System.Drawing.Point(130, 10)
        Me.lbl006MSR020F010.Name = "lbl006MSR020F010"
        Me.lbl006MSR020F010.Size = New System.Drawing.Size(82, 23)
        Me.lbl006MSR020F010.TabIndex = 0
        Me.lbl006MSR020F010.Text = "0"
        Me.lbl006MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl005MSR020F010
        '
        Me.lbl005MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl005MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl005MSR020F010.ForeColor = System.Drawing.Color.Purple
        Me.lbl005MSR020F010.Location = New System.Drawing.Point(10, 10)
        Me.lbl005MSR020F010.Name = "lbl005MSR020F010"
        Me.lbl005MSR020F010.Size = New System.Drawing.Size(120, 23)
        Me.lbl005MSR020F010.TabIndex = 0
        Me.lbl005MSR020F010.Text = "患者"
        Me.lbl005MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn007MSR020F010
        '
        Me.btn007MSR020F010.Location = New System.Drawing.Point(393, 81)
        Me.btn007MSR020F010.Name = "btn007MSR020F010"
        Me.btn007MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn007MSR020F010.TabIndex = 0
        Me.btn007MSR020F010.Text = "すべて"
        Me.btn007MSR020F010.UseVisualStyleBackColor = True
        '
        'pnl008MSR020F010
        '
        Me.pnl008MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl008MSR020F010.Controls.Add(Me.lbl010MSR020F010)
        Me.pnl008MSR020F010.Controls.Add(Me.lbl009MSR020F010)
        Me.pnl008MSR020F010.Location = New System.Drawing.Point(180, 119)
        Me.pnl008MSR020F010.Name = "pnl008MSR020F010"
        Me.pnl008MSR020F010.Size = New System.Drawing.Size(307, 43)
        Me.pnl008MSR020F010.TabIndex = 0
        '
        'lbl010MSR020F010
        '
        Me.lbl010MSR020F010.AutoEllipsis = True
        Me.lbl010MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010MSR020F010.Location = New System.Drawing.Point(130, 10)
        Me.lbl010MSR020F010.Name = "lbl010MSR020F010"
        Me.lbl010MSR020F010.Size = New System.Drawing.Size(82, 23)
        Me.lbl010MSR020F010.TabIndex = 0
        Me.lbl010MSR020F010.Text = "0"
        Me.lbl010MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl009MSR020F010
        '
        Me.lbl009MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl009MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl009MSR020F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl009MSR020F010.Location = New System.Drawing.Point(10, 10)
        Me.lbl009MSR020F010.Name = "lbl009MSR020F010"
        Me.lbl009MSR020F010.Size = New System.Drawing.Size(120, 23)
        Me.lbl009MSR020F010.TabIndex = 0
        Me.lbl009MSR020F010.Text = "入退院"
        Me.lbl009MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn011MSR020F010
        '
        Me.btn011MSR020F010.Location = New System.Drawing.Point(393, 130)
        Me.btn011MSR020F010.Name = "btn011MSR020F010"
        Me.btn011MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn011MSR020F010.TabIndex = 1
        Me.btn011MSR020F010.Text = "すべて"
        Me.btn011MSR020F010.UseVisualStyleBackColor = True
        '
        'pnl012MSR020F010
        '
        Me.pnl012MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl012MSR020F010.Controls.Add(Me.lbl014MSR020F010)
        Me.pnl012MSR020F010.Controls.Add(Me.lbl013MSR020F010)
        Me.pnl012MSR020F010.Location = New System.Drawing.Point(180, 168)
        Me.pnl012MSR020F010.Name = "pnl012MSR020F010"
        Me.pnl012MSR020F010.Size = New System.Drawing.Size(307, 43)
        Me.pnl012MSR020F010.TabIndex = 0
        '
        'lbl014MSR020F010
        '
        Me.lbl014MSR020F010.AutoEllipsis = True
        Me.lbl014MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl014MSR020F010.Location = New System.Drawing.Point(130, 10)
        Me.lbl014MSR020F010.Name = "lbl014MSR020F010"
        Me.lbl014MSR020F010.Size = New System.Drawing.Size(82, 23)
        Me.lbl014MSR020F010.TabIndex = 0
        Me.lbl014MSR020F010.Text = "0"
        Me.lbl014MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl013MSR020F010
        '
        Me.lbl013MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl013MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl013MSR020F010.ForeColor = System.Drawing.Color.Fuchsia
        Me.lbl013MSR020F010.Location = New System.Drawing.Point(10, 10)
        Me.lbl013MSR020F010.Name = "lbl013MSR020F010"
        Me.lbl013MSR020F010.Size = New System.Drawing.Size(120, 23)
        Me.lbl013MSR020F010.TabIndex = 0
        Me.lbl013MSR020F010.Text = "科歴"
        Me.lbl013MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn015MSR020F010
        '
        Me.btn015MSR020F010.Location = New System.Drawing.Point(393, 179)
        Me.btn015MSR020F010.Name = "btn015MSR020F010"
        Me.btn015MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn015MSR020F010.TabIndex = 2
        Me.btn015MSR020F010.Text = "すべて"
        Me.btn015MSR020F010.UseVisualStyleBackColor = True
        '
        'pnl016MSR020F010
        '
        Me.pnl016MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl016MSR020F010.Location = New System.Drawing.Point(20, 240)
        Me.pnl016MSR020F010.Name = "pnl016MSR020F010"
        Me.pnl016MSR020F010.Size = New System.Drawing.Size(105, 115)
        Me.pnl016MSR020F010.TabIndex = 0
        '
        'btn020MSR020F010
        '
        Me.btn020MSR020F010.Enabled = False
        Me.btn020MSR020F010.Location = New System.Drawing.Point(30, 321)
        Me.btn020MSR020F010.Name = "btn020MSR020F010"
        Me.btn020MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn020MSR020F010.TabIndex = 5
        Me.btn020MSR020F010.Text = "条件"
        Me.btn020MSR020F010.UseVisualStyleBackColor = True
        '
        'btn019MSR020F010
        '
        Me.btn019MSR020F010.Location = New System.Drawing.Point(30, 291)
        Me.btn019MSR020F010.Name = "btn019MSR020F010"
        Me.btn019MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn019MSR020F010.TabIndex = 4
        Me.btn019MSR020F010.Text = "すべて"
        Me.btn019MSR020F010.UseVisualStyleBackColor = True
        '
        'btn018MSR020F010
        '
        Me.btn018MSR020F010.Location = New System.Drawing.Point(30, 261)
        Me.btn018MSR020F010.Name = "btn018MSR020F010"
        Me.btn018MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn018MSR020F010.TabIndex = 3
        Me.btn018MSR020F010.Text = "主病名"
        Me.btn018MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl017MSR020F010
        '
        Me.lbl017MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl017MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl017MSR020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl017MSR020F010.Location = New System.Drawing.Point(30, 229)
        Me.lbl017MSR020F010.Name = "lbl017MSR020F010"
        Me.lbl017MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl017MSR020F010.TabIndex = 0
        Me.lbl017MSR020F010.Text = "病名"
        Me.lbl017MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl022MSR020F010
        '
        Me.lbl022MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.lbl022MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl022MSR020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl022MSR020F010.Location = New System.Drawing.Point(160, 229)
        Me.lbl022MSR020F010.Name = "lbl022MSR020F010"
        Me.lbl022MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl022MSR020F010.TabIndex = 0
        Me.lbl022MSR020F010.Text = "手術"
        Me.lbl022MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl021MSR020F010
        '
        Me.pnl021MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl021MSR020F010.Location = New System.Drawing.Point(150, 240)
        Me.pnl021MSR020F010.Name = "pnl021MSR020F010"
        Me.pnl021MSR020F010.Size = New System.Drawing.Size(105, 115)
        Me.pnl021MSR020F010.TabIndex = 0
        '
        'btn025MSR020F010
        '
        Me.btn025MSR020F010.Enabled = False
        Me.btn025MSR020F010.Location = New System.Drawing.Point(160, 321)
        Me.btn025MSR020F010.Name = "btn025MSR020F010"
        Me.btn025MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn025MSR020F010.TabIndex = 8
        Me.btn025MSR020F010.Text = "条件"
        Me.btn025MSR020F010.UseVisualStyleBackColor = True
        '
        'btn024MSR020F010
        '
        Me.btn024MSR020F010.Location = New System.Drawing.Point(160, 291)
        Me.btn024MSR020F010.Name = "btn024MSR020F010"
        Me.btn024MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn024MSR020F010.TabIndex = 7
        Me.btn024MSR020F010.Text = "すべて"
        Me.btn024MSR020F010.UseVisualStyleBackColor = True
        '
        'btn023MSR020F010
        '
        Me.btn023MSR020F010.Location = New System.Drawing.Point(160, 261)
        Me.btn023MSR020F010.Name = "btn023MSR020F010"
        Me.btn023MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn023MSR020F010.TabIndex = 6
        Me.btn023MSR020F010.Text = "主手術"
        Me.btn023MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl027MSR020F010
        '
        Me.lbl027MSR020F010.BackColor = System.Drawing.Color.Yellow
        Me.lbl027MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl027MSR020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl027MSR020F010.Location = New System.Drawing.Point(290, 229)
        Me.lbl027MSR020F010.Name = "lbl027MSR020F010"
        Me.lbl027MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl027MSR020F010.TabIndex = 0
        Me.lbl027MSR020F010.Text = "治療処置"
        Me.lbl027MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl026MSR020F010
        '
        Me.pnl026MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl026MSR020F010.Location = New System.Drawing.Point(280, 240)
        Me.pnl026MSR020F010.Name = "pnl026MSR020F010"
        Me.pnl026MSR020F010.Size = New System.Drawing.Size(105, 85)
        Me.pnl026MSR020F010.TabIndex = 0
        '
        'btn029MSR020F010
        '
        Me.btn029MSR020F010.Enabled = False
        Me.btn029MSR020F010.Location = New System.Drawing.Point(290, 291)
        Me.btn029MSR020F010.Name = "btn029MSR020F010"
        Me.btn029MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn029MSR020F010.TabIndex = 10
        Me.btn029MSR020F010.Text = "条件"
        Me.btn029MSR020F010.UseVisualStyleBackColor = True
        '
        'btn028MSR020F010
        '
        Me.btn028MSR020F010.Location = New System.Drawing.Point(290, 261)
        Me.btn028MSR020F010.Name = "btn028MSR020F010"
        Me.btn028MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn028MSR020F010.TabIndex = 9
        Me.btn028MSR020F010.Text = "すべて"
        Me.btn028MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl031MSR020F010
        '
        Me.lbl031MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl031MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl031MSR020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl031MSR020F010.Location = New System.Drawing.Point(420, 229)
        Me.lbl031MSR020F010.Name = "lbl031MSR020F010"
        Me.lbl031MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl031MSR020F010.TabIndex = 0
        Me.lbl031MSR020F010.Text = "検査"
        Me.lbl031MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl030MSR020F010
        '
        Me.pnl030MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl030MSR020F010.Location = New System.Drawing.Point(410, 240)
        Me.pnl030MSR020F010.Name = "pnl030MSR020F010"
        Me.pnl030MSR020F010.Size = New System.Drawing.Size(105, 85)
        Me.pnl030MSR020F010.TabIndex = 0
        '
        'btn033MSR020F010
        '
        Me.btn033MSR020F010.Enabled = False
        Me.btn033MSR020F010.Location = New System.Drawing.Point(420, 291)
        Me.btn033MSR020F010.Name = "btn033MSR020F010"
        Me.btn033MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn033MSR020F010.TabIndex = 12
        Me.btn033MSR020F010.Text = "条件"
        Me.btn033MSR020F010.UseVisualStyleBackColor = True
        '
        'btn032MSR020F010
        '
        Me.btn032MSR020F010.Location = New System.Drawing.Point(420, 261)
        Me.btn032MSR020F010.Name = "btn032MSR020F010"
        Me.btn032MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn032MSR020F010.TabIndex = 11
        Me.btn032MSR020F010.Text = "すべて"
        Me.btn032MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl035MSR020F010
        '
        Me.lbl035MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.lbl035MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl035MSR020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl035MSR020F010.Location = New System.Drawing.Point(290, 379)
        Me.lbl035MSR020F010.Name = "lbl035MSR020F010"
        Me.lbl035MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl035MSR020F010.TabIndex = 0
        Me.lbl035MSR020F010.Text = "補足１"
        Me.lbl035MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl034MSR020F010
        '
        Me.pnl034MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl034MSR020F010.Location = New System.Drawing.Point(280, 390)
        Me.pnl034MSR020F010.Name = "pnl034MSR020F010"
        Me.pnl034MSR020F010.Size = New System.Drawing.Size(105, 55)
        Me.pnl034MSR020F010.TabIndex = 0
        '
        'btn036MSR020F010
        '
        Me.btn036MSR020F010.Location = New System.Drawing.Point(290, 411)
        Me.btn036MSR020F010.Name = "btn036MSR020F010"
        Me.btn036MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn036MSR020F010.TabIndex = 20
        Me.btn036MSR020F010.Text = "すべて"
        Me.btn036MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl038MSR020F010
        '
        Me.lbl038MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lbl038MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl038MSR020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl038MSR020F010.Location = New System.Drawing.Point(420, 379)
        Me.lbl038MSR020F010.Name = "lbl038MSR020F010"
        Me.lbl038MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl038MSR020F010.TabIndex = 0
        Me.lbl038MSR020F010.Text = "補足２"
        Me.lbl038MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl037MSR020F010
        '
        Me.pnl037MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl037MSR020F010.Location = New System.Drawing.Point(410, 390)
        Me.pnl037MSR020F010.Name = "pnl037MSR020F010"
        Me.pnl037MSR020F010.Size = New System.Drawing.Size(105, 55)
        Me.pnl037MSR020F010.TabIndex = 0
        '
        'btn039MSR020F010
        '
        Me.btn039MSR020F010.Location = New System.Drawing.Point(420, 411)
        Me.btn039MSR020F010.Name = "btn039MSR020F010"
        Me.btn039MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn039MSR020F010.TabIndex = 21
        Me.btn039MSR020F010.Text = "すべて"
        Me.btn039MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl041MSR020F010
        '
        Me.lbl041MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl041MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl041MSR020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl041MSR020F010.Location = New System.Drawing.Point(552, 229)
        Me.lbl041MSR020F010.Name = "lbl041MSR020F010"
        Me.lbl041MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl041MSR020F010.TabIndex = 0
        Me.lbl041MSR020F010.Text = "ｸﾘﾆｶﾙﾊﾟｽ"
        Me.lbl041MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl040MSR020F010
        '
        Me.pnl040MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl040MSR020F010.Location = New System.Drawing.Point(541, 240)
        Me.pnl040MSR020F010.Name = "pnl040MSR020F010"
        Me.pnl040MSR020F010.Size = New System.Drawing.Size(105, 85)
        Me.pnl040MSR020F010.TabIndex = 0
        '
        'btn043MSR020F010
        '
        Me.btn043MSR020F010.Enabled = False
        Me.btn043MSR020F010.Location = New System.Drawing.Point(553, 291)
        Me.btn043MSR020F010.Name = "btn043MSR020F010"
        Me.btn043MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn043MSR020F010.TabIndex = 14
        Me.btn043MSR020F010.Text = "条件"
        Me.btn043MSR020F010.UseVisualStyleBackColor = True
        '
        'btn042MSR020F010
        '
        Me.btn042MSR020F010.Location = New System.Drawing.Point(553, 261)
        Me.btn042MSR020F010.Name = "btn042MSR020F010"
        Me.btn042MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn042MSR020F010.TabIndex = 13
        Me.btn042MSR020F010.Text = "すべて"
        Me.btn042MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl045MSR020F010
        '
        Me.lbl045MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl045MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl045MSR020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl045MSR020F010.Location = New System.Drawing.Point(30, 379)
        Me.lbl045MSR020F010.Name = "lbl045MSR020F010"
        Me.lbl045MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl045MSR020F010.TabIndex = 0
        Me.lbl045MSR020F010.Text = "分娩"
        Me.lbl045MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl044MSR020F010
        '
        Me.pnl044MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl044MSR020F010.Location = New System.Drawing.Point(20, 390)
        Me.pnl044MSR020F010.Name = "pnl044MSR020F010"
        Me.pnl044MSR020F010.Size = New System.Drawing.Size(105, 55)
        Me.pnl044MSR020F010.TabIndex = 0
        '
        'btn046MSR020F010
        '
        Me.btn046MSR020F010.Location = New System.Drawing.Point(30, 411)
        Me.btn046MSR020F010.Name = "btn046MSR020F010"
        Me.btn046MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn046MSR020F010.TabIndex = 15
        Me.btn046MSR020F010.Text = "すべて"
        Me.btn046MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl048MSR020F010
        '
        Me.lbl048MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl048MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl048MSR020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl048MSR020F010.Location = New System.Drawing.Point(30, 449)
        Me.lbl048MSR020F010.Name = "lbl048MSR020F010"
        Me.lbl048MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl048MSR020F010.TabIndex = 0
        Me.lbl048MSR020F010.Text = "分娩児"
        Me.lbl048MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl047MSR020F010
        '
        Me.pnl047MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl047MSR020F010.Location = New System.Drawing.Point(20, 460)
        Me.pnl047MSR020F010.Name = "pnl047MSR020F010"
        Me.pnl047MSR020F010.Size = New System.Drawing.Size(105, 85)
        Me.pnl047MSR020F010.TabIndex = 0
        '
        'btn050MSR020F010
        '
        Me.btn050MSR020F010.Enabled = False
        Me.btn050MSR020F010.Location = New System.Drawing.Point(30, 510)
        Me.btn050MSR020F010.Name = "btn050MSR020F010"
        Me.btn050MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn050MSR020F010.TabIndex = 17
        Me.btn050MSR020F010.Text = "条件"
        Me.btn050MSR020F010.UseVisualStyleBackColor = True
        '
        'btn049MSR020F010
        '
        Me.btn049MSR020F010.Location = New System.Drawing.Point(30, 480)
        Me.btn049MSR020F010.Name = "btn049MSR020F010"
        Me.btn049MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn049MSR020F010.TabIndex = 16
        Me.btn049MSR020F010.Text = "すべて"
        Me.btn049MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl052MSR020F010
        '
        Me.lbl052MSR020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lbl052MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl052MSR020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl052MSR020F010.Location = New System.Drawing.Point(159, 379)
        Me.lbl052MSR020F010.Name = "lbl052MSR020F010"
        Me.lbl052MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl052MSR020F010.TabIndex = 0
        Me.lbl052MSR020F010.Text = "救命救急"
        Me.lbl052MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl051MSR020F010
        '
        Me.pnl051MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl051MSR020F010.Location = New System.Drawing.Point(149, 390)
        Me.pnl051MSR020F010.Name = "pnl051MSR020F010"
        Me.pnl051MSR020F010.Size = New System.Drawing.Size(105, 85)
        Me.pnl051MSR020F010.TabIndex = 0
        '
        'btn054MSR020F010
        '
        Me.btn054MSR020F010.Enabled = False
        Me.btn054MSR020F010.Location = New System.Drawing.Point(159, 441)
        Me.btn054MSR020F010.Name = "btn054MSR020F010"
        Me.btn054MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn054MSR020F010.TabIndex = 19
        Me.btn054MSR020F010.Text = "条件"
        Me.btn054MSR020F010.UseVisualStyleBackColor = True
        '
        'btn053MSR020F010
        '
        Me.btn053MSR020F010.Location = New System.Drawing.Point(159, 411)
        Me.btn053MSR020F010.Name = "btn053MSR020F010"
        Me.btn053MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn053MSR020F010.TabIndex = 18
        Me.btn053MSR020F010.Text = "すべて"
        Me.btn053MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl056MSR020F010
        '
        Me.lbl056MSR020F010.BackColor = System.Drawing.Color.Green
        Me.lbl056MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl056MSR020F010.ForeColor = System.Drawing.Color.White
        Me.lbl056MSR020F010.Location = New System.Drawing.Point(680, 229)
        Me.lbl056MSR020F010.Name = "lbl056MSR020F010"
        Me.lbl056MSR020F010.Size = New System.Drawing.Size(120, 23)
        Me.lbl056MSR020F010.TabIndex = 0
        Me.lbl056MSR020F010.Text = "管理物"
        Me.lbl056MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl055MSR020F010
        '
        Me.pnl055MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl055MSR020F010.Location = New System.Drawing.Point(670, 240)
        Me.pnl055MSR020F010.Name = "pnl055MSR020F010"
        Me.pnl055MSR020F010.Size = New System.Drawing.Size(140, 85)
        Me.pnl055MSR020F010.TabIndex = 0
        '
        'cmb057MSR020F010
        '
        Me.cmb057MSR020F010.ColWidths = New String() {"0", "12"}
        Me.cmb057MSR020F010.DisplayMember = "LENDITEM_NM"
        Me.cmb057MSR020F010.DisplayMemberEx = "LENDITEM_NM"
        Me.cmb057MSR020F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb057MSR020F010.DropDownWidth = 102
        Me.cmb057MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb057MSR020F010.Location = New System.Drawing.Point(680, 261)
        Me.cmb057MSR020F010.Name = "cmb057MSR020F010"
        Me.cmb057MSR020F010.Size = New System.Drawing.Size(120, 23)
        Me.cmb057MSR020F010.TabIndex = 23
        Me.cmb057MSR020F010.ValueMember = "LENDITEM_CD"
        '
        'btn058MSR020F010
        '
        Me.btn058MSR020F010.Location = New System.Drawing.Point(698, 291)
        Me.btn058MSR020F010.Name = "btn058MSR020F010"
        Me.btn058MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn058MSR020F010.TabIndex = 24
        Me.btn058MSR020F010.Text = "すべて"
        Me.btn058MSR020F010.UseVisualStyleBackColor = True
        '
        'lbl060MSR020F010
        '
        Me.lbl060MSR020F010.BackColor = System.Drawing.Color.Green
        Me.lbl060MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl060MSR020F010.ForeColor = System.Drawing.Color.White
        Me.lbl060MSR020F010.Location = New System.Drawing.Point(680, 349)
        Me.lbl060MSR020F010.Name = "lbl060MSR020F010"
        Me.lbl060MSR020F010.Size = New System.Drawing.Size(120, 23)
        Me.lbl060MSR020F010.TabIndex = 0
        Me.lbl060MSR020F010.Text = "貸出履歴"
        Me.lbl060MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl066MSR020F010
        '
        Me.lbl066MSR020F010.BackColor = System.Drawing.Color.Lime
        Me.lbl066MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl066MSR020F010.ForeColor = System.Drawing.Color.White
        Me.lbl066MSR020F010.Location = New System.Drawing.Point(551, 379)
        Me.lbl066MSR020F010.Name = "lbl066MSR020F010"
        Me.lbl066MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.lbl066MSR020F010.TabIndex = 0
        Me.lbl066MSR020F010.Text = "監査"
        Me.lbl066MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl076MSR020F010
        '
        Me.lbl076MSR020F010.BackColor = System.Drawing.Color.Green
        Me.lbl076MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl076MSR020F010.ForeColor = System.Drawing.Color.White
        Me.lbl076MSR020F010.Location = New System.Drawing.Point(361, 514)
        Me.lbl076MSR020F010.Name = "lbl076MSR020F010"
        Me.lbl076MSR020F010.Size = New System.Drawing.Size(278, 23)
        Me.lbl076MSR020F010.TabIndex = 0
        Me.lbl076MSR020F010.Text = "検索結果を「受領／貸出」処理へ"
        Me.lbl076MSR020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl077MSR020F010
        '
        Me.pnl077MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl077MSR020F010.Location = New System.Drawing.Point(190, 525)
        Me.pnl077MSR020F010.Name = "pnl077MSR020F010"
        Me.pnl077MSR020F010.Size = New System.Drawing.Size(621, 129)
        Me.pnl077MSR020F010.TabIndex = 16
        '
        'chk089MSR020F010
        '
        Me.chk089MSR020F010.LinkControls = New String(-1) {}
        Me.chk089MSR020F010.Location = New System.Drawing.Point(611, 608)
        Me.chk089MSR020F010.Name = "chk089MSR020F010"
        Me.chk089MSR020F010.Size = New System.Drawing.Size(122, 40)
        Me.chk089MSR020F010.TabIndex = 40
        Me.chk089MSR020F010.Text = "受領日が入っていても督促"
        Me.chk089MSR020F010.UseVisualStyleBackColor = True
        '
        'chk082MSR020F010
        '
        Me.chk082MSR020F010.AutoSize = True
        Me.chk082MSR020F010.LinkControls = New String(-1) {}
        Me.chk082MSR020F010.Location = New System.Drawing.Point(671, 549)
        Me.chk082MSR020F010.Name = "chk082MSR020F010"
        Me.chk082MSR020F010.Size = New System.Drawing.Size(15, 14)
        Me.chk082MSR020F010.TabIndex = 33
        Me.chk082MSR020F010.UseVisualStyleBackColor = True
        Me.chk082MSR020F010.Visible = False
        '
        'chk081MSR020F010
        '
        Me.chk081MSR020F010.AutoSize = True
        Me.chk081MSR020F010.LinkControls = New String(-1) {}
        Me.chk081MSR020F010.Location = New System.Drawing.Point(556, 549)
        Me.chk081MSR020F010.Name = "chk081MSR020F010"
        Me.chk081MSR020F010.Size = New System.Drawing.Size(15, 14)
        Me.chk081MSR020F010.TabIndex = 32
        Me.chk081MSR020F010.UseVisualStyleBackColor = True
        Me.chk081MSR020F010.Visible = False
        '
        'chk080MSR020F010
        '
        Me.chk080MSR020F010.AutoSize = True
        Me.chk080MSR020F010.LinkControls = New String(-1) {}
        Me.chk080MSR020F010.Location = New System.Drawing.Point(441, 549)
        Me.chk080MSR020F010.Name = "chk080MSR020F010"
        Me.chk080MSR020F010.Size = New System.Drawing.Size(15, 14)
        Me.chk080MSR020F010.TabIndex = 31
        Me.chk080MSR020F010.UseVisualStyleBackColor = True
        Me.chk080MSR020F010.Visible = False
        '
        'chk079MSR020F010
        '
        Me.chk079MSR020F010.AutoSize = True
        Me.chk079MSR020F010.LinkControls = New String(-1) {}
        Me.chk079MSR020F010.Location = New System.Drawing.Point(326, 549)
        Me.chk079MSR020F010.Name = "chk079MSR020F010"
        Me.chk079MSR020F010.Size = New System.Drawing.Size(15, 14)
        Me.chk079MSR020F010.TabIndex = 30
        Me.chk079MSR020F010.UseVisualStyleBackColor = True
        Me.chk079MSR020F010.Visible = False
        '
        'chk078MSR020F010
        '
        Me.chk078MSR020F010.AutoSize = True
        Me.chk078MSR020F010.LinkControls = New String(-1) {}
        Me.chk078MSR020F010.Location = New System.Drawing.Point(211, 549)
        Me.chk078MSR020F010.Name = "chk078MSR020F010"
        Me.chk078MSR020F010.Size = New System.Drawing.Size(15, 14)
        Me.chk078MSR020F010.TabIndex = 29
        Me.chk078MSR020F010.UseVisualStyleBackColor = True
        Me.chk078MSR020F010.Visible = False
        '
        'btn088MSR020F010
        '
        Me.btn088MSR020F010.Location = New System.Drawing.Point(706, 579)
        Me.btn088MSR020F010.Name = "btn088MSR020F010"
        Me.btn088MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn088MSR020F010.TabIndex = 39
        Me.btn088MSR020F010.Text = "返却督促"
        Me.btn088MSR020F010.UseVisualStyleBackColor = True
        '
        'btn087MSR020F010
        '
        Me.btn087MSR020F010.Location = New System.Drawing.Point(606, 579)
        Me.btn087MSR020F010.Name = "btn087MSR020F010"
        Me.btn087MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn087MSR020F010.TabIndex = 38
        Me.btn087MSR020F010.Text = "返納督促"
        Me.btn087MSR020F010.UseVisualStyleBackColor = True
        '
        'btn086MSR020F010
        '
        Me.btn086MSR020F010.Location = New System.Drawing.Point(506, 579)
        Me.btn086MSR020F010.Name = "btn086MSR020F010"
        Me.btn086MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn086MSR020F010.TabIndex = 37
        Me.btn086MSR020F010.Text = "更新"
        Me.btn086MSR020F010.UseVisualStyleBackColor = True
        '
        'btn085MSR020F010
        '
        Me.btn085MSR020F010.Location = New System.Drawing.Point(406, 579)
        Me.btn085MSR020F010.Name = "btn085MSR020F010"
        Me.btn085MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn085MSR020F010.TabIndex = 36
        Me.btn085MSR020F010.Text = "返却"
        Me.btn085MSR020F010.UseVisualStyleBackColor = True
        '
        'btn084MSR020F010
        '
        Me.btn084MSR020F010.Location = New System.Drawing.Point(306, 579)
        Me.btn084MSR020F010.Name = "btn084MSR020F010"
        Me.btn084MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn084MSR020F010.TabIndex = 35
        Me.btn084MSR020F010.Text = "貸出"
        Me.btn084MSR020F010.UseVisualStyleBackColor = True
        '
        'btn083MSR020F010
        '
        Me.btn083MSR020F010.Location = New System.Drawing.Point(206, 579)
        Me.btn083MSR020F010.Name = "btn083MSR020F010"
        Me.btn083MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn083MSR020F010.TabIndex = 34
        Me.btn083MSR020F010.Text = "受領"
        Me.btn083MSR020F010.UseVisualStyleBackColor = True
        '
        'sha000MSR020F010
        '
        Me.sha000MSR020F010.Location = New System.Drawing.Point(2, 2)
        Me.sha000MSR020F010.Margin = New System.Windows.Forms.Padding(0)
        Me.sha000MSR020F010.Name = "sha000MSR020F010"
        Me.sha000MSR020F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin0100MSR020F010, Me.lin099MSR020F010, Me.lin098MSR020F010, Me.lin097MSR020F010, Me.lin096MSR020F010, Me.lin095MSR020F010, Me.lin094MSR020F010, Me.lin093MSR020F010, Me.lin092MSR020F010, Me.lin090MSR020F010, Me.lin091MSR020F010, Me.lin075MSR020F010, Me.lin074MSR020F010, Me.lin073MSR020F010, Me.lin072MSR020F010, Me.lin071MSR020F010, Me.lin070MSR020F010, Me.lin068MSR020F010, Me.lin069MSR020F010})
        Me.sha000MSR020F010.Size = New System.Drawing.Size(830, 679)
        Me.sha000MSR020F010.TabIndex = 999
        Me.sha000MSR020F010.TabStop = False
        '
        'lin0100MSR020F010
        '
        Me.lin0100MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin0100MSR020F010.BorderWidth = 5
        Me.lin0100MSR020F010.Enabled = False
        Me.lin0100MSR020F010.Name = "lin0100MSR020F010"
        Me.lin0100MSR020F010.X1 = 736
        Me.lin0100MSR020F010.X2 = 738
        Me.lin0100MSR020F010.Y1 = 139
        Me.lin0100MSR020F010.Y2 = 367
        '
        'lin099MSR020F010
        '
        Me.lin099MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin099MSR020F010.BorderWidth = 5
        Me.lin099MSR020F010.Enabled = False
        Me.lin099MSR020F010.Name = "lin099MSR020F010"
        Me.lin099MSR020F010.X1 = 520
        Me.lin099MSR020F010.X2 = 520
        Me.lin099MSR020F010.Y1 = 86
        Me.lin099MSR020F010.Y2 = 188
        '
        'lin098MSR020F010
        '
        Me.lin098MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin098MSR020F010.BorderWidth = 5
        Me.lin098MSR020F010.Enabled = False
        Me.lin098MSR020F010.Name = "lin098MSR020F010"
        Me.lin098MSR020F010.X1 = 485
        Me.lin098MSR020F010.X2 = 520
        Me.lin098MSR020F010.Y1 = 185
        Me.lin098MSR020F010.Y2 = 185
        '
        'lin097MSR020F010
        '
        Me.lin097MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin097MSR020F010.BorderWidth = 5
        Me.lin097MSR020F010.Enabled = False
        Me.lin097MSR020F010.Name = "lin097MSR020F010"
        Me.lin097MSR020F010.X1 = 485
        Me.lin097MSR020F010.X2 = 738
        Me.lin097MSR020F010.Y1 = 139
        Me.lin097MSR020F010.Y2 = 139
        '
        'lin096MSR020F010
        '
        Me.lin096MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin096MSR020F010.BorderWidth = 5
        Me.lin096MSR020F010.Enabled = False
        Me.lin096MSR020F010.Name = "lin096MSR020F010"
        Me.lin096MSR020F010.X1 = 485
        Me.lin096MSR020F010.X2 = 520
        Me.lin096MSR020F010.Y1 = 87
        Me.lin096MSR020F010.Y2 = 87
        '
        'lin095MSR020F010
        '
        Me.lin095MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin095MSR020F010.BorderWidth = 5
        Me.lin095MSR020F010.Enabled = False
        Me.lin095MSR020F010.Name = "lin095MSR020F010"
        Me.lin095MSR020F010.X1 = 589
        Me.lin095MSR020F010.X2 = 589
        Me.lin095MSR020F010.Y1 = 367
        Me.lin095MSR020F010.Y2 = 380
        '
        'lin094MSR020F010
        '
        Me.lin094MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin094MSR020F010.BorderWidth = 5
        Me.lin094MSR020F010.Enabled = False
        Me.lin094MSR020F010.Name = "lin094MSR020F010"
        Me.lin094MSR020F010.X1 = 460
        Me.lin094MSR020F010.X2 = 460
        Me.lin094MSR020F010.Y1 = 367
        Me.lin094MSR020F010.Y2 = 380
        '
        'lin093MSR020F010
        '
        Me.lin093MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin093MSR020F010.BorderWidth = 5
        Me.lin093MSR020F010.Enabled = False
        Me.lin093MSR020F010.Name = "lin093MSR020F010"
        Me.lin093MSR020F010.X1 = 330
        Me.lin093MSR020F010.X2 = 330
        Me.lin093MSR020F010.Y1 = 367
        Me.lin093MSR020F010.Y2 = 381
        '
        'lin092MSR020F010
        '
        Me.lin092MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin092MSR020F010.BorderWidth = 5
        Me.lin092MSR020F010.Enabled = False
        Me.lin092MSR020F010.Name = "lin092MSR020F010"
        Me.lin092MSR020F010.X1 = 199
        Me.lin092MSR020F010.X2 = 199
        Me.lin092MSR020F010.Y1 = 367
        Me.lin092MSR020F010.Y2 = 379
        '
        'lin090MSR020F010
        '
        Me.lin090MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin090MSR020F010.BorderWidth = 5
        Me.lin090MSR020F010.Enabled = False
        Me.lin090MSR020F010.Name = "lin090MSR020F010"
        Me.lin090MSR020F010.X1 = 5
        Me.lin090MSR020F010.X2 = 590
        Me.lin090MSR020F010.Y1 = 367
        Me.lin090MSR020F010.Y2 = 369
        '
        'lin091MSR020F010
        '
        Me.lin091MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin091MSR020F010.BorderWidth = 5
        Me.lin091MSR020F010.Enabled = False
        Me.lin091MSR020F010.Name = "lin091MSR020F010"
        Me.lin091MSR020F010.X1 = 70
        Me.lin091MSR020F010.X2 = 69
        Me.lin091MSR020F010.Y1 = 367
        Me.lin091MSR020F010.Y2 = 446
        '
        'lin075MSR020F010
        '
        Me.lin075MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin075MSR020F010.BorderWidth = 5
        Me.lin075MSR020F010.Enabled = False
        Me.lin075MSR020F010.Name = "lin075MSR020F010"
        Me.lin075MSR020F010.X1 = 5
        Me.lin075MSR020F010.X2 = 5
        Me.lin075MSR020F010.Y1 = 215
        Me.lin075MSR020F010.Y2 = 369
        '
        'lin074MSR020F010
        '
        Me.lin074MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin074MSR020F010.BorderWidth = 5
        Me.lin074MSR020F010.Enabled = False
        Me.lin074MSR020F010.Name = "lin074MSR020F010"
        Me.lin074MSR020F010.X1 = 592
        Me.lin074MSR020F010.X2 = 592
        Me.lin074MSR020F010.Y1 = 217
        Me.lin074MSR020F010.Y2 = 253
        '
        'lin073MSR020F010
        '
        Me.lin073MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin073MSR020F010.BorderWidth = 5
        Me.lin073MSR020F010.Enabled = False
        Me.lin073MSR020F010.Name = "lin073MSR020F010"
        Me.lin073MSR020F010.X1 = 461
        Me.lin073MSR020F010.X2 = 461
        Me.lin073MSR020F010.Y1 = 217
        Me.lin073MSR020F010.Y2 = 227
        '
        'lin072MSR020F010
        '
        Me.lin072MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin072MSR020F010.BorderWidth = 5
        Me.lin072MSR020F010.Enabled = False
        Me.lin072MSR020F010.Name = "lin072MSR020F010"
        Me.lin072MSR020F010.X1 = 331
        Me.lin072MSR020F010.X2 = 331
        Me.lin072MSR020F010.Y1 = 217
        Me.lin072MSR020F010.Y2 = 227
        '
        'lin071MSR020F010
        '
        Me.lin071MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin071MSR020F010.BorderWidth = 5
        Me.lin071MSR020F010.Enabled = False
        Me.lin071MSR020F010.Name = "lin071MSR020F010"
        Me.lin071MSR020F010.X1 = 200
        Me.lin071MSR020F010.X2 = 200
        Me.lin071MSR020F010.Y1 = 217
        Me.lin071MSR020F010.Y2 = 227
        '
        'lin070MSR020F010
        '
        Me.lin070MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin070MSR020F010.BorderWidth = 5
        Me.lin070MSR020F010.Enabled = False
        Me.lin070MSR020F010.Name = "lin070MSR020F010"
        Me.lin070MSR020F010.X1 = 71
        Me.lin070MSR020F010.X2 = 71
        Me.lin070MSR020F010.Y1 = 217
        Me.lin070MSR020F010.Y2 = 227
        '
        'lin068MSR020F010
        '
        Me.lin068MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin068MSR020F010.BorderWidth = 5
        Me.lin068MSR020F010.Enabled = False
        Me.lin068MSR020F010.Name = "lin068MSR020F010"
        Me.lin068MSR020F010.X1 = 5
        Me.lin068MSR020F010.X2 = 590
        Me.lin068MSR020F010.Y1 = 217
        Me.lin068MSR020F010.Y2 = 219
        '
        'lin069MSR020F010
        '
        Me.lin069MSR020F010.BorderColor = System.Drawing.SystemColors.ButtonShadow
        Me.lin069MSR020F010.BorderWidth = 5
        Me.lin069MSR020F010.Enabled = False
        Me.lin069MSR020F010.Name = "lin069MSR020F010"
        Me.lin069MSR020F010.X1 = 331
        Me.lin069MSR020F010.X2 = 331
        Me.lin069MSR020F010.Y1 = 110
        Me.lin069MSR020F010.Y2 = 219
        '
        'btn067MSR020F010
        '
        Me.btn067MSR020F010.Location = New System.Drawing.Point(551, 411)
        Me.btn067MSR020F010.Name = "btn067MSR020F010"
        Me.btn067MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn067MSR020F010.TabIndex = 22
        Me.btn067MSR020F010.Text = "すべて"
        Me.btn067MSR020F010.UseVisualStyleBackColor = True
        '
        'pnl065MSR020F010
        '
        Me.pnl065MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl065MSR020F010.Location = New System.Drawing.Point(541, 390)
        Me.pnl065MSR020F010.Name = "pnl065MSR020F010"
        Me.pnl065MSR020F010.Size = New System.Drawing.Size(105, 55)
        Me.pnl065MSR020F010.TabIndex = 0
        '
        'btn062MSR020F010
        '
        Me.btn062MSR020F010.Location = New System.Drawing.Point(698, 411)
        Me.btn062MSR020F010.Name = "btn062MSR020F010"
        Me.btn062MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn062MSR020F010.TabIndex = 26
        Me.btn062MSR020F010.Text = "すべて"
        Me.btn062MSR020F010.UseVisualStyleBackColor = True
        '
        'cmb061MSR020F010
        '
        Me.cmb061MSR020F010.ColWidths = New String() {"0", "12"}
        Me.cmb061MSR020F010.DisplayMember = "LENDITEM_NM"
        Me.cmb061MSR020F010.DisplayMemberEx = "LENDITEM_NM"
        Me.cmb061MSR020F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb061MSR020F010.DropDownWidth = 102
        Me.cmb061MSR020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb061MSR020F010.Location = New System.Drawing.Point(680, 381)
        Me.cmb061MSR020F010.Name = "cmb061MSR020F010"
        Me.cmb061MSR020F010.Size = New System.Drawing.Size(120, 23)
        Me.cmb061MSR020F010.TabIndex = 25
        Me.cmb061MSR020F010.ValueMember = "LENDITEM_CD"
        '
        'btn063MSR020F010
        '
        Me.btn063MSR020F010.Enabled = False
        Me.btn063MSR020F010.Location = New System.Drawing.Point(698, 441)
        Me.btn063MSR020F010.Name = "btn063MSR020F010"
        Me.btn063MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn063MSR020F010.TabIndex = 27
        Me.btn063MSR020F010.Text = "条件"
        Me.btn063MSR020F010.UseVisualStyleBackColor = True
        '
        'btn064MSR020F010
        '
        Me.btn064MSR020F010.Location = New System.Drawing.Point(698, 471)
        Me.btn064MSR020F010.Name = "btn064MSR020F010"
        Me.btn064MSR020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn064MSR020F010.TabIndex = 28
        Me.btn064MSR020F010.Text = "最新"
        Me.btn064MSR020F010.UseVisualStyleBackColor = True
        '
        'pnl059MSR020F010
        '
        Me.pnl059MSR020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl059MSR020F010.Location = New System.Drawing.Point(670, 360)
        Me.pnl059MSR020F010.Name = "pnl059MSR020F010"
        Me.pnl059MSR020F010.Size = New System.Drawing.Size(140, 145)
        Me.pnl059MSR020F010.TabIndex = 0
        '
        'MSR020F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(834, 683)
        Me.Controls.Add(Me.chk089MSR020F010)
        Me.Controls.Add(Me.btn086MSR020F010)
        Me.Controls.Add(Me.chk082MSR020F010)
        Me.Controls.Add(Me.btn083MSR020F010)
        Me.Controls.Add(Me.chk081MSR020F010)
        Me.Controls.Add(Me.btn084MSR020F010)
        Me.Controls.Add(Me.chk080MSR020F010)
        Me.Controls.Add(Me.btn085MSR020F010)
        Me.Controls.Add(Me.chk079MSR020F010)
        Me.Controls.Add(Me.btn087MSR020F010)
        Me.Controls.Add(Me.chk078MSR020F010)
        Me.Controls.Add(Me.btn088MSR020F010)
        Me.Controls.Add(Me.btn064MSR020F010)
        Me.Controls.Add(Me.cmb061MSR020F010)
        Me.Controls.Add(Me.btn063MSR020F010)
        Me.Controls.Add(Me.btn062MSR020F010)
        Me.Controls.Add(Me.btn050MSR020F010)
        Me.Controls.Add(Me.btn049MSR020F010)
        Me.Controls.Add(Me.btn067MSR020F010)
        Me.Controls.Add(Me.btn039MSR020F010)
        Me.Controls.Add(Me.btn036MSR020F010)
        Me.Controls.Add(Me.btn054MSR020F010)
        Me.Controls.Add(Me.btn053MSR020F010)
        Me.Controls.Add(Me.btn046MSR020F010)
        Me.Controls.Add(Me.cmb057MSR020F010)
        Me.Controls.Add(Me.btn058MSR020F010)
        Me.Controls.Add(Me.btn043MSR020F010)
        Me.Controls.Add(Me.btn042MSR020F010)
        Me.Controls.Add(Me.btn033MSR020F010)
        Me.Controls.Add(Me.btn032MSR020F010)
        Me.Controls.Add(Me.btn029MSR020F010)
        Me.Controls.Add(Me.btn028MSR020F010)
        Me.Controls.Add(Me.btn025MSR020F010)
        Me.Controls.Add(Me.btn024MSR020F010)
        Me.Controls.Add(Me.btn023MSR020F010)
        Me.Controls.Add(Me.btn020MSR020F010)
        Me.Controls.Add(Me.btn018MSR020F010)
        Me.Controls.Add(Me.btn019MSR020F010)
        Me.Controls.Add(Me.btn015MSR020F010)
        Me.Controls.Add(Me.btn011MSR020F010)
        Me.Controls.Add(Me.btn007MSR020F010)
        Me.Controls.Add(Me.lbl076MSR020F010)
        Me.Controls.Add(Me.pnl077MSR020F010)
        Me.Controls.Add(Me.lbl066MSR020F010)
        Me.Controls.Add(Me.pnl065MSR020F010)
        Me.Controls.Add(Me.lbl060MSR020F010)
        Me.Controls.Add(Me.pnl059MSR020F010)
        Me.Controls.Add(Me.lbl056MSR020F010)
        Me.Controls.Add(Me.pnl055MSR020F010)
        Me.Controls.Add(Me.lbl052MSR020F010)
        Me.Controls.Add(Me.pnl051MSR020F010)
        Me.Controls.Add(Me.lbl048MSR020F010)
        Me.Controls.Add(Me.pnl047MSR020F010)
        Me.Controls.Add(Me.lbl045MSR020F010)
        Me.Controls.Add(Me.pnl044MSR020F010)
        Me.Controls.Add(Me.lbl041MSR020F010)
        Me.Controls.Add(Me.pnl040MSR020F010)
        Me.Controls.Add(Me.lbl038MSR020F010)
        Me.Controls.Add(Me.pnl037MSR020F010)
        Me.Controls.Add(Me.lbl035MSR020F010)
        Me.Controls.Add(Me.pnl034MSR020F010)
        Me.Controls.Add(Me.lbl031MSR020F010)
        Me.Controls.Add(Me.pnl030MSR020F010)
        Me.Controls.Add(Me.lbl027MSR020F010)
        Me.Controls.Add(Me.pnl026MSR020F010)
        Me.Controls.Add(Me.lbl022MSR020F010)
        Me.Controls.Add(Me.pnl021MSR020F010)
        Me.Controls.Add(Me.lbl017MSR020F010)
        Me.Controls.Add(Me.pnl016MSR020F010)
        Me.Controls.Add(Me.pnl012MSR020F010)
        Me.Controls.Add(Me.pnl008MSR020F010)
        Me.Controls.Add(Me.pnl004MSR020F010)
        Me.Controls.Add(Me.lbl003MSR020F010)
        Me.Controls.Add(Me.lbl002MSR020F010)
        Me.Controls.Add(Me.lbl001MSR020F010)
        Me.Controls.Add(Me.sha000MSR020F010)
        Me.Name = "MSR020F010"
        Me.Text = "一覧メニュー"
        Me.Title = "一 覧 メ ニ ュ ー"
        Me.Controls.SetChildIndex(Me.sha000MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl001MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl002MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl003MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl004MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl008MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl012MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl016MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl017MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl021MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl022MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl026MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl027MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl030MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl031MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl034MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl035MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl037MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl038MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl040MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl041MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl044MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl045MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl047MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl048MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl051MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl052MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl055MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl056MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl059MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl060MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl065MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl066MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl077MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl076MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn011MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn015MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn018MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn020MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn023MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn024MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn025MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn028MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn029MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn032MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn033MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn042MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn043MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn058MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.cmb057MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn046MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn053MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn054MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn036MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn039MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn067MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn049MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn050MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.btn062MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn063MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.cmb061MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn064MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn088MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.chk078MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn087MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.chk079MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn085MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.chk080MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn084MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.chk081MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn083MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.chk082MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.btn086MSR020F010, 0)
        Me.Controls.SetChildIndex(Me.chk089MSR020F010, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.pnl004MSR020F010.ResumeLayout(False)
        Me.pnl008MSR020F010.ResumeLayout(False)
        Me.pnl012MSR020F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
