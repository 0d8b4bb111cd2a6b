<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR010F020
    Inherits MSR000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.pnl001MSR010F020 = New System.Windows.Forms.Panel
        Me.btn008MSR010F020 = New System.Windows.Forms.Button
        Me.btn007MSR010F020 = New System.Windows.Forms.Button
        Me.cmb006MSR010F020 = New TELREMEX.BT_MultiComboBox
        Me.cmb005MSR010F020 = New TELREMEX.BT_MultiComboBox
        Me.cmb004MSR010F020 = New TELREMEX.BT_MultiComboBox
        Me.cmb003MSR010F020 = New TELREMEX.BT_MultiComboBox
        Me.cmb002MSR010F020 = New TELREMEX.BT_MultiComboBox
        Me.txt009MSR010F020 = New TELREMEX.BT_TextBox
        Me.txt010MSR010F020 = New TELREMEX.BT_TextBox
        Me.lbl011MSR010F020 = New System.Windows.Forms.Label
        Me.lbl017MSR010F020 = New System.Windows.Forms.Label
        Me.lbl016MSR010F020 = New System.Windows.Forms.Label
        Me.lbl018MSR010F020 = New System.Windows.Forms.Label
        Me.lbl021MSR010F020 = New System.Windows.Forms.Label
        Me.lbl020MSR010F020 = New System.Windows.Forms.Label
        Me.lbl014MSR010F020 = New System.Windows.Forms.Label
        Me.lbl015MSR010F020 = New System.Windows.Forms.Label
        Me.btn013MSR010F020 = New TELREMEX.BT_Button
        Me.lbl019MSR010F020 = New System.Windows.Forms.Label
        Me.lbl022MSR010F020 = New System.Windows.Forms.Label
        Me.lbl023MSR010F020 = New System.Windows.Forms.Label
        Me.lbl024MSR010F020 = New System.Windows.Forms.Label
        Me.lbl012MSR010F020 = New System.Windows.Forms.Label
        Me.dgv025MSR010F020 = New System.Windows.Forms.DataGridView
        Me.c01025MSR010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02025MSR010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03025MSR010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04025MSR010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnl001MSR000F010.SuspendLayout()
        Me.pnl001MSR010F020.SuspendLayout()
        CType(Me.dgv025MSR010F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004MSR000F010
        '
        Me.btn004MSR000F010.Location = New System.Drawing.Point(768, 8)
        Me.btn004MSR000F010.Margin = New System.Windows.Forms.Padding(3, 8, 8, 3)
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Location = New System.Drawing.Point(11, 6)
        Me.lbl002MSR000F010.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F010.Tag = ""
        Me.lbl002MSR000F010.Text = "検 索 条 件 表 示"
        '
        'pnl001MSR000F010
        '
        Me.pnl001MSR000F010.Size = New System.Drawing.Size(861, 55)
        '
        'btn005MSR000F010
        '
        Me.btn005MSR000F010.Location = New System.Drawing.Point(678, 8)
        Me.btn005MSR000F010.Visible = False
        '
        'pnl001MSR010F020
        '
        Me.pnl001MSR010F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnl001MSR010F020.Controls.Add(Me.btn008MSR010F020)
        Me.pnl001MSR010F020.Controls.Add(Me.btn007MSR010F020)
        Me.pnl001MSR010F020.Controls.Add(Me.cmb006MSR010F020)
        Me.pnl001MSR010F020.Controls.Add(Me.cmb005MSR010F020)
        Me.pnl001MSR010F020.Controls.Add(Me.cmb004MSR010F020)
        Me.pnl001MSR010F020.Controls.Add(Me.cmb003MSR010F020)
        Me.pnl001MSR010F020.Controls.Add(Me.cmb002MSR010F020)
        Me.pnl001MSR010F020.Location = New System.Drawing.Point(1, 59)
        Me.pnl001MSR010F020.Name = "pnl001MSR010F020"
        Me.pnl001MSR010F020.Size = New System.Drawing.Size(861, 55)
        Me.pnl001MSR010F020.TabIndex = 0
        '
        'btn008MSR010F020
        '
        Me.btn008MSR010F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn008MSR010F020.Location = New System.Drawing.Point(768, 8)
        Me.btn008MSR010F020.Name = "btn008MSR010F020"
        Me.btn008MSR010F020.Size = New System.Drawing.Size(85, 40)
        Me.btn008MSR010F020.TabIndex = 0
        Me.btn008MSR010F020.TabStop = False
        Me.btn008MSR010F020.Text = "印刷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&P)"
        Me.btn008MSR010F020.UseVisualStyleBackColor = True
        '
        'btn007MSR010F020
        '
        Me.btn007MSR010F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn007MSR010F020.Location = New System.Drawing.Point(678, 8)
        Me.btn007MSR010F020.Name = "btn007MSR010F020"
        Me.btn007MSR010F020.Size = New System.Drawing.Size(85, 40)
        Me.btn007MSR010F020.TabIndex = 0
        Me.btn007MSR010F020.TabStop = False
        Me.btn007MSR010F020.Text = "ﾌﾟﾚﾋﾞｭｰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&L)"
        Me.btn007MSR010F020.UseVisualStyleBackColor = True
        '
        'cmb006MSR010F020
        '
        Me.cmb006MSR010F020.ColWidths = New String() {"0", "6"}
        Me.cmb006MSR010F020.DisplayMember = CST_CMB_TEXT
        Me.cmb006MSR010F020.DisplayMemberEx = CST_CMB_TEXT
        Me.cmb006MSR010F020.DropDownWidth = 55
        Me.cmb006MSR010F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb006MSR010F020.FormattingEnabled = True
        Me.cmb006MSR010F020.IntegralHeight = False
        Me.cmb006MSR010F020.Items.AddRange(New Object() {"検索１"})
        Me.cmb006MSR010F020.Location = New System.Drawing.Point(526, 17)
        Me.cmb006MSR010F020.MaxDropDownItems = 10
        Me.cmb006MSR010F020.Name = "cmb006MSR010F020"
        Me.cmb006MSR010F020.Size = New System.Drawing.Size(114, 23)
        Me.cmb006MSR010F020.TabIndex = 7
        Me.cmb006MSR010F020.ValueMember = CST_CMB_KEY
        '
        'cmb005MSR010F020
        '
        Me.cmb005MSR010F020.ColWidths = New String() {"0", "6"}
        Me.cmb005MSR010F020.DisplayMember = CST_CMB_TEXT
        Me.cmb005MSR010F020.DisplayMemberEx = CST_CMB_TEXT
        Me.cmb005MSR010F020.DropDownWidth = 55
        Me.cmb005MSR010F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb005MSR010F020.FormattingEnabled = True
        Me.cmb005MSR010F020.IntegralHeight = False
        Me.cmb005MSR010F020.Items.AddRange(New Object() {"検索２"})
        Me.cmb005MSR010F020.Location = New System.Drawing.Point(400, 17)
        Me.cmb005MSR010F020.MaxDropDownItems = 10
        Me.cmb005MSR010F020.Name = "cmb005MSR010F020"
        Me.cmb005MSR010F020.Size = New System.Drawing.Size(114, 23)
        Me.cmb005MSR010F020.TabIndex = 6
        Me.cmb005MSR010F020.ValueMember = CST_CMB_KEY
        '
        'cmb004MSR010F020
        '
        Me.cmb004MSR010F020.ColWidths = New String() {"0", "6"}
        Me.cmb004MSR010F020.DisplayMember = CST_CMB_TEXT
        Me.cmb004MSR010F020.DisplayMemberEx = CST_CMB_TEXT
        Me.cmb004MSR010F020.DropDownWidth = 55
        Me.cmb004MSR010F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb004MSR010F020.FormattingEnabled = True
        Me.cmb004MSR010F020.IntegralHeight = False
        Me.cmb004MSR010F020.Items.AddRange(New Object() {"検索５"})
        Me.cmb004MSR010F020.Location = New System.Drawing.Point(274, 17)
        Me.cmb004MSR010F020.MaxDropDownItems = 10
        Me.cmb004MSR010F020.Name = "cmb004MSR010F020"
        Me.cmb004MSR010F020.Size = New System.Drawing.Size(114, 23)
        Me.cmb004MSR010F020.TabIndex = 5
        Me.cmb004MSR010F020.ValueMember = CST_CMB_KEY
        '
        'cmb003MSR010F020
        '
        Me.cmb003MSR010F020.ColWidths = New String() {"0", "6"}
        Me.cmb003MSR010F020.DisplayMember = CST_CMB_TEXT
        Me.cmb003MSR010F020.DisplayMemberEx = CST_CMB_TEXT
        Me.cmb003MSR010F020.DropDownWidth = 55
        Me.cmb003MSR010F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MSR010F020.FormattingEnabled = True
        Me.cmb003MSR010F020.IntegralHeight = False
        Me.cmb003MSR010F020.Items.AddRange(New Object() {"検索４"})
        Me.cmb003MSR010F020.Location = New System.Drawing.Point(149, 17)
        Me.cmb003MSR010F020.MaxDropDownItems = 10
        Me.cmb003MSR010F020.Name = "cmb003MSR010F020"
        Me.cmb003MSR010F020.Size = New System.Drawing.Size(114, 23)
        Me.cmb003MSR010F020.TabIndex = 4
        Me.cmb003MSR010F020.ValueMember = CST_CMB_KEY
        '
        'cmb002MSR010F020
        '
        Me.cmb002MSR010F020.ColWidths = New String() {"0", "6"}
        Me.cmb002MSR010F020.DisplayMember = CST_CMB_TEXT
        Me.cmb002MSR010F020.DisplayMemberEx = CST_CMB_TEXT
        Me.cmb002MSR010F020.DropDownWidth = 55
        Me.cmb002MSR010F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb002MSR010F020.FormattingEnabled = True
        Me.cmb002MSR010F020.IntegralHeight = False
        Me.cmb002MSR010F020.Location = New System.Drawing.Point(23, 17)
        Me.cmb002MSR010F020.MaxDropDownItems = 10
        Me.cmb002MSR010F020.Name = "cmb002MSR010F020"
        Me.cmb002MSR010F020.Size = New System.Drawing.Size(114, 23)
        Me.cmb002MSR010F020.TabIndex = 3
        Me.cmb002MSR010F020.ValueMember = CST_CMB_KEY
        '
        'txt009MSR010F020
        '
        Me.txt009MSR010F020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt009MSR010F020.Location = New System.Drawing.Point(189, 121)
        Me.txt009MSR010F020.MaxLength = 30
        Me.txt009MSR010F020.Name = "txt009MSR010F020"
        Me.txt009MSR010F020.Size = New System.Drawing.Size(486, 22)
        Me.txt009MSR010F020.TabIndex = 1
        Me.txt009MSR010F020.Text = "－－－－＋－－－－１－－－－＋－－－－２－－－－＋－－－－３"
        Me.txt009MSR010F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt010MSR010F020
        '
        Me.txt010MSR010F020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt010MSR010F020.Location = New System.Drawing.Point(58, 150)
        Me.txt010MSR010F020.MaxLength = 120
        Me.txt010MSR010F020.Multiline = True
        Me.txt010MSR010F020.Name = "txt010MSR010F020"
        Me.txt010MSR010F020.Size = New System.Drawing.Size(748, 56)
        Me.txt010MSR010F020.TabIndex = 2
        Me.txt010MSR010F020.Text = "－－－－＋－－－－１－－－－＋－－－－２－－－－＋－－－－３－－－－＋－－－－４－－－－＋－－－－５－－－－＋－－－－６－－－－＋－－－－７－－－－＋－－－－８－－－－＋－－－－９－－－－＋－－－－Ａ－－－－＋－－－－Ｂ－－－－＋－－－－Ｃ" & _
            ""
        '
        'lbl011MSR010F020
        '
        Me.lbl011MSR010F020.AutoSize = True
        Me.lbl011MSR010F020.Location = New System.Drawing.Point(213, 211)
        Me.lbl011MSR010F020.Name = "lbl011MSR010F020"
        Me.lbl011MSR010F020.Size = New System.Drawing.Size(415, 15)
        Me.lbl011MSR010F020.TabIndex = 0
        Me.lbl011MSR010F020.Text = "「Ctrl＋Enter」で改行　３行以内で入力してください。"
        '
        'lbl017MSR010F020
        '
        Me.lbl017MSR010F020.ForeColor = System.Drawing.Color.Purple
        Me.lbl017MSR010F020.Location = New System.Drawing.Point(154, 275)
        Me.lbl017MSR010F020.Name = "lbl017MSR010F020"
        Me.lbl017MSR010F020.Size = New System.Drawing.Size(104, 21)
        Me.lbl017MSR010F020.TabIndex = 0
        Me.lbl017MSR010F020.Text = "患者数"
        Me.lbl017MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl016MSR010F020
        '
        Me.lbl016MSR010F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MSR010F020.Location = New System.Drawing.Point(367, 246)
        Me.lbl016MSR010F020.Name = "lbl016MSR010F020"
        Me.lbl016MSR010F020.Size = New System.Drawing.Size(83, 21)
        Me.lbl016MSR010F020.TabIndex = 0
        Me.lbl016MSR010F020.Text = "23:59:99"
        Me.lbl016MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl018MSR010F020
        '
        Me.lbl018MSR010F020.ForeColor = System.Drawing.Color.Blue
        Me.lbl018MSR010F020.Location = New System.Drawing.Point(154, 303)
        Me.lbl018MSR010F020.Name = "lbl018MSR010F020"
        Me.lbl018MSR010F020.Size = New System.Drawing.Size(104, 21)
        Me.lbl018MSR010F020.TabIndex = 0
        Me.lbl018MSR010F020.Text = "入退院歴数"
        Me.lbl018MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl021MSR010F020
        '
        Me.lbl021MSR010F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MSR010F020.Location = New System.Drawing.Point(265, 303)
        Me.lbl021MSR010F020.Name = "lbl021MSR010F020"
        Me.lbl021MSR010F020.Size = New System.Drawing.Size(98, 21)
        Me.lbl021MSR010F020.TabIndex = 0
        Me.lbl021MSR010F020.Text = "9,999,999"
        Me.lbl021MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl020MSR010F020
        '
        Me.lbl020MSR010F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MSR010F020.Location = New System.Drawing.Point(265, 275)
        Me.lbl020MSR010F020.Name = "lbl020MSR010F020"
        Me.lbl020MSR010F020.Size = New System.Drawing.Size(98, 21)
        Me.lbl020MSR010F020.TabIndex = 0
        Me.lbl020MSR010F020.Text = "9,999,999"
        Me.lbl020MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl014MSR010F020
        '
        Me.lbl014MSR010F020.Location = New System.Drawing.Point(154, 246)
        Me.lbl014MSR010F020.Name = "lbl014MSR010F020"
        Me.lbl014MSR010F020.Size = New System.Drawing.Size(104, 21)
        Me.lbl014MSR010F020.TabIndex = 0
        Me.lbl014MSR010F020.Text = "処理日時"
        Me.lbl014MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl015MSR010F020
        '
        Me.lbl015MSR010F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015MSR010F020.Location = New System.Drawing.Point(265, 246)
        Me.lbl015MSR010F020.Name = "lbl015MSR010F020"
        Me.lbl015MSR010F020.Size = New System.Drawing.Size(98, 21)
        Me.lbl015MSR010F020.TabIndex = 0
        Me.lbl015MSR010F020.Text = "2010/12/31"
        Me.lbl015MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn013MSR010F020
        '
        Me.btn013MSR010F020.ButtonText = "復元"
        Me.btn013MSR010F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn013MSR010F020.Location = New System.Drawing.Point(37, 290)
        Me.btn013MSR010F020.Name = "btn013MSR010F020"
        Me.btn013MSR010F020.Size = New System.Drawing.Size(85, 40)
        Me.btn013MSR010F020.TabIndex = 0
        Me.btn013MSR010F020.TabStop = False
        '
        'lbl019MSR010F020
        '
        Me.lbl019MSR010F020.ForeColor = System.Drawing.Color.Fuchsia
        Me.lbl019MSR010F020.Location = New System.Drawing.Point(155, 331)
        Me.lbl019MSR010F020.Name = "lbl019MSR010F020"
        Me.lbl019MSR010F020.Size = New System.Drawing.Size(104, 21)
        Me.lbl019MSR010F020.TabIndex = 0
        Me.lbl019MSR010F020.Text = "科歴数"
        Me.lbl019MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl022MSR010F020
        '
        Me.lbl022MSR010F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022MSR010F020.Location = New System.Drawing.Point(266, 331)
        Me.lbl022MSR010F020.Name = "lbl022MSR010F020"
        Me.lbl022MSR010F020.Size = New System.Drawing.Size(97, 21)
        Me.lbl022MSR010F020.TabIndex = 0
        Me.lbl022MSR010F020.Text = "9,999,999"
        Me.lbl022MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl023MSR010F020
        '
        Me.lbl023MSR010F020.Location = New System.Drawing.Point(457, 246)
        Me.lbl023MSR010F020.Name = "lbl023MSR010F020"
        Me.lbl023MSR010F020.Size = New System.Drawing.Size(384, 21)
        Me.lbl023MSR010F020.TabIndex = 0
        Me.lbl023MSR010F020.Text = "条件入力画面"
        Me.lbl023MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl024MSR010F020
        '
        Me.lbl024MSR010F020.AutoEllipsis = True
        Me.lbl024MSR010F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024MSR010F020.Location = New System.Drawing.Point(457, 275)
        Me.lbl024MSR010F020.Name = "lbl024MSR010F020"
        Me.lbl024MSR010F020.Size = New System.Drawing.Size(399, 77)
        Me.lbl024MSR010F020.TabIndex = 0
        Me.lbl024MSR010F020.Text = "－－－－＋－－－－１－－－－＋－－－－２－－－－＋－－－－３－－－－＋－－－－４－－－－＋－－－－５－－－－＋－－－－６－－－－＋－－－－７－－－－＋－－－－８－－－－＋－－－－９－－－－＋－－－－Ａ－－－－＋－－－－Ｂ－－－－＋－－－－Ｃ" & _
            "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "標準" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ほげほげ"
        Me.lbl024MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012MSR010F020
        '
        Me.lbl012MSR010F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MSR010F020.Location = New System.Drawing.Point(10, 246)
        Me.lbl012MSR010F020.Name = "lbl012MSR010F020"
        Me.lbl012MSR010F020.Size = New System.Drawing.Size(141, 21)
        Me.lbl012MSR010F020.TabIndex = 0
        Me.lbl012MSR010F020.Text = "検索３"
        Me.lbl012MSR010F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgv025MSR010F020
        '
        Me.dgv025MSR010F020.AllowUserToAddRows = False
        Me.dgv025MSR010F020.AllowUserToDeleteRows = False
        Me.dgv025MSR010F020.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv025MSR010F020.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv025MSR010F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv025MSR010F020.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01025MSR010F020, Me.c02025MSR010F020, Me.c03025MSR010F020, Me.c04025MSR010F020})
        Me.dgv025MSR010F020.Location = New System.Drawing.Point(2, 367)
        Me.dgv025MSR010F020.MultiSelect = False
        Me.dgv025MSR010F020.Name = "dgv025MSR010F020"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv025MSR010F020.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv025MSR010F020.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv025MSR010F020.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv025MSR010F020.RowTemplate.Height = 21
        Me.dgv025MSR010F020.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv025MSR010F020.Size = New System.Drawing.Size(858, 290)
        Me.dgv025MSR010F020.StandardTab = True
        Me.dgv025MSR010F020.TabIndex = 0
        Me.dgv025MSR010F020.TabStop = False
        '
        'c01025MSR010F020
        '
        Me.c01025MSR010F020.DataPropertyName = "TAB_NM"
        Me.c01025MSR010F020.HeaderText = "タブ名"
        Me.c01025MSR010F020.Name = "c01025MSR010F020"
        Me.c01025MSR010F020.ReadOnly = True
        Me.c01025MSR010F020.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c01025MSR010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01025MSR010F020.ToolTipText = "タブ名"
        Me.c01025MSR010F020.Width = 150
        '
        'c02025MSR010F020
        '
        Me.c02025MSR010F020.DataPropertyName = "ITEM_NM"
        Me.c02025MSR010F020.HeaderText = "項目名"
        Me.c02025MSR010F020.Name = "c02025MSR010F020"
        Me.c02025MSR010F020.ReadOnly = True
        Me.c02025MSR010F020.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c02025MSR010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02025MSR010F020.ToolTipText = "項目名"
        Me.c02025MSR010F020.Width = 200
        '
        'c03025MSR010F020
        '
        Me.c03025MSR010F020.DataPropertyName = "SQL_NM"
        Me.c03025MSR010F020.HeaderText = "条件"
        Me.c03025MSR010F020.Name = "c03025MSR010F020"
        Me.c03025MSR010F020.ReadOnly = True
        Me.c03025MSR010F020.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c03025MSR010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03025MSR010F020.ToolTipText = "条件"
        Me.c03025MSR010F020.Width = 408
        '
        'c04025MSR010F020
        '
        Me.c04025MSR010F020.DataPropertyName = "SQL_PLUS_NM"
        Me.c04025MSR010F020.HeaderText = ""
        Me.c04025MSR010F020.Name = "c04025MSR010F020"
        Me.c04025MSR010F020.ReadOnly = True
        Me.c04025MSR010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04025MSR010F020.Width = 80
        '
        'MSR010F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(864, 693)
        Me.Controls.Add(Me.pnl001MSR010F020)
        Me.Controls.Add(Me.dgv025MSR010F020)
        Me.Controls.Add(Me.lbl019MSR010F020)
        Me.Controls.Add(Me.lbl022MSR010F020)
        Me.Controls.Add(Me.btn013MSR010F020)
        Me.Controls.Add(Me.lbl017MSR010F020)
        Me.Controls.Add(Me.lbl016MSR010F020)
        Me.Controls.Add(Me.lbl018MSR010F020)
        Me.Controls.Add(Me.lbl021MSR010F020)
        Me.Controls.Add(Me.lbl012MSR010F020)
        Me.Controls.Add(Me.lbl024MSR010F020)
        Me.Controls.Add(Me.lbl020MSR010F020)
        Me.Controls.Add(Me.lbl023MSR010F020)
        Me.Controls.Add(Me.lbl014MSR010F020)
        Me.Controls.Add(Me.lbl015MSR010F020)
        Me.Controls.Add(Me.txt009MSR010F020)
        Me.Controls.Add(Me.lbl011MSR010F020)
        Me.Controls.Add(Me.txt010MSR010F020)
        Me.Name = "MSR010F020"
        Me.Text = "検索条件表示"
        Me.Title = "検 索 条 件 表 示"
        Me.Controls.SetChildIndex(Me.txt010MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl011MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.txt009MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl015MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl014MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl023MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl020MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl024MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl012MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl021MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl018MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl016MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl017MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.btn013MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl022MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.lbl019MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.dgv025MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR010F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.pnl001MSR010F020.ResumeLayout(False)
        CType(Me.dgv025MSR010F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl001MSR010F020 As System.Windows.Forms.Panel
    Friend WithEvents cmb003MSR010F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb002MSR010F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb006MSR010F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb005MSR010F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb004MSR010F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents txt009MSR010F020 As TELREMEX.BT_TextBox
    Friend WithEvents txt010MSR010F020 As TELREMEX.BT_TextBox
    Friend WithEvents lbl011MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl017MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl016MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl018MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl021MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl020MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl014MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl015MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents btn013MSR010F020 As TELREMEX.BT_Button
    Friend WithEvents lbl019MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl022MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl023MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl024MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents lbl012MSR010F020 As System.Windows.Forms.Label
    Friend WithEvents dgv025MSR010F020 As System.Windows.Forms.DataGridView
    Friend WithEvents btn008MSR010F020 As System.Windows.Forms.Button
    Friend WithEvents btn007MSR010F020 As System.Windows.Forms.Button
    Friend WithEvents c01025MSR010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02025MSR010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03025MSR010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04025MSR010F020 As System.Windows.Forms.DataGridViewTextBoxColumn

    '******************************　ＥＮＤ　********************************

End Class
