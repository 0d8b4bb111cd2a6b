Partial Class MSR010F010
    Inherits MSR000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl068MSR010F010 = New System.Windows.Forms.Panel()
        Me.pnl085MSR010F010 = New System.Windows.Forms.Panel()
        Me.btn084MSR010F010 = New System.Windows.Forms.Button()
        Me.btn083MSR010F010 = New System.Windows.Forms.Button()
        Me.btn082MSR010F010 = New System.Windows.Forms.Button()
        Me.btn081MSR010F010 = New System.Windows.Forms.Button()
        Me.btn080MSR010F010 = New System.Windows.Forms.Button()
        Me.btn079MSR010F010 = New System.Windows.Forms.Button()
        Me.btn078MSR010F010 = New System.Windows.Forms.Button()
        Me.btn077MSR010F010 = New System.Windows.Forms.Button()
        Me.btn076MSR010F010 = New System.Windows.Forms.Button()
        Me.btn075MSR010F010 = New System.Windows.Forms.Button()
        Me.btn074MSR010F010 = New System.Windows.Forms.Button()
        Me.btn073MSR010F010 = New System.Windows.Forms.Button()
        Me.btn072MSR010F010 = New System.Windows.Forms.Button()
        Me.btn071MSR010F010 = New System.Windows.Forms.Button()
        Me.btn070MSR010F010 = New System.Windows.Forms.Button()
        Me.btn069MSR010F010 = New System.Windows.Forms.Button()
        Me.pnl018MSR010F010 = New System.Windows.Forms.Panel()
        Me.btn027MSR010F010 = New System.Windows.Forms.Button()
        Me.lbl023MSR010F010 = New System.Windows.Forms.Label()
        Me.btn026MSR010F010 = New System.Windows.Forms.Button()
        Me.btn025MSR010F010 = New System.Windows.Forms.Button()
        Me.btn024MSR010F010 = New System.Windows.Forms.Button()
        Me.lbl020MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl022MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl021MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl019MSR010F010 = New System.Windows.Forms.Label()
        Me.pnl013MSR010F010 = New System.Windows.Forms.Panel()
        Me.lbl017MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl016MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl015MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl014MSR010F010 = New System.Windows.Forms.Label()
        Me.pnl028MSR010F010 = New System.Windows.Forms.Panel()
        Me.btn037MSR010F010 = New System.Windows.Forms.Button()
        Me.lbl033MSR010F010 = New System.Windows.Forms.Label()
        Me.btn036MSR010F010 = New System.Windows.Forms.Button()
        Me.btn035MSR010F010 = New System.Windows.Forms.Button()
        Me.btn034MSR010F010 = New System.Windows.Forms.Button()
        Me.lbl030MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl032MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl031MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl029MSR010F010 = New System.Windows.Forms.Label()
        Me.pnl048MSR010F010 = New System.Windows.Forms.Panel()
        Me.btn057MSR010F010 = New System.Windows.Forms.Button()
        Me.lbl053MSR010F010 = New System.Windows.Forms.Label()
        Me.btn056MSR010F010 = New System.Windows.Forms.Button()
        Me.btn055MSR010F010 = New System.Windows.Forms.Button()
        Me.btn054MSR010F010 = New System.Windows.Forms.Button()
        Me.lbl050MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl052MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl051MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl049MSR010F010 = New System.Windows.Forms.Label()
        Me.pnl038MSR010F010 = New System.Windows.Forms.Panel()
        Me.btn047MSR010F010 = New System.Windows.Forms.Button()
        Me.lbl043MSR010F010 = New System.Windows.Forms.Label()
        Me.btn046MSR010F010 = New System.Windows.Forms.Button()
        Me.btn045MSR010F010 = New System.Windows.Forms.Button()
        Me.btn044MSR010F010 = New System.Windows.Forms.Button()
        Me.lbl040MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl042MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl041MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl039MSR010F010 = New System.Windows.Forms.Label()
        Me.pnl058MSR010F010 = New System.Windows.Forms.Panel()
        Me.btn067MSR010F010 = New System.Windows.Forms.Button()
        Me.lbl063MSR010F010 = New System.Windows.Forms.Label()
        Me.btn066MSR010F010 = New System.Windows.Forms.Button()
        Me.btn065MSR010F010 = New System.Windows.Forms.Button()
        Me.btn064MSR010F010 = New System.Windows.Forms.Button()
        Me.lbl060MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl062MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl061MSR010F010 = New System.Windows.Forms.Label()
        Me.lbl059MSR010F010 = New System.Windows.Forms.Label()
        Me.btn001MSR010F010 = New System.Windows.Forms.Button()
        Me.btn002MSR010F010 = New System.Windows.Forms.Button()
        Me.btn003MSR010F010 = New System.Windows.Forms.Button()
        Me.btn004MSR010F010 = New System.Windows.Forms.Button()
        Me.btn005MSR010F010 = New System.Windows.Forms.Button()
        Me.btn006MSR010F010 = New System.Windows.Forms.Button()
        Me.btn007MSR010F010 = New System.Windows.Forms.Button()
        Me.btn008MSR010F010 = New System.Windows.Forms.Button()
        Me.btn009MSR010F010 = New System.Windows.Forms.Button()
        Me.btn010MSR010F010 = New System.Windows.Forms.Button()
        Me.btn011MSR010F010 = New System.Windows.Forms.Button()
        Me.btn012MSR010F010 = New System.Windows.Forms.Button()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.pnl068MSR010F010.SuspendLayout()
        Me.pnl018MSR010F010.SuspendLayout()
        Me.pnl013MSR010F010.SuspendLayout()
        Me.pnl028MSR010F010.SuspendLayout()
        Me.pnl048MSR010F010.SuspendLayout()
        Me.pnl038MSR010F010.SuspendLayout()
        Me.pnl058MSR010F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004MSR000F010
        '
        Me.btn004MSR000F010.Location = New System.Drawing.Point(1063, 8)
        Me.btn004MSR000F010.Text = "終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002MSR000F010.Text = "検 索 処 理"
        '
        'pnl001MSR000F010
        '
        Me.pnl001MSR000F010.Controls.Add(Me.btn012MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn011MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn010MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn009MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn008MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn007MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn006MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn005MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn004MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn003MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn002MSR010F010)
        Me.pnl001MSR000F010.Controls.Add(Me.btn001MSR010F010)
        Me.pnl001MSR000F010.Size = New System.Drawing.Size(1156, 55)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn004MSR000F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.lbl002MSR000F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn005MSR000F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn001MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn002MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn003MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn004MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn005MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn006MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn007MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn008MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn009MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn010MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn011MSR010F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn012MSR010F010, 0)
        '
        'btn005MSR000F010
        '
        Me.btn005MSR000F010.Location = New System.Drawing.Point(973, 8)
        Me.btn005MSR000F010.Visible = False
        '
        'pnl068MSR010F010
        '
        Me.pnl068MSR010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl068MSR010F010.Controls.Add(Me.pnl085MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn084MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn083MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn082MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn081MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn080MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn079MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn078MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn077MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn076MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn075MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn074MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn073MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn072MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn071MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn070MSR010F010)
        Me.pnl068MSR010F010.Controls.Add(Me.btn069MSR010F010)
        Me.pnl068MSR010F010.Location = New System.Drawing.Point(5, 177)
        Me.pnl068MSR010F010.Name = "pnl068MSR010F010"
        Me.pnl068MSR010F010.Size = New System.Drawing.Size(1150, 478)
        Me.pnl068MSR010F010.TabIndex = 0
        '
        'pnl085MSR010F010
        '
        Me.pnl085MSR010F010.Location = New System.Drawing.Point(5, 30)
        Me.pnl085MSR010F010.Name = "pnl085MSR010F010"
        Me.pnl085MSR010F010.Size = New System.Drawing.Size(1140, 440)
        Me.pnl085MSR010F010.TabIndex = 0
        '
        'btn084MSR010F010
        '
        Me.btn084MSR010F010.Location = New System.Drawing.Point(1098, 3)
        Me.btn084MSR010F010.Name = "btn084MSR010F010"
        Me.btn084MSR010F010.Size = New System.Drawing.Size(46, 23)
        Me.btn084MSR010F010.TabIndex = 0
        Me.btn084MSR010F010.TabStop = False
        Me.btn084MSR010F010.Text = "OR"
        Me.btn084MSR010F010.UseVisualStyleBackColor = True
        '
        'btn083MSR010F010
        '
        Me.btn083MSR010F010.Location = New System.Drawing.Point(1053, 3)
        Me.btn083MSR010F010.Name = "btn083MSR010F010"
        Me.btn083MSR010F010.Size = New System.Drawing.Size(46, 23)
        Me.btn083MSR010F010.TabIndex = 0
        Me.btn083MSR010F010.TabStop = False
        Me.btn083MSR010F010.Text = "AND"
        Me.btn083MSR010F010.UseVisualStyleBackColor = True
        '
        'btn082MSR010F010
        '
        Me.btn082MSR010F010.Location = New System.Drawing.Point(954, 3)
        Me.btn082MSR010F010.Name = "btn082MSR010F010"
        Me.btn082MSR010F010.Size = New System.Drawing.Size(97, 23)
        Me.btn082MSR010F010.TabIndex = 0
        Me.btn082MSR010F010.TabStop = False
        Me.btn082MSR010F010.Text = "検索５"
        Me.btn082MSR010F010.UseVisualStyleBackColor = True
        '
        'btn081MSR010F010
        '
        Me.btn081MSR010F010.Location = New System.Drawing.Point(896, 3)
        Me.btn081MSR010F010.Name = "btn081MSR010F010"
        Me.btn081MSR010F010.Size = New System.Drawing.Size(46, 23)
        Me.btn081MSR010F010.TabIndex = 0
        Me.btn081MSR010F010.TabStop = False
        Me.btn081MSR010F010.Text = "OR"
        Me.btn081MSR010F010.UseVisualStyleBackColor = True
        '
        'btn080MSR010F010
        '
        Me.btn080MSR010F010.Location = New System.Drawing.Point(850, 3)
        Me.btn080MSR010F010.Name = "btn080MSR010F010"
        Me.btn080MSR010F010.Size = New System.Drawing.Size(46, 23)
        Me.btn080MSR010F010.TabIndex = 0
        Me.btn080MSR010F010.TabStop = False
        Me.btn080MSR010F010.Text = "AND"
        Me.btn080MSR010F010.UseVisualStyleBackColor = True
        '
        'btn079MSR010F010
        '
        Me.btn079MSR010F010.Location = New System.Drawing.Point(752, 3)
        Me.btn079MSR010F010.Name = "btn079MSR010F010"
        Me.btn079MSR010F010.Size = New System.Drawing.Size(97, 23)
        Me.btn079MSR010F010.TabIndex = 0
        Me.btn079MSR010F010.TabStop = False
        Me.btn079MSR010F010.Text = "検索４"
        Me.btn079MSR010F010.UseVisualStyleBackColor = True
        '
        'btn078MSR010F010
        '
        Me.btn078MSR010F010.Location = New System.Drawing.Point(694, 3)
        Me.btn078MSR010F010.Name = "btn078MSR010F010"
        Me.btn078MSR010F010.Size = New System.Drawing.Size(46, 23)
        Me.btn078MSR010F010.TabIndex = 0
        Me.btn078MSR010F010.TabStop = False
        Me.btn078MSR010F010.Text = "OR"
        Me.btn078MSR010F010.UseVisualStyleBackColor = True
        '
        'btn077MSR010F010
        '
        Me.btn077MSR010F010.Location = New System.Drawing.Point(648, 3)
        Me.btn077MSR010F010.Name = "btn077MSR010F010"
        Me.btn077MSR010F010.Size = New System.Drawing.Size(46, 23)
        Me.btn077MSR010F010.TabIndex = 0
        Me.btn077MSR010F010.TabStop = False
        Me.btn077MSR010F010.Text = "AND"
        Me.btn077MSR010F010.UseVisualStyleBackColor = True
        '
        'btn076MSR010F010
        '
        Me.btn076MSR010F010.Location = New System.Drawing.Point(550, 3)
        Me.btn076MSR010F010.Name = "btn076MSR010F010"
        Me.btn076MSR010F010.Size = New System.Drawing.Size(97, 23)
        Me.btn076MSR010F010.TabIndex = 0
        Me.btn076MSR010F010.TabStop = False
        Me.btn076MSR010F010.Text = "検索３"
        Me.btn076MSR010F010.UseVisualStyleBackColor = True
        '
        'btn075MSR010F010
        '
        Me.btn075MSR010F010.Location = New System.Drawing.Point(489, 3)
        Me.btn075MSR010F010.Name = "btn075MSR010F010"
        Me.btn075MSR010F010.Size = New System.Drawing.Size(46, 23)
        Me.btn075MSR010F010.TabIndex = 0
        Me.btn075MSR010F010.TabStop = False
        Me.btn075MSR010F010.Text = "OR"
        Me.btn075MSR010F010.UseVisualStyleBackColor = True
        '
        'btn074MSR010F010
        '
        Me.btn074MSR010F010.Location = New System.Drawing.Point(443, 3)
        Me.btn074MSR010F010.Name = "btn074MSR010F010"
        Me.btn074MSR010F010.Size = New System.Drawing.Size(46, 23)
        Me.btn074MSR010F010.TabIndex = 0
        Me.btn074MSR010F010.TabStop = False
        Me.btn074MSR010F010.Text = "AND"
        Me.btn074MSR010F010.UseVisualStyleBackColor = True
        '
        'btn073MSR010F010
        '
        Me.btn073MSR010F010.Location = New System.Drawing.Point(345, 3)
        Me.btn073MSR010F010.Name = "btn073MSR010F010"
        Me.btn073MSR010F010.Size = New System.Drawing.Size(97, 23)
        Me.btn073MSR010F010.TabIndex = 0
        Me.btn073MSR010F010.TabStop = False
        Me.btn073MSR010F010.Text = "検索２"
        Me.btn073MSR010F010.UseVisualStyleBackColor = True
        '
        'btn072MSR010F010
        '
        Me.btn072MSR010F010.Location = New System.Drawing.Point(289, 3)
        Me.btn072MSR010F010.Name = "btn072MSR010F010"
        Me.btn072MSR010F010.Size = New System.Drawing.Size(46, 23)
        Me.btn072MSR010F010.TabIndex = 0
        Me.btn072MSR010F010.TabStop = False
        Me.btn072MSR010F010.Text = "OR"
        Me.btn072MSR010F010.UseVisualStyleBackColor = True
        '
        'btn071MSR010F010
        '
        Me.btn071MSR010F010.Location = New System.Drawing.Point(243, 3)
        Me.btn071MSR010F010.Name = "btn071MSR010F010"
        Me.btn071MSR010F010.Size = New System.Drawing.Size(46, 23)
        Me.btn071MSR010F010.TabIndex = 0
        Me.btn071MSR010F010.TabStop = False
        Me.btn071MSR010F010.Text = "AND"
        Me.btn071MSR010F010.UseVisualStyleBackColor = True
        '
        'btn070MSR010F010
        '
        Me.btn070MSR010F010.Location = New System.Drawing.Point(145, 3)
        Me.btn070MSR010F010.Name = "btn070MSR010F010"
        Me.btn070MSR010F010.Size = New System.Drawing.Size(97, 23)
        Me.btn070MSR010F010.TabIndex = 0
        Me.btn070MSR010F010.TabStop = False
        Me.btn070MSR010F010.Text = "検索１"
        Me.btn070MSR010F010.UseVisualStyleBackColor = True
        '
        'btn069MSR010F010
        '
        Me.btn069MSR010F010.CausesValidation = False
        Me.btn069MSR010F010.Location = New System.Drawing.Point(5, 3)
        Me.btn069MSR010F010.Name = "btn069MSR010F010"
        Me.btn069MSR010F010.Size = New System.Drawing.Size(101, 23)
        Me.btn069MSR010F010.TabIndex = 0
        Me.btn069MSR010F010.TabStop = False
        Me.btn069MSR010F010.Text = "条件クリア"
        Me.btn069MSR010F010.UseVisualStyleBackColor = True
        '
        'pnl018MSR010F010
        '
        Me.pnl018MSR010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl018MSR010F010.Controls.Add(Me.btn027MSR010F010)
        Me.pnl018MSR010F010.Controls.Add(Me.lbl023MSR010F010)
        Me.pnl018MSR010F010.Controls.Add(Me.btn026MSR010F010)
        Me.pnl018MSR010F010.Controls.Add(Me.btn025MSR010F010)
        Me.pnl018MSR010F010.Controls.Add(Me.btn024MSR010F010)
        Me.pnl018MSR010F010.Controls.Add(Me.lbl020MSR010F010)
        Me.pnl018MSR010F010.Controls.Add(Me.lbl022MSR010F010)
        Me.pnl018MSR010F010.Controls.Add(Me.lbl021MSR010F010)
        Me.pnl018MSR010F010.Controls.Add(Me.lbl019MSR010F010)
        Me.pnl018MSR010F010.Location = New System.Drawing.Point(150, 60)
        Me.pnl018MSR010F010.Name = "pnl018MSR010F010"
        Me.pnl018MSR010F010.Size = New System.Drawing.Size(196, 114)
        Me.pnl018MSR010F010.TabIndex = 0
        '
        'btn027MSR010F010
        '
        Me.btn027MSR010F010.Location = New System.Drawing.Point(133, 83)
        Me.btn027MSR010F010.Name = "btn027MSR010F010"
        Me.btn027MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn027MSR010F010.TabIndex = 0
        Me.btn027MSR010F010.TabStop = False
        Me.btn027MSR010F010.Text = "ｸﾘｱ"
        Me.btn027MSR010F010.UseVisualStyleBackColor = True
        '
        'lbl023MSR010F010
        '
        Me.lbl023MSR010F010.AutoEllipsis = True
        Me.lbl023MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl023MSR010F010.Location = New System.Drawing.Point(5, 83)
        Me.lbl023MSR010F010.Name = "lbl023MSR010F010"
        Me.lbl023MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl023MSR010F010.TabIndex = 0
        Me.lbl023MSR010F010.Text = "0"
        Me.lbl023MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn026MSR010F010
        '
        Me.btn026MSR010F010.Location = New System.Drawing.Point(133, 56)
        Me.btn026MSR010F010.Name = "btn026MSR010F010"
        Me.btn026MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn026MSR010F010.TabIndex = 0
        Me.btn026MSR010F010.TabStop = False
        Me.btn026MSR010F010.Text = "条件"
        Me.btn026MSR010F010.UseVisualStyleBackColor = True
        '
        'btn025MSR010F010
        '
        Me.btn025MSR010F010.Enabled = False
        Me.btn025MSR010F010.Location = New System.Drawing.Point(133, 31)
        Me.btn025MSR010F010.Name = "btn025MSR010F010"
        Me.btn025MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn025MSR010F010.TabIndex = 0
        Me.btn025MSR010F010.TabStop = False
        Me.btn025MSR010F010.Text = "統計"
        Me.btn025MSR010F010.UseVisualStyleBackColor = True
        '
        'btn024MSR010F010
        '
        Me.btn024MSR010F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn024MSR010F010.Location = New System.Drawing.Point(90, 31)
        Me.btn024MSR010F010.Name = "btn024MSR010F010"
        Me.btn024MSR010F010.Size = New System.Drawing.Size(40, 75)
        Me.btn024MSR010F010.TabIndex = 0
        Me.btn024MSR010F010.TabStop = False
        Me.btn024MSR010F010.Text = "一覧"
        Me.btn024MSR010F010.UseVisualStyleBackColor = True
        '
        'lbl020MSR010F010
        '
        Me.lbl020MSR010F010.AutoEllipsis = True
        Me.lbl020MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MSR010F010.Location = New System.Drawing.Point(106, 5)
        Me.lbl020MSR010F010.Name = "lbl020MSR010F010"
        Me.lbl020MSR010F010.Size = New System.Drawing.Size(83, 21)
        Me.lbl020MSR010F010.TabIndex = 0
        Me.lbl020MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl022MSR010F010
        '
        Me.lbl022MSR010F010.AutoEllipsis = True
        Me.lbl022MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl022MSR010F010.Location = New System.Drawing.Point(5, 57)
        Me.lbl022MSR010F010.Name = "lbl022MSR010F010"
        Me.lbl022MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl022MSR010F010.TabIndex = 0
        Me.lbl022MSR010F010.Text = "0"
        Me.lbl022MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl021MSR010F010
        '
        Me.lbl021MSR010F010.AutoEllipsis = True
        Me.lbl021MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl021MSR010F010.Location = New System.Drawing.Point(5, 31)
        Me.lbl021MSR010F010.Name = "lbl021MSR010F010"
        Me.lbl021MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl021MSR010F010.TabIndex = 0
        Me.lbl021MSR010F010.Text = "0"
        Me.lbl021MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl019MSR010F010
        '
        Me.lbl019MSR010F010.AutoEllipsis = True
        Me.lbl019MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019MSR010F010.Location = New System.Drawing.Point(5, 5)
        Me.lbl019MSR010F010.Name = "lbl019MSR010F010"
        Me.lbl019MSR010F010.Size = New System.Drawing.Size(98, 21)
        Me.lbl019MSR010F010.TabIndex = 0
        Me.lbl019MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl013MSR010F010
        '
        Me.pnl013MSR010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl013MSR010F010.Controls.Add(Me.lbl017MSR010F010)
        Me.pnl013MSR010F010.Controls.Add(Me.lbl016MSR010F010)
        Me.pnl013MSR010F010.Controls.Add(Me.lbl015MSR010F010)
        Me.pnl013MSR010F010.Controls.Add(Me.lbl014MSR010F010)
        Me.pnl013MSR010F010.Location = New System.Drawing.Point(5, 60)
        Me.pnl013MSR010F010.Name = "pnl013MSR010F010"
        Me.pnl013MSR010F010.Size = New System.Drawing.Size(137, 114)
        Me.pnl013MSR010F010.TabIndex = 0
        '
        'lbl017MSR010F010
        '
        Me.lbl017MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl017MSR010F010.ForeColor = System.Drawing.Color.Fuchsia
        Me.lbl017MSR010F010.Location = New System.Drawing.Point(17, 83)
        Me.lbl017MSR010F010.Name = "lbl017MSR010F010"
        Me.lbl017MSR010F010.Size = New System.Drawing.Size(104, 21)
        Me.lbl017MSR010F010.TabIndex = 0
        Me.lbl017MSR010F010.Text = "科歴数"
        Me.lbl017MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl016MSR010F010
        '
        Me.lbl016MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl016MSR010F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl016MSR010F010.Location = New System.Drawing.Point(17, 57)
        Me.lbl016MSR010F010.Name = "lbl016MSR010F010"
        Me.lbl016MSR010F010.Size = New System.Drawing.Size(104, 21)
        Me.lbl016MSR010F010.TabIndex = 0
        Me.lbl016MSR010F010.Text = "入退院歴数"
        Me.lbl016MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl015MSR010F010
        '
        Me.lbl015MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl015MSR010F010.ForeColor = System.Drawing.Color.Purple
        Me.lbl015MSR010F010.Location = New System.Drawing.Point(17, 31)
        Me.lbl015MSR010F010.Name = "lbl015MSR010F010"
        Me.lbl015MSR010F010.Size = New System.Drawing.Size(104, 21)
        Me.lbl015MSR010F010.TabIndex = 0
        Me.lbl015MSR010F010.Text = "患者数"
        Me.lbl015MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl014MSR010F010
        '
        Me.lbl014MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl014MSR010F010.Location = New System.Drawing.Point(17, 5)
        Me.lbl014MSR010F010.Name = "lbl014MSR010F010"
        Me.lbl014MSR010F010.Size = New System.Drawing.Size(104, 21)
        Me.lbl014MSR010F010.TabIndex = 0
        Me.lbl014MSR010F010.Text = "処理日時"
        Me.lbl014MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl028MSR010F010
        '
        Me.pnl028MSR010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl028MSR010F010.Controls.Add(Me.btn037MSR010F010)
        Me.pnl028MSR010F010.Controls.Add(Me.lbl033MSR010F010)
        Me.pnl028MSR010F010.Controls.Add(Me.btn036MSR010F010)
        Me.pnl028MSR010F010.Controls.Add(Me.btn035MSR010F010)
        Me.pnl028MSR010F010.Controls.Add(Me.btn034MSR010F010)
        Me.pnl028MSR010F010.Controls.Add(Me.lbl030MSR010F010)
        Me.pnl028MSR010F010.Controls.Add(Me.lbl032MSR010F010)
        Me.pnl028MSR010F010.Controls.Add(Me.lbl031MSR010F010)
        Me.pnl028MSR010F010.Controls.Add(Me.lbl029MSR010F010)
        Me.pnl028MSR010F010.Location = New System.Drawing.Point(352, 60)
        Me.pnl028MSR010F010.Name = "pnl028MSR010F010"
        Me.pnl028MSR010F010.Size = New System.Drawing.Size(196, 114)
        Me.pnl028MSR010F010.TabIndex = 0
        '
        'btn037MSR010F010
        '
        Me.btn037MSR010F010.Location = New System.Drawing.Point(133, 83)
        Me.btn037MSR010F010.Name = "btn037MSR010F010"
        Me.btn037MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn037MSR010F010.TabIndex = 0
        Me.btn037MSR010F010.TabStop = False
        Me.btn037MSR010F010.Text = "ｸﾘｱ"
        Me.btn037MSR010F010.UseVisualStyleBackColor = True
        '
        'lbl033MSR010F010
        '
        Me.lbl033MSR010F010.AutoEllipsis = True
        Me.lbl033MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl033MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl033MSR010F010.Location = New System.Drawing.Point(5, 83)
        Me.lbl033MSR010F010.Name = "lbl033MSR010F010"
        Me.lbl033MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl033MSR010F010.TabIndex = 0
        Me.lbl033MSR010F010.Text = "0"
        Me.lbl033MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn036MSR010F010
        '
        Me.btn036MSR010F010.Location = New System.Drawing.Point(133, 56)
        Me.btn036MSR010F010.Name = "btn036MSR010F010"
        Me.btn036MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn036MSR010F010.TabIndex = 0
        Me.btn036MSR010F010.TabStop = False
        Me.btn036MSR010F010.Text = "条件"
        Me.btn036MSR010F010.UseVisualStyleBackColor = True
        '
        'btn035MSR010F010
        '
        Me.btn035MSR010F010.Enabled = False
        Me.btn035MSR010F010.Location = New System.Drawing.Point(133, 31)
        Me.btn035MSR010F010.Name = "btn035MSR010F010"
        Me.btn035MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn035MSR010F010.TabIndex = 0
        Me.btn035MSR010F010.TabStop = False
        Me.btn035MSR010F010.Text = "統計"
        Me.btn035MSR010F010.UseVisualStyleBackColor = True
        '
        'btn034MSR010F010
        '
        Me.btn034MSR010F010.Location = New System.Drawing.Point(90, 31)
        Me.btn034MSR010F010.Name = "btn034MSR010F010"
        Me.btn034MSR010F010.Size = New System.Drawing.Size(40, 75)
        Me.btn034MSR010F010.TabIndex = 0
        Me.btn034MSR010F010.TabStop = False
        Me.btn034MSR010F010.Text = "一覧"
        Me.btn034MSR010F010.UseVisualStyleBackColor = True
        '
        'lbl030MSR010F010
        '
        Me.lbl030MSR010F010.AutoEllipsis = True
        Me.lbl030MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MSR010F010.Location = New System.Drawing.Point(106, 5)
        Me.lbl030MSR010F010.Name = "lbl030MSR010F010"
        Me.lbl030MSR010F010.Size = New System.Drawing.Size(83, 21)
        Me.lbl030MSR010F010.TabIndex = 0
        Me.lbl030MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl032MSR010F010
        '
        Me.lbl032MSR010F010.AutoEllipsis = True
        Me.lbl032MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl032MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl032MSR010F010.Location = New System.Drawing.Point(5, 57)
        Me.lbl032MSR010F010.Name = "lbl032MSR010F010"
        Me.lbl032MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl032MSR010F010.TabIndex = 0
        Me.lbl032MSR010F010.Text = "0"
        Me.lbl032MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl031MSR010F010
        '
        Me.lbl031MSR010F010.AutoEllipsis = True
        Me.lbl031MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl031MSR010F010.Location = New System.Drawing.Point(5, 31)
        Me.lbl031MSR010F010.Name = "lbl031MSR010F010"
        Me.lbl031MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl031MSR010F010.TabIndex = 0
        Me.lbl031MSR010F010.Text = "0"
        Me.lbl031MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl029MSR010F010
        '
        Me.lbl029MSR010F010.AutoEllipsis = True
        Me.lbl029MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl029MSR010F010.Location = New System.Drawing.Point(5, 5)
        Me.lbl029MSR010F010.Name = "lbl029MSR010F010"
        Me.lbl029MSR010F010.Size = New System.Drawing.Size(98, 21)
        Me.lbl029MSR010F010.TabIndex = 0
        Me.lbl029MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl048MSR010F010
        '
        Me.pnl048MSR010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl048MSR010F010.Controls.Add(Me.btn057MSR010F010)
        Me.pnl048MSR010F010.Controls.Add(Me.lbl053MSR010F010)
        Me.pnl048MSR010F010.Controls.Add(Me.btn056MSR010F010)
        Me.pnl048MSR010F010.Controls.Add(Me.btn055MSR010F010)
        Me.pnl048MSR010F010.Controls.Add(Me.btn054MSR010F010)
        Me.pnl048MSR010F010.Controls.Add(Me.lbl050MSR010F010)
        Me.pnl048MSR010F010.Controls.Add(Me.lbl052MSR010F010)
        Me.pnl048MSR010F010.Controls.Add(Me.lbl051MSR010F010)
        Me.pnl048MSR010F010.Controls.Add(Me.lbl049MSR010F010)
        Me.pnl048MSR010F010.Location = New System.Drawing.Point(756, 60)
        Me.pnl048MSR010F010.Name = "pnl048MSR010F010"
        Me.pnl048MSR010F010.Size = New System.Drawing.Size(196, 114)
        Me.pnl048MSR010F010.TabIndex = 0
        '
        'btn057MSR010F010
        '
        Me.btn057MSR010F010.Location = New System.Drawing.Point(133, 83)
        Me.btn057MSR010F010.Name = "btn057MSR010F010"
        Me.btn057MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn057MSR010F010.TabIndex = 0
        Me.btn057MSR010F010.TabStop = False
        Me.btn057MSR010F010.Text = "ｸﾘｱ"
        Me.btn057MSR010F010.UseVisualStyleBackColor = True
        '
        'lbl053MSR010F010
        '
        Me.lbl053MSR010F010.AutoEllipsis = True
        Me.lbl053MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl053MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl053MSR010F010.Location = New System.Drawing.Point(5, 83)
        Me.lbl053MSR010F010.Name = "lbl053MSR010F010"
        Me.lbl053MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl053MSR010F010.TabIndex = 0
        Me.lbl053MSR010F010.Text = "0"
        Me.lbl053MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn056MSR010F010
        '
        Me.btn056MSR010F010.Location = New System.Drawing.Point(133, 56)
        Me.btn056MSR010F010.Name = "btn056MSR010F010"
        Me.btn056MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn056MSR010F010.TabIndex = 0
        Me.btn056MSR010F010.TabStop = False
        Me.btn056MSR010F010.Text = "条件"
        Me.btn056MSR010F010.UseVisualStyleBackColor = True
        '
        'btn055MSR010F010
        '
        Me.btn055MSR010F010.Enabled = False
        Me.btn055MSR010F010.Location = New System.Drawing.Point(133, 31)
        Me.btn055MSR010F010.Name = "btn055MSR010F010"
        Me.btn055MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn055MSR010F010.TabIndex = 0
        Me.btn055MSR010F010.TabStop = False
        Me.btn055MSR010F010.Text = "統計"
        Me.btn055MSR010F010.UseVisualStyleBackColor = True
        '
        'btn054MSR010F010
        '
        Me.btn054MSR010F010.Location = New System.Drawing.Point(90, 31)
        Me.btn054MSR010F010.Name = "btn054MSR010F010"
        Me.btn054MSR010F010.Size = New System.Drawing.Size(40, 75)
        Me.btn054MSR010F010.TabIndex = 0
        Me.btn054MSR010F010.TabStop = False
        Me.btn054MSR010F010.Text = "一覧"
        Me.btn054MSR010F010.UseVisualStyleBackColor = True
        '
        'lbl050MSR010F010
        '
        Me.lbl050MSR010F010.AutoEllipsis = True
        Me.lbl050MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl050MSR010F010.Location = New System.Drawing.Point(106, 5)
        Me.lbl050MSR010F010.Name = "lbl050MSR010F010"
        Me.lbl050MSR010F010.Size = New System.Drawing.Size(83, 21)
        Me.lbl050MSR010F010.TabIndex = 0
        Me.lbl050MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl052MSR010F010
        '
        Me.lbl052MSR010F010.AutoEllipsis = True
        Me.lbl052MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl052MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl052MSR010F010.Location = New System.Drawing.Point(5, 57)
        Me.lbl052MSR010F010.Name = "lbl052MSR010F010"
        Me.lbl052MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl052MSR010F010.TabIndex = 0
        Me.lbl052MSR010F010.Text = "0"
        Me.lbl052MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl051MSR010F010
        '
        Me.lbl051MSR010F010.AutoEllipsis = True
        Me.lbl051MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl051MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl051MSR010F010.Location = New System.Drawing.Point(5, 31)
        Me.lbl051MSR010F010.Name = "lbl051MSR010F010"
        Me.lbl051MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl051MSR010F010.TabIndex = 0
        Me.lbl051MSR010F010.Text = "0"
        Me.lbl051MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl049MSR010F010
        '
        Me.lbl049MSR010F010.AutoEllipsis = True
        Me.lbl049MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049MSR010F010.Location = New System.Drawing.Point(5, 5)
        Me.lbl049MSR010F010.Name = "lbl049MSR010F010"
        Me.lbl049MSR010F010.Size = New System.Drawing.Size(98, 21)
        Me.lbl049MSR010F010.TabIndex = 0
        Me.lbl049MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl038MSR010F010
        '
        Me.pnl038MSR010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl038MSR010F010.Controls.Add(Me.btn047MSR010F010)
        Me.pnl038MSR010F010.Controls.Add(Me.lbl043MSR010F010)
        Me.pnl038MSR010F010.Controls.Add(Me.btn046MSR010F010)
        Me.pnl038MSR010F010.Controls.Add(Me.btn045MSR010F010)
        Me.pnl038MSR010F010.Controls.Add(Me.btn044MSR010F010)
        Me.pnl038MSR010F010.Controls.Add(Me.lbl040MSR010F010)
        Me.pnl038MSR010F010.Controls.Add(Me.lbl042MSR010F010)
        Me.pnl038MSR010F010.Controls.Add(Me.lbl041MSR010F010)
        Me.pnl038MSR010F010.Controls.Add(Me.lbl039MSR010F010)
        Me.pnl038MSR010F010.Location = New System.Drawing.Point(554, 60)
        Me.pnl038MSR010F010.Name = "pnl038MSR010F010"
        Me.pnl038MSR010F010.Size = New System.Drawing.Size(196, 114)
        Me.pnl038MSR010F010.TabIndex = 0
        '
        'btn047MSR010F010
        '
        Me.btn047MSR010F010.Location = New System.Drawing.Point(133, 83)
        Me.btn047MSR010F010.Name = "btn047MSR010F010"
        Me.btn047MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn047MSR010F010.TabIndex = 0
        Me.btn047MSR010F010.TabStop = False
        Me.btn047MSR010F010.Text = "ｸﾘｱ"
        Me.btn047MSR010F010.UseVisualStyleBackColor = True
        '
        'lbl043MSR010F010
        '
        Me.lbl043MSR010F010.AutoEllipsis = True
        Me.lbl043MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl043MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl043MSR010F010.Location = New System.Drawing.Point(5, 83)
        Me.lbl043MSR010F010.Name = "lbl043MSR010F010"
        Me.lbl043MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl043MSR010F010.TabIndex = 0
        Me.lbl043MSR010F010.Text = "0"
        Me.lbl043MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn046MSR010F010
        '
        Me.btn046MSR010F010.Location = New System.Drawing.Point(133, 56)
        Me.btn046MSR010F010.Name = "btn046MSR010F010"
        Me.btn046MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn046MSR010F010.TabIndex = 0
        Me.btn046MSR010F010.TabStop = False
        Me.btn046MSR010F010.Text = "条件"
        Me.btn046MSR010F010.UseVisualStyleBackColor = True
        '
        'btn045MSR010F010
        '
        Me.btn045MSR010F010.Enabled = False
        Me.btn045MSR010F010.Location = New System.Drawing.Point(133, 31)
        Me.btn045MSR010F010.Name = "btn045MSR010F010"
        Me.btn045MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn045MSR010F010.TabIndex = 0
        Me.btn045MSR010F010.TabStop = False
        Me.btn045MSR010F010.Text = "統計"
        Me.btn045MSR010F010.UseVisualStyleBackColor = True
        '
        'btn044MSR010F010
        '
        Me.btn044MSR010F010.Location = New System.Drawing.Point(90, 31)
        Me.btn044MSR010F010.Name = "btn044MSR010F010"
        Me.btn044MSR010F010.Size = New System.Drawing.Size(40, 75)
        Me.btn044MSR010F010.TabIndex = 0
        Me.btn044MSR010F010.TabStop = False
        Me.btn044MSR010F010.Text = "一覧"
        Me.btn044MSR010F010.UseVisualStyleBackColor = True
        '
        'lbl040MSR010F010
        '
        Me.lbl040MSR010F010.AutoEllipsis = True
        Me.lbl040MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040MSR010F010.Location = New System.Drawing.Point(106, 5)
        Me.lbl040MSR010F010.Name = "lbl040MSR010F010"
        Me.lbl040MSR010F010.Size = New System.Drawing.Size(83, 21)
        Me.lbl040MSR010F010.TabIndex = 0
        Me.lbl040MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl042MSR010F010
        '
        Me.lbl042MSR010F010.AutoEllipsis = True
        Me.lbl042MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl042MSR010F010.Location = New System.Drawing.Point(5, 57)
        Me.lbl042MSR010F010.Name = "lbl042MSR010F010"
        Me.lbl042MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl042MSR010F010.TabIndex = 0
        Me.lbl042MSR010F010.Text = "0"
        Me.lbl042MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl041MSR010F010
        '
        Me.lbl041MSR010F010.AutoEllipsis = True
        Me.lbl041MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl041MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl041MSR010F010.Location = New System.Drawing.Point(5, 31)
        Me.lbl041MSR010F010.Name = "lbl041MSR010F010"
        Me.lbl041MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl041MSR010F010.TabIndex = 0
        Me.lbl041MSR010F010.Text = "0"
        Me.lbl041MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl039MSR010F010
        '
        Me.lbl039MSR010F010.AutoEllipsis = True
        Me.lbl039MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl039MSR010F010.Location = New System.Drawing.Point(5, 5)
        Me.lbl039MSR010F010.Name = "lbl039MSR010F010"
        Me.lbl039MSR010F010.Size = New System.Drawing.Size(98, 21)
        Me.lbl039MSR010F010.TabIndex = 0
        Me.lbl039MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl058MSR010F010
        '
        Me.pnl058MSR010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl058MSR010F010.Controls.Add(Me.btn067MSR010F010)
        Me.pnl058MSR010F010.Controls.Add(Me.lbl063MSR010F010)
        Me.pnl058MSR010F010.Controls.Add(Me.btn066MSR010F010)
        Me.pnl058MSR010F010.Controls.Add(Me.btn065MSR010F010)
        Me.pnl058MSR010F010.Controls.Add(Me.btn064MSR010F010)
        Me.pnl058MSR010F010.Controls.Add(Me.lbl060MSR010F010)
        Me.pnl058MSR010F010.Controls.Add(Me.lbl062MSR010F010)
        Me.pnl058MSR010F010.Controls.Add(Me.lbl061MSR010F010)
        Me.pnl058MSR010F010.Controls.Add(Me.lbl059MSR010F010)
        Me.pnl058MSR010F010.Location = New System.Drawing.Point(958, 60)
        Me.pnl058MSR010F010.Name = "pnl058MSR010F010"
        Me.pnl058MSR010F010.Size = New System.Drawing.Size(196, 114)
        Me.pnl058MSR010F010.TabIndex = 0
        '
        'btn067MSR010F010
        '
        Me.btn067MSR010F010.Location = New System.Drawing.Point(133, 83)
        Me.btn067MSR010F010.Name = "btn067MSR010F010"
        Me.btn067MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn067MSR010F010.TabIndex = 0
        Me.btn067MSR010F010.TabStop = False
        Me.btn067MSR010F010.Text = "ｸﾘｱ"
        Me.btn067MSR010F010.UseVisualStyleBackColor = True
        '
        'lbl063MSR010F010
        '
        Me.lbl063MSR010F010.AutoEllipsis = True
        Me.lbl063MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl063MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl063MSR010F010.Location = New System.Drawing.Point(5, 83)
        Me.lbl063MSR010F010.Name = "lbl063MSR010F010"
        Me.lbl063MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl063MSR010F010.TabIndex = 0
        Me.lbl063MSR010F010.Text = "0"
        Me.lbl063MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn066MSR010F010
        '
        Me.btn066MSR010F010.Location = New System.Drawing.Point(133, 56)
        Me.btn066MSR010F010.Name = "btn066MSR010F010"
        Me.btn066MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn066MSR010F010.TabIndex = 0
        Me.btn066MSR010F010.TabStop = False
        Me.btn066MSR010F010.Text = "条件"
        Me.btn066MSR010F010.UseVisualStyleBackColor = True
        '
        'btn065MSR010F010
        '
        Me.btn065MSR010F010.Enabled = False
        Me.btn065MSR010F010.Location = New System.Drawing.Point(133, 31)
        Me.btn065MSR010F010.Name = "btn065MSR010F010"
        Me.btn065MSR010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn065MSR010F010.TabIndex = 0
        Me.btn065MSR010F010.TabStop = False
        Me.btn065MSR010F010.Text = "統計"
        Me.btn065MSR010F010.UseVisualStyleBackColor = True
        '
        'btn064MSR010F010
        '
        Me.btn064MSR010F010.Location = New System.Drawing.Point(90, 31)
        Me.btn064MSR010F010.Name = "btn064MSR010F010"
        Me.btn064MSR010F010.Size = New System.Drawing.Size(40, 75)
        Me.btn064MSR010F010.TabIndex = 0
        Me.btn064MSR010F010.TabStop = False
        Me.btn064MSR010F010.Text = "一覧"
        Me.btn064MSR010F010.UseVisualStyleBackColor = True
        '
        'lbl060MSR010F010
        '
        Me.lbl060MSR010F010.AutoEllipsis = True
        Me.lbl060MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl060MSR010F010.Location = New System.Drawing.Point(106, 5)
        Me.lbl060MSR010F010.Name = "lbl060MSR010F010"
        Me.lbl060MSR010F010.Size = New System.Drawing.Size(83, 21)
        Me.lbl060MSR010F010.TabIndex = 0
        Me.lbl060MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl062MSR010F010
        '
        Me.lbl062MSR010F010.AutoEllipsis = True
        Me.lbl062MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl062MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl062MSR010F010.Location = New System.Drawing.Point(5, 57)
        Me.lbl062MSR010F010.Name = "lbl062MSR010F010"
        Me.lbl062MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl062MSR010F010.TabIndex = 0
        Me.lbl062MSR010F010.Text = "0"
        Me.lbl062MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl061MSR010F010
        '
        Me.lbl061MSR010F010.AutoEllipsis = True
        Me.lbl061MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl061MSR010F010.Location = New System.Drawing.Point(5, 31)
        Me.lbl061MSR010F010.Name = "lbl061MSR010F010"
        Me.lbl061MSR010F010.Size = New System.Drawing.Size(82, 21)
        Me.lbl061MSR010F010.TabIndex = 0
        Me.lbl061MSR010F010.Text = "0"
        Me.lbl061MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl059MSR010F010
        '
        Me.lbl059MSR010F010.AutoEllipsis = True
        Me.lbl059MSR010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl059MSR010F010.Location = New System.Drawing.Point(5, 5)
        Me.lbl059MSR010F010.Name = "lbl059MSR010F010"
        Me.lbl059MSR010F010.Size = New System.Drawing.Size(98, 21)
        Me.lbl059MSR010F010.TabIndex = 0
        Me.lbl059MSR010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn001MSR010F010
        '
        Me.btn001MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn001MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001MSR010F010.CausesValidation = False
        Me.btn001MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn001MSR010F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn001MSR010F010.Location = New System.Drawing.Point(210, 8)
        Me.btn001MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn001MSR010F010.Name = "btn001MSR010F010"
        Me.btn001MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn001MSR010F010.TabIndex = 0
        Me.btn001MSR010F010.TabStop = False
        Me.btn001MSR010F010.Text = "標準"
        Me.btn001MSR010F010.UseVisualStyleBackColor = True
        '
        'btn002MSR010F010
        '
        Me.btn002MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn002MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn002MSR010F010.CausesValidation = False
        Me.btn002MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn002MSR010F010.Location = New System.Drawing.Point(280, 8)
        Me.btn002MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn002MSR010F010.Name = "btn002MSR010F010"
        Me.btn002MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn002MSR010F010.TabIndex = 0
        Me.btn002MSR010F010.TabStop = False
        Me.btn002MSR010F010.Text = "詳細１"
        Me.btn002MSR010F010.UseVisualStyleBackColor = True
        '
        'btn003MSR010F010
        '
        Me.btn003MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn003MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn003MSR010F010.CausesValidation = False
        Me.btn003MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn003MSR010F010.Location = New System.Drawing.Point(350, 8)
        Me.btn003MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn003MSR010F010.Name = "btn003MSR010F010"
        Me.btn003MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn003MSR010F010.TabIndex = 0
        Me.btn003MSR010F010.TabStop = False
        Me.btn003MSR010F010.Text = "詳細２"
        Me.btn003MSR010F010.UseVisualStyleBackColor = True
        '
        'btn004MSR010F010
        '
        Me.btn004MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn004MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004MSR010F010.CausesValidation = False
        Me.btn004MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn004MSR010F010.Location = New System.Drawing.Point(420, 8)
        Me.btn004MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn004MSR010F010.Name = "btn004MSR010F010"
        Me.btn004MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn004MSR010F010.TabIndex = 0
        Me.btn004MSR010F010.TabStop = False
        Me.btn004MSR010F010.Text = "詳細３"
        Me.btn004MSR010F010.UseVisualStyleBackColor = True
        '
        'btn005MSR010F010
        '
        Me.btn005MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn005MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005MSR010F010.CausesValidation = False
        Me.btn005MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn005MSR010F010.Location = New System.Drawing.Point(490, 8)
        Me.btn005MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn005MSR010F010.Name = "btn005MSR010F010"
        Me.btn005MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn005MSR010F010.TabIndex = 0
        Me.btn005MSR010F010.TabStop = False
        Me.btn005MSR010F010.Text = "医療費"
        Me.btn005MSR010F010.UseVisualStyleBackColor = True
        '
        'btn006MSR010F010
        '
        Me.btn006MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn006MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn006MSR010F010.CausesValidation = False
        Me.btn006MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn006MSR010F010.Location = New System.Drawing.Point(560, 8)
        Me.btn006MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn006MSR010F010.Name = "btn006MSR010F010"
        Me.btn006MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn006MSR010F010.TabIndex = 0
        Me.btn006MSR010F010.TabStop = False
        Me.btn006MSR010F010.Text = "補足１"
        Me.btn006MSR010F010.UseVisualStyleBackColor = True
        '
        'btn007MSR010F010
        '
        Me.btn007MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn007MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn007MSR010F010.CausesValidation = False
        Me.btn007MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn007MSR010F010.Location = New System.Drawing.Point(630, 8)
        Me.btn007MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn007MSR010F010.Name = "btn007MSR010F010"
        Me.btn007MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn007MSR010F010.TabIndex = 0
        Me.btn007MSR010F010.TabStop = False
        Me.btn007MSR010F010.Text = "補足２"
        Me.btn007MSR010F010.UseVisualStyleBackColor = True
        '
        'btn008MSR010F010
        '
        Me.btn008MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn008MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn008MSR010F010.CausesValidation = False
        Me.btn008MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn008MSR010F010.Location = New System.Drawing.Point(700, 8)
        Me.btn008MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn008MSR010F010.Name = "btn008MSR010F010"
        Me.btn008MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn008MSR010F010.TabIndex = 0
        Me.btn008MSR010F010.TabStop = False
        Me.btn008MSR010F010.Text = "管理１"
        Me.btn008MSR010F010.UseVisualStyleBackColor = True
        '
        'btn009MSR010F010
        '
        Me.btn009MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn009MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn009MSR010F010.CausesValidation = False
        Me.btn009MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn009MSR010F010.Location = New System.Drawing.Point(770, 8)
        Me.btn009MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn009MSR010F010.Name = "btn009MSR010F010"
        Me.btn009MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn009MSR010F010.TabIndex = 0
        Me.btn009MSR010F010.TabStop = False
        Me.btn009MSR010F010.Text = "管理２"
        Me.btn009MSR010F010.UseVisualStyleBackColor = True
        '
        'btn010MSR010F010
        '
        Me.btn010MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn010MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn010MSR010F010.CausesValidation = False
        Me.btn010MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn010MSR010F010.Location = New System.Drawing.Point(840, 8)
        Me.btn010MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn010MSR010F010.Name = "btn010MSR010F010"
        Me.btn010MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn010MSR010F010.TabIndex = 0
        Me.btn010MSR010F010.TabStop = False
        Me.btn010MSR010F010.Text = "独自"
        Me.btn010MSR010F010.UseVisualStyleBackColor = True
        '
        'btn011MSR010F010
        '
        Me.btn011MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn011MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn011MSR010F010.CausesValidation = False
        Me.btn011MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn011MSR010F010.Location = New System.Drawing.Point(910, 8)
        Me.btn011MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn011MSR010F010.Name = "btn011MSR010F010"
        Me.btn011MSR010F010.Size = New System.Drawing.Size(70, 40)
        Me.btn011MSR010F010.TabIndex = 0
        Me.btn011MSR010F010.TabStop = False
        Me.btn011MSR010F010.Text = "特殊"
        Me.btn011MSR010F010.UseVisualStyleBackColor = True
        '
        'btn012MSR010F010
        '
        Me.btn012MSR010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn012MSR010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn012MSR010F010.CausesValidation = False
        Me.btn012MSR010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn012MSR010F010.Location = New System.Drawing.Point(980, 8)
        Me.btn012MSR010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn012MSR010F010.Name = "btn012MSR010F010"
        Me.btn012MSR010F010.Size = New System.Drawing.Size(67, 40)
        Me.btn012MSR010F010.TabIndex = 0
        Me.btn012MSR010F010.TabStop = False
        Me.btn012MSR010F010.Text = "再検索"
        Me.btn012MSR010F010.UseVisualStyleBackColor = True
        '
        'MSR010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1159, 683)
        Me.Controls.Add(Me.pnl058MSR010F010)
        Me.Controls.Add(Me.pnl048MSR010F010)
        Me.Controls.Add(Me.pnl028MSR010F010)
        Me.Controls.Add(Me.pnl038MSR010F010)
        Me.Controls.Add(Me.pnl068MSR010F010)
        Me.Controls.Add(Me.pnl018MSR010F010)
        Me.Controls.Add(Me.pnl013MSR010F010)
        Me.Name = "MSR010F010"
        Me.Text = "検索処理"
        Me.Title = "検 索 処 理"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl013MSR010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl018MSR010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl068MSR010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl038MSR010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl028MSR010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl048MSR010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl058MSR010F010, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.pnl068MSR010F010.ResumeLayout(False)
        Me.pnl018MSR010F010.ResumeLayout(False)
        Me.pnl013MSR010F010.ResumeLayout(False)
        Me.pnl028MSR010F010.ResumeLayout(False)
        Me.pnl048MSR010F010.ResumeLayout(False)
        Me.pnl038MSR010F010.ResumeLayout(False)
        Me.pnl058MSR010F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
