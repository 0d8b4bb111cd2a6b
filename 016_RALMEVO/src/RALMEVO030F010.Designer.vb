Partial Class RALMEVO030F010
    Inherits RALMEVO000F010

    'メモ:  以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle
        Me.lbl010RALMEVO030F010 = New System.Windows.Forms.Label
        Me.rdo013RALMEVO030F010 = New System.Windows.Forms.RadioButton
        Me.grp011RALMEVO030F010 = New System.Windows.Forms.GroupBox
        Me.rdo012RALMEVO030F010 = New System.Windows.Forms.RadioButton
        Me.lbl036RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl045RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl037RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl001RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl005RALMEVO030F010 = New System.Windows.Forms.Label
        Me.grp006RALMEVO030F010 = New System.Windows.Forms.GroupBox
        Me.chk009RALMEVO030F010 = New System.Windows.Forms.CheckBox
        Me.chk007RALMEVO030F010 = New System.Windows.Forms.CheckBox
        Me.chk008RALMEVO030F010 = New System.Windows.Forms.CheckBox
        Me.grp002RALMEVO030F010 = New System.Windows.Forms.GroupBox
        Me.rdo004RALMEVO030F010 = New System.Windows.Forms.RadioButton
        Me.rdo003RALMEVO030F010 = New System.Windows.Forms.RadioButton
        Me.chk039RALMEVO030F010 = New TELREMEX.BT_CheckBox
        Me.txt040RALMEVO030F010 = New TELREMEX.BT_TextBox
        Me.btn041RALMEVO030F010 = New System.Windows.Forms.Button
        Me.lbl047RALMEVO030F010 = New System.Windows.Forms.Label
        Me.btn048RALMEVO030F010 = New System.Windows.Forms.Button
        Me.btn049RALMEVO030F010 = New System.Windows.Forms.Button
        Me.lbl087RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl083RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl085RALMEVO030F010 = New System.Windows.Forms.Label
        Me.dgv044RALMEVO030F010 = New TELREMEX.BT_DataGridView
        Me.c01044RALMEVO030F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.c02044RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03044RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04044RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05044RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06044RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07044RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08044RALMEVO030F010 = New TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
        Me.c09044RALMEVO030F010 = New TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
        Me.lbl084RALMEVO030F010 = New System.Windows.Forms.Label
        Me.chk022RALMEVO030F010 = New TELREMEX.BT_CheckBox
        Me.txt023RALMEVO030F010 = New TELREMEX.BT_TextBox
        Me.btn024RALMEVO030F010 = New System.Windows.Forms.Button
        Me.lbl032RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl026RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl028RALMEVO030F010 = New System.Windows.Forms.Label
        Me.btn034RALMEVO030F010 = New System.Windows.Forms.Button
        Me.btn035RALMEVO030F010 = New System.Windows.Forms.Button
        Me.lbl030RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl019RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl020RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl018RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl017RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl016RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl015RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl021RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl014RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl025RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl027RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl029RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl031RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl033RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl042RALMEVO030F010 = New System.Windows.Forms.Label
        Me.chk080RALMEVO030F010 = New TELREMEX.BT_CheckBox
        Me.txt081RALMEVO030F010 = New TELREMEX.BT_TextBox
        Me.btn082RALMEVO030F010 = New System.Windows.Forms.Button
        Me.lbl038RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl088RALMEVO030F010 = New System.Windows.Forms.Label
        Me.btn089RALMEVO030F010 = New System.Windows.Forms.Button
        Me.btn090RALMEVO030F010 = New System.Windows.Forms.Button
        Me.lbl046RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl043RALMEVO030F010 = New System.Windows.Forms.Label
        Me.chk072RALMEVO030F010 = New TELREMEX.BT_CheckBox
        Me.txt073RALMEVO030F010 = New TELREMEX.BT_TextBox
        Me.btn074RALMEVO030F010 = New System.Windows.Forms.Button
        Me.lbl075RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl076RALMEVO030F010 = New System.Windows.Forms.Label
        Me.btn078RALMEVO030F010 = New System.Windows.Forms.Button
        Me.btn079RALMEVO030F010 = New System.Windows.Forms.Button
        Me.lbl077RALMEVO030F010 = New System.Windows.Forms.Label
        Me.chk050RALMEVO030F010 = New TELREMEX.BT_CheckBox
        Me.txt051RALMEVO030F010 = New TELREMEX.BT_TextBox
        Me.btn052RALMEVO030F010 = New System.Windows.Forms.Button
        Me.lbl056RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl053RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl054RALMEVO030F010 = New System.Windows.Forms.Label
        Me.btn057RALMEVO030F010 = New System.Windows.Forms.Button
        Me.btn058RALMEVO030F010 = New System.Windows.Forms.Button
        Me.lbl055RALMEVO030F010 = New System.Windows.Forms.Label
        Me.rdo066RALMEVO030F010 = New System.Windows.Forms.RadioButton
        Me.rdo065RALMEVO030F010 = New System.Windows.Forms.RadioButton
        Me.lbl063RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl067RALMEVO030F010 = New System.Windows.Forms.Label
        Me.rdo070RALMEVO030F010 = New System.Windows.Forms.RadioButton
        Me.rdo069RALMEVO030F010 = New System.Windows.Forms.RadioButton
        Me.lbl060RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl091RALMEVO030F010 = New System.Windows.Forms.Label
        Me.lbl059RALMEVO030F010 = New System.Windows.Forms.Label
        Me.btn061RALMEVO030F010 = New System.Windows.Forms.Button
        Me.btn062RALMEVO030F010 = New System.Windows.Forms.Button
        Me.dgv086RALMEVO030F010 = New TELREMEX.BT_DataGridView
        Me.c11086RALMEVO030F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.c12086RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c13086RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c14086RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c15086RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c16086RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c17086RALMEVO030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c18086RALMEVO030F010 = New TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
        Me.c19086RALMEVO030F010 = New TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
        Me.grp064RALMEVO010F010 = New System.Windows.Forms.GroupBox
        Me.grp068RALMEVO010F010 = New System.Windows.Forms.GroupBox
        Me.lbl071RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl078RALMEVO030F010 = New System.Windows.Forms.Label
        Me.pnl001RALMEVO000F010.SuspendLayout()
        Me.grp011RALMEVO030F010.SuspendLayout()
        Me.grp006RALMEVO030F010.SuspendLayout()
        Me.grp002RALMEVO030F010.SuspendLayout()
        CType(Me.dgv044RALMEVO030F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv086RALMEVO030F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp064RALMEVO010F010.SuspendLayout()
        Me.grp068RALMEVO010F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005RALMEVO000F010
        '
        Me.btn005RALMEVO000F010.Location = New System.Drawing.Point(1044, 7)
        Me.btn005RALMEVO000F010.TabIndex = 7
        '
        'btn004RALMEVO000F010
        '
        Me.btn004RALMEVO000F010.Location = New System.Drawing.Point(1134, 7)
        Me.btn004RALMEVO000F010.TabIndex = 8
        Me.btn004RALMEVO000F010.Text = "終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'lbl002RALMEVO000F010
        '
        Me.lbl002RALMEVO000F010.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.lbl002RALMEVO000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002RALMEVO000F010.Text = "シ ス テ ム 連 携"
        '
        'pnl001RALMEVO000F010
        '
        Me.pnl001RALMEVO000F010.Controls.Add(Me.lbl010RALMEVO030F010)
        Me.pnl001RALMEVO000F010.Controls.Add(Me.grp011RALMEVO030F010)
        Me.pnl001RALMEVO000F010.Controls.Add(Me.lbl001RALMEVO030F010)
        Me.pnl001RALMEVO000F010.Controls.Add(Me.grp002RALMEVO030F010)
        Me.pnl001RALMEVO000F010.Controls.Add(Me.grp006RALMEVO030F010)
        Me.pnl001RALMEVO000F010.Controls.Add(Me.lbl005RALMEVO030F010)
        Me.pnl001RALMEVO000F010.Size = New System.Drawing.Size(1230, 55)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.lbl005RALMEVO030F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.grp006RALMEVO030F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.grp002RALMEVO030F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.lbl001RALMEVO030F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.btn004RALMEVO000F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.btn005RALMEVO000F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.lbl002RALMEVO000F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.grp011RALMEVO030F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.lbl010RALMEVO030F010, 0)
        '
        'lbl010RALMEVO030F010
        '
        Me.lbl010RALMEVO030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010RALMEVO030F010.ForeColor = System.Drawing.Color.White
        Me.lbl010RALMEVO030F010.Location = New System.Drawing.Point(838, 9)
        Me.lbl010RALMEVO030F010.Name = "lbl010RALMEVO030F010"
        Me.lbl010RALMEVO030F010.Size = New System.Drawing.Size(76, 15)
        Me.lbl010RALMEVO030F010.TabIndex = 5
        Me.lbl010RALMEVO030F010.Text = "個人情報"
        Me.lbl010RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdo013RALMEVO030F010
        '
        Me.rdo013RALMEVO030F010.ForeColor = System.Drawing.Color.White
        Me.rdo013RALMEVO030F010.Location = New System.Drawing.Point(7, 33)
        Me.rdo013RALMEVO030F010.Name = "rdo013RALMEVO030F010"
        Me.rdo013RALMEVO030F010.Size = New System.Drawing.Size(61, 18)
        Me.rdo013RALMEVO030F010.TabIndex = 6
        Me.rdo013RALMEVO030F010.TabStop = True
        Me.rdo013RALMEVO030F010.Text = "無し"
        Me.rdo013RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'grp011RALMEVO030F010
        '
        Me.grp011RALMEVO030F010.Controls.Add(Me.rdo013RALMEVO030F010)
        Me.grp011RALMEVO030F010.Controls.Add(Me.rdo012RALMEVO030F010)
        Me.grp011RALMEVO030F010.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grp011RALMEVO030F010.Location = New System.Drawing.Point(916, -4)
        Me.grp011RALMEVO030F010.Name = "grp011RALMEVO030F010"
        Me.grp011RALMEVO030F010.Size = New System.Drawing.Size(71, 56)
        Me.grp011RALMEVO030F010.TabIndex = 6
        Me.grp011RALMEVO030F010.TabStop = False
        '
        'rdo012RALMEVO030F010
        '
        Me.rdo012RALMEVO030F010.Checked = True
        Me.rdo012RALMEVO030F010.ForeColor = System.Drawing.Color.White
        Me.rdo012RALMEVO030F010.Location = New System.Drawing.Point(7, 12)
        Me.rdo012RALMEVO030F010.Name = "rdo012RALMEVO030F010"
        Me.rdo012RALMEVO030F010.Size = New System.Drawing.Size(61, 18)
        Me.rdo012RALMEVO030F010.TabIndex = 5
        Me.rdo012RALMEVO030F010.TabStop = True
        Me.rdo012RALMEVO030F010.Text = "有り"
        Me.rdo012RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl036RALMEVO030F010
        '
        Me.lbl036RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl036RALMEVO030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl036RALMEVO030F010.Location = New System.Drawing.Point(11, 254)
        Me.lbl036RALMEVO030F010.Name = "lbl036RALMEVO030F010"
        Me.lbl036RALMEVO030F010.Size = New System.Drawing.Size(162, 25)
        Me.lbl036RALMEVO030F010.TabIndex = 28
        Me.lbl036RALMEVO030F010.Text = "明細作成"
        Me.lbl036RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl045RALMEVO030F010
        '
        Me.lbl045RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl045RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl045RALMEVO030F010.Location = New System.Drawing.Point(1104, 254)
        Me.lbl045RALMEVO030F010.Name = "lbl045RALMEVO030F010"
        Me.lbl045RALMEVO030F010.Size = New System.Drawing.Size(125, 25)
        Me.lbl045RALMEVO030F010.TabIndex = 37
        Me.lbl045RALMEVO030F010.Text = "氏名変更患者"
        Me.lbl045RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl037RALMEVO030F010
        '
        Me.lbl037RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl037RALMEVO030F010.Location = New System.Drawing.Point(172, 254)
        Me.lbl037RALMEVO030F010.Name = "lbl037RALMEVO030F010"
        Me.lbl037RALMEVO030F010.Size = New System.Drawing.Size(358, 25)
        Me.lbl037RALMEVO030F010.TabIndex = 29
        Me.lbl037RALMEVO030F010.Text = "ファイル名"
        Me.lbl037RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl001RALMEVO030F010
        '
        Me.lbl001RALMEVO030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001RALMEVO030F010.ForeColor = System.Drawing.Color.White
        Me.lbl001RALMEVO030F010.Location = New System.Drawing.Point(339, 9)
        Me.lbl001RALMEVO030F010.Name = "lbl001RALMEVO030F010"
        Me.lbl001RALMEVO030F010.Size = New System.Drawing.Size(160, 15)
        Me.lbl001RALMEVO030F010.TabIndex = 1
        Me.lbl001RALMEVO030F010.Text = "連携ファイルを削除"
        '
        'lbl005RALMEVO030F010
        '
        Me.lbl005RALMEVO030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl005RALMEVO030F010.ForeColor = System.Drawing.Color.White
        Me.lbl005RALMEVO030F010.Location = New System.Drawing.Point(603, 9)
        Me.lbl005RALMEVO030F010.Name = "lbl005RALMEVO030F010"
        Me.lbl005RALMEVO030F010.Size = New System.Drawing.Size(41, 15)
        Me.lbl005RALMEVO030F010.TabIndex = 3
        Me.lbl005RALMEVO030F010.Text = "印刷"
        '
        'grp006RALMEVO030F010
        '
        Me.grp006RALMEVO030F010.BackColor = System.Drawing.Color.DarkRed
        Me.grp006RALMEVO030F010.Controls.Add(Me.chk009RALMEVO030F010)
        Me.grp006RALMEVO030F010.Controls.Add(Me.chk007RALMEVO030F010)
        Me.grp006RALMEVO030F010.Controls.Add(Me.chk008RALMEVO030F010)
        Me.grp006RALMEVO030F010.Location = New System.Drawing.Point(647, -4)
        Me.grp006RALMEVO030F010.Name = "grp006RALMEVO030F010"
        Me.grp006RALMEVO030F010.Size = New System.Drawing.Size(174, 56)
        Me.grp006RALMEVO030F010.TabIndex = 4
        Me.grp006RALMEVO030F010.TabStop = False
        '
        'chk009RALMEVO030F010
        '
        Me.chk009RALMEVO030F010.Checked = True
        Me.chk009RALMEVO030F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk009RALMEVO030F010.ForeColor = System.Drawing.Color.White
        Me.chk009RALMEVO030F010.Location = New System.Drawing.Point(89, 33)
        Me.chk009RALMEVO030F010.Name = "chk009RALMEVO030F010"
        Me.chk009RALMEVO030F010.Size = New System.Drawing.Size(78, 18)
        Me.chk009RALMEVO030F010.TabIndex = 4
        Me.chk009RALMEVO030F010.Text = "軽度等"
        Me.chk009RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'chk007RALMEVO030F010
        '
        Me.chk007RALMEVO030F010.Checked = True
        Me.chk007RALMEVO030F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk007RALMEVO030F010.ForeColor = System.Drawing.Color.White
        Me.chk007RALMEVO030F010.Location = New System.Drawing.Point(7, 12)
        Me.chk007RALMEVO030F010.Name = "chk007RALMEVO030F010"
        Me.chk007RALMEVO030F010.Size = New System.Drawing.Size(62, 18)
        Me.chk007RALMEVO030F010.TabIndex = 2
        Me.chk007RALMEVO030F010.Text = "正常"
        Me.chk007RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'chk008RALMEVO030F010
        '
        Me.chk008RALMEVO030F010.Checked = True
        Me.chk008RALMEVO030F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk008RALMEVO030F010.ForeColor = System.Drawing.Color.White
        Me.chk008RALMEVO030F010.Location = New System.Drawing.Point(7, 33)
        Me.chk008RALMEVO030F010.Name = "chk008RALMEVO030F010"
        Me.chk008RALMEVO030F010.Size = New System.Drawing.Size(78, 18)
        Me.chk008RALMEVO030F010.TabIndex = 3
        Me.chk008RALMEVO030F010.Text = "エラー"
        Me.chk008RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'grp002RALMEVO030F010
        '
        Me.grp002RALMEVO030F010.BackColor = System.Drawing.Color.DarkRed
        Me.grp002RALMEVO030F010.Controls.Add(Me.rdo004RALMEVO030F010)
        Me.grp002RALMEVO030F010.Controls.Add(Me.rdo003RALMEVO030F010)
        Me.grp002RALMEVO030F010.Location = New System.Drawing.Point(500, -4)
        Me.grp002RALMEVO030F010.Name = "grp002RALMEVO030F010"
        Me.grp002RALMEVO030F010.Size = New System.Drawing.Size(82, 56)
        Me.grp002RALMEVO030F010.TabIndex = 2
        Me.grp002RALMEVO030F010.TabStop = False
        '
        'rdo004RALMEVO030F010
        '
        Me.rdo004RALMEVO030F010.ForeColor = System.Drawing.Color.White
        Me.rdo004RALMEVO030F010.Location = New System.Drawing.Point(7, 33)
        Me.rdo004RALMEVO030F010.Name = "rdo004RALMEVO030F010"
        Me.rdo004RALMEVO030F010.Size = New System.Drawing.Size(73, 18)
        Me.rdo004RALMEVO030F010.TabIndex = 1
        Me.rdo004RALMEVO030F010.TabStop = True
        Me.rdo004RALMEVO030F010.Text = "しない"
        Me.rdo004RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'rdo003RALMEVO030F010
        '
        Me.rdo003RALMEVO030F010.Checked = True
        Me.rdo003RALMEVO030F010.ForeColor = System.Drawing.Color.White
        Me.rdo003RALMEVO030F010.Location = New System.Drawing.Point(7, 12)
        Me.rdo003RALMEVO030F010.Name = "rdo003RALMEVO030F010"
        Me.rdo003RALMEVO030F010.Size = New System.Drawing.Size(57, 18)
        Me.rdo003RALMEVO030F010.TabIndex = 0
        Me.rdo003RALMEVO030F010.TabStop = True
        Me.rdo003RALMEVO030F010.Text = "する"
        Me.rdo003RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'chk039RALMEVO030F010
        '
        Me.chk039RALMEVO030F010.LinkControls = New String() {"txt040RALMEVO030F010", "btn041RALMEVO030F010", "dgv044RALMEVO030F010", "btn048RALMEVO030F010", "btn049RALMEVO030F010"}
        Me.chk039RALMEVO030F010.Location = New System.Drawing.Point(16, 435)
        Me.chk039RALMEVO030F010.Name = "chk039RALMEVO030F010"
        Me.chk039RALMEVO030F010.Size = New System.Drawing.Size(155, 19)
        Me.chk039RALMEVO030F010.TabIndex = 19
        Me.chk039RALMEVO030F010.Text = "患者入退院歴から"
        Me.chk039RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'txt040RALMEVO030F010
        '
        Me.txt040RALMEVO030F010.Enabled = False
        Me.txt040RALMEVO030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt040RALMEVO030F010.Location = New System.Drawing.Point(172, 433)
        Me.txt040RALMEVO030F010.MaxLength = 200
        Me.txt040RALMEVO030F010.Name = "txt040RALMEVO030F010"
        Me.txt040RALMEVO030F010.Size = New System.Drawing.Size(328, 22)
        Me.txt040RALMEVO030F010.TabIndex = 20
        '
        'btn041RALMEVO030F010
        '
        Me.btn041RALMEVO030F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn041RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn041RALMEVO030F010.Location = New System.Drawing.Point(502, 432)
        Me.btn041RALMEVO030F010.Name = "btn041RALMEVO030F010"
        Me.btn041RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn041RALMEVO030F010.TabIndex = 33
        Me.btn041RALMEVO030F010.TabStop = False
        Me.btn041RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl047RALMEVO030F010
        '
        Me.lbl047RALMEVO030F010.AutoEllipsis = True
        Me.lbl047RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl047RALMEVO030F010.Location = New System.Drawing.Point(1108, 434)
        Me.lbl047RALMEVO030F010.Name = "lbl047RALMEVO030F010"
        Me.lbl047RALMEVO030F010.Size = New System.Drawing.Size(68, 21)
        Me.lbl047RALMEVO030F010.TabIndex = 39
        Me.lbl047RALMEVO030F010.Text = "0"
        Me.lbl047RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn048RALMEVO030F010
        '
        Me.btn048RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn048RALMEVO030F010.Location = New System.Drawing.Point(1179, 432)
        Me.btn048RALMEVO030F010.Name = "btn048RALMEVO030F010"
        Me.btn048RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn048RALMEVO030F010.TabIndex = 40
        Me.btn048RALMEVO030F010.TabStop = False
        Me.btn048RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'btn049RALMEVO030F010
        '
        Me.btn049RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn049RALMEVO030F010.Location = New System.Drawing.Point(1203, 432)
        Me.btn049RALMEVO030F010.Name = "btn049RALMEVO030F010"
        Me.btn049RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn049RALMEVO030F010.TabIndex = 41
        Me.btn049RALMEVO030F010.TabStop = False
        Me.btn049RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl087RALMEVO030F010
        '
        Me.lbl087RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl087RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl087RALMEVO030F010.Location = New System.Drawing.Point(1101, 278)
        Me.lbl087RALMEVO030F010.Name = "lbl087RALMEVO030F010"
        Me.lbl087RALMEVO030F010.Size = New System.Drawing.Size(128, 152)
        Me.lbl087RALMEVO030F010.TabIndex = 38
        Me.lbl087RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl083RALMEVO030F010
        '
        Me.lbl083RALMEVO030F010.AutoSize = True
        Me.lbl083RALMEVO030F010.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbl083RALMEVO030F010.Location = New System.Drawing.Point(47, 314)
        Me.lbl083RALMEVO030F010.Name = "lbl083RALMEVO030F010"
        Me.lbl083RALMEVO030F010.Size = New System.Drawing.Size(359, 15)
        Me.lbl083RALMEVO030F010.TabIndex = 34
        Me.lbl083RALMEVO030F010.Text = "患者基本情報をもとに管理物を一括作成します。"
        '
        'lbl085RALMEVO030F010
        '
        Me.lbl085RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl085RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl085RALMEVO030F010.Location = New System.Drawing.Point(11, 278)
        Me.lbl085RALMEVO030F010.Name = "lbl085RALMEVO030F010"
        Me.lbl085RALMEVO030F010.Size = New System.Drawing.Size(519, 152)
        Me.lbl085RALMEVO030F010.TabIndex = 30
        Me.lbl085RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgv044RALMEVO030F010
        '
        Me.dgv044RALMEVO030F010.AllowUserToAddRows = False
        Me.dgv044RALMEVO030F010.AllowUserToDeleteRows = False
        Me.dgv044RALMEVO030F010.AllowUserToResizeColumns = False
        Me.dgv044RALMEVO030F010.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv044RALMEVO030F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv044RALMEVO030F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv044RALMEVO030F010.ColumnHeadersVisible = False
        Me.dgv044RALMEVO030F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01044RALMEVO030F010, Me.c02044RALMEVO030F010, Me.c03044RALMEVO030F010, Me.c04044RALMEVO030F010, Me.c05044RALMEVO030F010, Me.c06044RALMEVO030F010, Me.c07044RALMEVO030F010, Me.c08044RALMEVO030F010, Me.c09044RALMEVO030F010})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv044RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgv044RALMEVO030F010.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv044RALMEVO030F010.EnableHeadersVisualStyles = False
        Me.dgv044RALMEVO030F010.Location = New System.Drawing.Point(529, 429)
        Me.dgv044RALMEVO030F010.MultiSelect = False
        Me.dgv044RALMEVO030F010.Name = "dgv044RALMEVO030F010"
        Me.dgv044RALMEVO030F010.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv044RALMEVO030F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgv044RALMEVO030F010.RowHeadersVisible = False
        Me.dgv044RALMEVO030F010.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv044RALMEVO030F010.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgv044RALMEVO030F010.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv044RALMEVO030F010.RowTemplate.Height = 23
        Me.dgv044RALMEVO030F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv044RALMEVO030F010.Size = New System.Drawing.Size(576, 152)
        Me.dgv044RALMEVO030F010.TabIndex = 36
        Me.dgv044RALMEVO030F010.TabStop = False
        '
        'c01044RALMEVO030F010
        '
        Me.c01044RALMEVO030F010.DataPropertyName = "SELECTED"
        Me.c01044RALMEVO030F010.FalseValue = "0"
        Me.c01044RALMEVO030F010.HeaderText = ""
        Me.c01044RALMEVO030F010.Name = CST_COL_HSP_SELECTED
        Me.c01044RALMEVO030F010.ReadOnly = True
        Me.c01044RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c01044RALMEVO030F010.TrueValue = "-1"
        Me.c01044RALMEVO030F010.Width = 25
        '
        'c02044RALMEVO030F010
        '
        Me.c02044RALMEVO030F010.DataPropertyName = "MNGITEM_CD"
        Me.c02044RALMEVO030F010.FillWeight = 30.0!
        Me.c02044RALMEVO030F010.HeaderText = "管理物コード"
        Me.c02044RALMEVO030F010.Name = CST_COL_HSP_MNGITEM_CD
        Me.c02044RALMEVO030F010.ReadOnly = True
        Me.c02044RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c02044RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02044RALMEVO030F010.ToolTipText = "管理物コード"
        Me.c02044RALMEVO030F010.Visible = False
        Me.c02044RALMEVO030F010.Width = 30
        '
        'c03044RALMEVO030F010
        '
        Me.c03044RALMEVO030F010.DataPropertyName = "MNGITEM_NM"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.c03044RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.c03044RALMEVO030F010.FillWeight = 170.0!
        Me.c03044RALMEVO030F010.HeaderText = "管理物"
        Me.c03044RALMEVO030F010.Name = CST_COL_HSP_MNGITEM_NM
        Me.c03044RALMEVO030F010.ReadOnly = True
        Me.c03044RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c03044RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03044RALMEVO030F010.ToolTipText = "管理物"
        Me.c03044RALMEVO030F010.Width = 170
        '
        'c04044RALMEVO030F010
        '
        Me.c04044RALMEVO030F010.DataPropertyName = "ALL_COUNT"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "#,0"
        Me.c04044RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle3
        Me.c04044RALMEVO030F010.FillWeight = 78.0!
        Me.c04044RALMEVO030F010.HeaderText = "有効件数"
        Me.c04044RALMEVO030F010.Name = CST_COL_HSP_ALL_COUNT
        Me.c04044RALMEVO030F010.ReadOnly = True
        Me.c04044RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c04044RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04044RALMEVO030F010.ToolTipText = "有効件数"
        Me.c04044RALMEVO030F010.Width = 78
        '
        'c05044RALMEVO030F010
        '
        Me.c05044RALMEVO030F010.DataPropertyName = "NORMAL_COUNT"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "#,0"
        Me.c05044RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle4
        Me.c05044RALMEVO030F010.FillWeight = 78.0!
        Me.c05044RALMEVO030F010.HeaderText = "正常件数"
        Me.c05044RALMEVO030F010.Name = CST_COL_HSP_NORMAL_COUNT
        Me.c05044RALMEVO030F010.ReadOnly = True
        Me.c05044RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c05044RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05044RALMEVO030F010.ToolTipText = "正常件数"
        Me.c05044RALMEVO030F010.Width = 78
        '
        'c06044RALMEVO030F010
        '
        Me.c06044RALMEVO030F010.DataPropertyName = "ERROR_COUNT"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "#,0"
        Me.c06044RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle5
        Me.c06044RALMEVO030F010.FillWeight = 78.0!
        Me.c06044RALMEVO030F010.HeaderText = "ｴﾗｰ件数"
        Me.c06044RALMEVO030F010.Name = CST_COL_HSP_ERROR_COUNT
        Me.c06044RALMEVO030F010.ReadOnly = True
        Me.c06044RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c06044RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06044RALMEVO030F010.ToolTipText = "ｴﾗｰ件数"
        Me.c06044RALMEVO030F010.Width = 78
        '
        'c07044RALMEVO030F010
        '
        Me.c07044RALMEVO030F010.DataPropertyName = "SLIGHT_COUNT"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "#,0"
        Me.c07044RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle6
        Me.c07044RALMEVO030F010.FillWeight = 78.0!
        Me.c07044RALMEVO030F010.HeaderText = "軽度等"
        Me.c07044RALMEVO030F010.Name = CST_COL_HSP_SLIGHT_COUNT
        Me.c07044RALMEVO030F010.ReadOnly = True
        Me.c07044RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c07044RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07044RALMEVO030F010.ToolTipText = "軽度等"
        Me.c07044RALMEVO030F010.Width = 78
        '
        'c08044RALMEVO030F010
        '
        Me.c08044RALMEVO030F010.HeaderText = ""
        Me.c08044RALMEVO030F010.ImageIdx = TELREMEX.clsBmp.Enum_BmpType.PRINT
        Me.c08044RALMEVO030F010.Name = CST_COL_HSP_PRINT
        Me.c08044RALMEVO030F010.ReadOnly = True
        Me.c08044RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c08044RALMEVO030F010.Width = 24
        '
        'c09044RALMEVO030F010
        '
        Me.c09044RALMEVO030F010.HeaderText = ""
        Me.c09044RALMEVO030F010.ImageIdx = TELREMEX.clsBmp.Enum_BmpType.PrintPreview
        Me.c09044RALMEVO030F010.Name = CST_COL_HSP_PRINTPREVIEW
        Me.c09044RALMEVO030F010.ReadOnly = True
        Me.c09044RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c09044RALMEVO030F010.Width = 24
        '
        'lbl084RALMEVO030F010
        '
        Me.lbl084RALMEVO030F010.AutoSize = True
        Me.lbl084RALMEVO030F010.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbl084RALMEVO030F010.Location = New System.Drawing.Point(47, 344)
        Me.lbl084RALMEVO030F010.Name = "lbl084RALMEVO030F010"
        Me.lbl084RALMEVO030F010.Size = New System.Drawing.Size(295, 15)
        Me.lbl084RALMEVO030F010.TabIndex = 35
        Me.lbl084RALMEVO030F010.Text = "患者基本情報の追加、更新も行います。"
        '
        'chk022RALMEVO030F010
        '
        Me.chk022RALMEVO030F010.LinkControls = New String() {"txt023RALMEVO030F010", "btn024RALMEVO030F010", "btn034RALMEVO030F010", "btn035RALMEVO030F010"}
        Me.chk022RALMEVO030F010.Location = New System.Drawing.Point(16, 187)
        Me.chk022RALMEVO030F010.Name = "chk022RALMEVO030F010"
        Me.chk022RALMEVO030F010.Size = New System.Drawing.Size(155, 19)
        Me.chk022RALMEVO030F010.TabIndex = 13
        Me.chk022RALMEVO030F010.Text = "管理物明細情報"
        Me.chk022RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'txt023RALMEVO030F010
        '
        Me.txt023RALMEVO030F010.Enabled = False
        Me.txt023RALMEVO030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt023RALMEVO030F010.Location = New System.Drawing.Point(172, 185)
        Me.txt023RALMEVO030F010.MaxLength = 200
        Me.txt023RALMEVO030F010.Name = "txt023RALMEVO030F010"
        Me.txt023RALMEVO030F010.Size = New System.Drawing.Size(328, 22)
        Me.txt023RALMEVO030F010.TabIndex = 14
        '
        'btn024RALMEVO030F010
        '
        Me.btn024RALMEVO030F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn024RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn024RALMEVO030F010.Location = New System.Drawing.Point(502, 184)
        Me.btn024RALMEVO030F010.Name = "btn024RALMEVO030F010"
        Me.btn024RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn024RALMEVO030F010.TabIndex = 12
        Me.btn024RALMEVO030F010.TabStop = False
        Me.btn024RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl032RALMEVO030F010
        '
        Me.lbl032RALMEVO030F010.AutoEllipsis = True
        Me.lbl032RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl032RALMEVO030F010.Location = New System.Drawing.Point(765, 186)
        Me.lbl032RALMEVO030F010.Name = "lbl032RALMEVO030F010"
        Me.lbl032RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl032RALMEVO030F010.TabIndex = 20
        Me.lbl032RALMEVO030F010.Text = "0"
        Me.lbl032RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl026RALMEVO030F010
        '
        Me.lbl026RALMEVO030F010.AutoEllipsis = True
        Me.lbl026RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl026RALMEVO030F010.Location = New System.Drawing.Point(531, 186)
        Me.lbl026RALMEVO030F010.Name = "lbl026RALMEVO030F010"
        Me.lbl026RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl026RALMEVO030F010.TabIndex = 14
        Me.lbl026RALMEVO030F010.Text = "0"
        Me.lbl026RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl028RALMEVO030F010
        '
        Me.lbl028RALMEVO030F010.AutoEllipsis = True
        Me.lbl028RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl028RALMEVO030F010.Location = New System.Drawing.Point(609, 186)
        Me.lbl028RALMEVO030F010.Name = "lbl028RALMEVO030F010"
        Me.lbl028RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl028RALMEVO030F010.TabIndex = 16
        Me.lbl028RALMEVO030F010.Text = "0"
        Me.lbl028RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn034RALMEVO030F010
        '
        Me.btn034RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn034RALMEVO030F010.Location = New System.Drawing.Point(845, 184)
        Me.btn034RALMEVO030F010.Name = "btn034RALMEVO030F010"
        Me.btn034RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn034RALMEVO030F010.TabIndex = 22
        Me.btn034RALMEVO030F010.TabStop = False
        Me.btn034RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'btn035RALMEVO030F010
        '
        Me.btn035RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn035RALMEVO030F010.Location = New System.Drawing.Point(869, 184)
        Me.btn035RALMEVO030F010.Name = "btn035RALMEVO030F010"
        Me.btn035RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn035RALMEVO030F010.TabIndex = 23
        Me.btn035RALMEVO030F010.TabStop = False
        Me.btn035RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl030RALMEVO030F010
        '
        Me.lbl030RALMEVO030F010.AutoEllipsis = True
        Me.lbl030RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030RALMEVO030F010.Location = New System.Drawing.Point(687, 186)
        Me.lbl030RALMEVO030F010.Name = "lbl030RALMEVO030F010"
        Me.lbl030RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl030RALMEVO030F010.TabIndex = 18
        Me.lbl030RALMEVO030F010.Text = "0"
        Me.lbl030RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl019RALMEVO030F010
        '
        Me.lbl019RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl019RALMEVO030F010.Location = New System.Drawing.Point(763, 70)
        Me.lbl019RALMEVO030F010.Name = "lbl019RALMEVO030F010"
        Me.lbl019RALMEVO030F010.Size = New System.Drawing.Size(79, 25)
        Me.lbl019RALMEVO030F010.TabIndex = 6
        Me.lbl019RALMEVO030F010.Text = "軽度等"
        Me.lbl019RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl020RALMEVO030F010
        '
        Me.lbl020RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl020RALMEVO030F010.Location = New System.Drawing.Point(841, 70)
        Me.lbl020RALMEVO030F010.Name = "lbl020RALMEVO030F010"
        Me.lbl020RALMEVO030F010.Size = New System.Drawing.Size(57, 25)
        Me.lbl020RALMEVO030F010.TabIndex = 7
        Me.lbl020RALMEVO030F010.Text = "印刷"
        Me.lbl020RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl018RALMEVO030F010
        '
        Me.lbl018RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl018RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl018RALMEVO030F010.Location = New System.Drawing.Point(685, 70)
        Me.lbl018RALMEVO030F010.Name = "lbl018RALMEVO030F010"
        Me.lbl018RALMEVO030F010.Size = New System.Drawing.Size(79, 25)
        Me.lbl018RALMEVO030F010.TabIndex = 5
        Me.lbl018RALMEVO030F010.Text = "ｴﾗｰ件数"
        Me.lbl018RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl017RALMEVO030F010
        '
        Me.lbl017RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl017RALMEVO030F010.Location = New System.Drawing.Point(607, 70)
        Me.lbl017RALMEVO030F010.Name = "lbl017RALMEVO030F010"
        Me.lbl017RALMEVO030F010.Size = New System.Drawing.Size(79, 25)
        Me.lbl017RALMEVO030F010.TabIndex = 4
        Me.lbl017RALMEVO030F010.Text = "正常件数"
        Me.lbl017RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl016RALMEVO030F010
        '
        Me.lbl016RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl016RALMEVO030F010.Location = New System.Drawing.Point(529, 70)
        Me.lbl016RALMEVO030F010.Name = "lbl016RALMEVO030F010"
        Me.lbl016RALMEVO030F010.Size = New System.Drawing.Size(79, 25)
        Me.lbl016RALMEVO030F010.TabIndex = 3
        Me.lbl016RALMEVO030F010.Text = "読込件数"
        Me.lbl016RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl015RALMEVO030F010
        '
        Me.lbl015RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl015RALMEVO030F010.Location = New System.Drawing.Point(172, 70)
        Me.lbl015RALMEVO030F010.Name = "lbl015RALMEVO030F010"
        Me.lbl015RALMEVO030F010.Size = New System.Drawing.Size(359, 25)
        Me.lbl015RALMEVO030F010.TabIndex = 2
        Me.lbl015RALMEVO030F010.Text = "ファイル名"
        Me.lbl015RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl021RALMEVO030F010
        '
        Me.lbl021RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl021RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl021RALMEVO030F010.Location = New System.Drawing.Point(11, 94)
        Me.lbl021RALMEVO030F010.Name = "lbl021RALMEVO030F010"
        Me.lbl021RALMEVO030F010.Size = New System.Drawing.Size(519, 157)
        Me.lbl021RALMEVO030F010.TabIndex = 9
        Me.lbl021RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl014RALMEVO030F010
        '
        Me.lbl014RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl014RALMEVO030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl014RALMEVO030F010.Location = New System.Drawing.Point(11, 70)
        Me.lbl014RALMEVO030F010.Name = "lbl014RALMEVO030F010"
        Me.lbl014RALMEVO030F010.Size = New System.Drawing.Size(162, 25)
        Me.lbl014RALMEVO030F010.TabIndex = 1
        Me.lbl014RALMEVO030F010.Text = "取り込み"
        Me.lbl014RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl025RALMEVO030F010
        '
        Me.lbl025RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl025RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl025RALMEVO030F010.Location = New System.Drawing.Point(529, 94)
        Me.lbl025RALMEVO030F010.Name = "lbl025RALMEVO030F010"
        Me.lbl025RALMEVO030F010.Size = New System.Drawing.Size(79, 157)
        Me.lbl025RALMEVO030F010.TabIndex = 13
        Me.lbl025RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl027RALMEVO030F010
        '
        Me.lbl027RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl027RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl027RALMEVO030F010.Location = New System.Drawing.Point(607, 94)
        Me.lbl027RALMEVO030F010.Name = "lbl027RALMEVO030F010"
        Me.lbl027RALMEVO030F010.Size = New System.Drawing.Size(79, 157)
        Me.lbl027RALMEVO030F010.TabIndex = 15
        Me.lbl027RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl029RALMEVO030F010
        '
        Me.lbl029RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl029RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl029RALMEVO030F010.Location = New System.Drawing.Point(685, 94)
        Me.lbl029RALMEVO030F010.Name = "lbl029RALMEVO030F010"
        Me.lbl029RALMEVO030F010.Size = New System.Drawing.Size(79, 157)
        Me.lbl029RALMEVO030F010.TabIndex = 17
        Me.lbl029RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl031RALMEVO030F010
        '
        Me.lbl031RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl031RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl031RALMEVO030F010.Location = New System.Drawing.Point(763, 94)
        Me.lbl031RALMEVO030F010.Name = "lbl031RALMEVO030F010"
        Me.lbl031RALMEVO030F010.Size = New System.Drawing.Size(79, 157)
        Me.lbl031RALMEVO030F010.TabIndex = 19
        Me.lbl031RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl033RALMEVO030F010
        '
        Me.lbl033RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl033RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl033RALMEVO030F010.Location = New System.Drawing.Point(841, 94)
        Me.lbl033RALMEVO030F010.Name = "lbl033RALMEVO030F010"
        Me.lbl033RALMEVO030F010.Size = New System.Drawing.Size(57, 157)
        Me.lbl033RALMEVO030F010.TabIndex = 21
        Me.lbl033RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl042RALMEVO030F010
        '
        Me.lbl042RALMEVO030F010.AutoSize = True
        Me.lbl042RALMEVO030F010.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbl042RALMEVO030F010.Location = New System.Drawing.Point(47, 466)
        Me.lbl042RALMEVO030F010.Name = "lbl042RALMEVO030F010"
        Me.lbl042RALMEVO030F010.Size = New System.Drawing.Size(359, 15)
        Me.lbl042RALMEVO030F010.TabIndex = 46
        Me.lbl042RALMEVO030F010.Text = "患者入退院歴をもとに管理物を一括作成します。"
        '
        'chk080RALMEVO030F010
        '
        Me.chk080RALMEVO030F010.LinkControls = New String() {"txt081RALMEVO030F010", "btn082RALMEVO030F010", "dgv086RALMEVO030F010", "btn089RALMEVO030F010", "btn090RALMEVO030F010"}
        Me.chk080RALMEVO030F010.Location = New System.Drawing.Point(16, 286)
        Me.chk080RALMEVO030F010.Name = "chk080RALMEVO030F010"
        Me.chk080RALMEVO030F010.Size = New System.Drawing.Size(155, 19)
        Me.chk080RALMEVO030F010.TabIndex = 17
        Me.chk080RALMEVO030F010.Text = "患者基本情報から"
        Me.chk080RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'txt081RALMEVO030F010
        '
        Me.txt081RALMEVO030F010.Enabled = False
        Me.txt081RALMEVO030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt081RALMEVO030F010.Location = New System.Drawing.Point(172, 284)
        Me.txt081RALMEVO030F010.MaxLength = 200
        Me.txt081RALMEVO030F010.Name = "txt081RALMEVO030F010"
        Me.txt081RALMEVO030F010.Size = New System.Drawing.Size(328, 22)
        Me.txt081RALMEVO030F010.TabIndex = 18
        '
        'btn082RALMEVO030F010
        '
        Me.btn082RALMEVO030F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn082RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn082RALMEVO030F010.Location = New System.Drawing.Point(502, 283)
        Me.btn082RALMEVO030F010.Name = "btn082RALMEVO030F010"
        Me.btn082RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn082RALMEVO030F010.TabIndex = 45
        Me.btn082RALMEVO030F010.TabStop = False
        Me.btn082RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl038RALMEVO030F010
        '
        Me.lbl038RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl038RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl038RALMEVO030F010.Location = New System.Drawing.Point(11, 429)
        Me.lbl038RALMEVO030F010.Name = "lbl038RALMEVO030F010"
        Me.lbl038RALMEVO030F010.Size = New System.Drawing.Size(519, 152)
        Me.lbl038RALMEVO030F010.TabIndex = 42
        Me.lbl038RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl088RALMEVO030F010
        '
        Me.lbl088RALMEVO030F010.AutoEllipsis = True
        Me.lbl088RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl088RALMEVO030F010.Location = New System.Drawing.Point(1108, 284)
        Me.lbl088RALMEVO030F010.Name = "lbl088RALMEVO030F010"
        Me.lbl088RALMEVO030F010.Size = New System.Drawing.Size(68, 21)
        Me.lbl088RALMEVO030F010.TabIndex = 50
        Me.lbl088RALMEVO030F010.Text = "0"
        Me.lbl088RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn089RALMEVO030F010
        '
        Me.btn089RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn089RALMEVO030F010.Location = New System.Drawing.Point(1179, 282)
        Me.btn089RALMEVO030F010.Name = "btn089RALMEVO030F010"
        Me.btn089RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn089RALMEVO030F010.TabIndex = 51
        Me.btn089RALMEVO030F010.TabStop = False
        Me.btn089RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'btn090RALMEVO030F010
        '
        Me.btn090RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn090RALMEVO030F010.Location = New System.Drawing.Point(1203, 282)
        Me.btn090RALMEVO030F010.Name = "btn090RALMEVO030F010"
        Me.btn090RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn090RALMEVO030F010.TabIndex = 52
        Me.btn090RALMEVO030F010.TabStop = False
        Me.btn090RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl046RALMEVO030F010
        '
        Me.lbl046RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl046RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl046RALMEVO030F010.Location = New System.Drawing.Point(1101, 429)
        Me.lbl046RALMEVO030F010.Name = "lbl046RALMEVO030F010"
        Me.lbl046RALMEVO030F010.Size = New System.Drawing.Size(128, 152)
        Me.lbl046RALMEVO030F010.TabIndex = 49
        Me.lbl046RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl043RALMEVO030F010
        '
        Me.lbl043RALMEVO030F010.AutoSize = True
        Me.lbl043RALMEVO030F010.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbl043RALMEVO030F010.Location = New System.Drawing.Point(47, 496)
        Me.lbl043RALMEVO030F010.Name = "lbl043RALMEVO030F010"
        Me.lbl043RALMEVO030F010.Size = New System.Drawing.Size(295, 15)
        Me.lbl043RALMEVO030F010.TabIndex = 54
        Me.lbl043RALMEVO030F010.Text = "患者基本情報の追加、更新も行います。"
        '
        'chk072RALMEVO030F010
        '
        Me.chk072RALMEVO030F010.LinkControls = New String() {"txt073RALMEVO030F010", "btn074RALMEVO030F010", "btn078RALMEVO030F010", "btn079RALMEVO030F010"}
        Me.chk072RALMEVO030F010.Location = New System.Drawing.Point(16, 215)
        Me.chk072RALMEVO030F010.Name = "chk072RALMEVO030F010"
        Me.chk072RALMEVO030F010.Size = New System.Drawing.Size(155, 19)
        Me.chk072RALMEVO030F010.TabIndex = 15
        Me.chk072RALMEVO030F010.Text = "貸出予約情報"
        Me.chk072RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'txt073RALMEVO030F010
        '
        Me.txt073RALMEVO030F010.Enabled = False
        Me.txt073RALMEVO030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt073RALMEVO030F010.Location = New System.Drawing.Point(172, 213)
        Me.txt073RALMEVO030F010.MaxLength = 200
        Me.txt073RALMEVO030F010.Name = "txt073RALMEVO030F010"
        Me.txt073RALMEVO030F010.Size = New System.Drawing.Size(328, 22)
        Me.txt073RALMEVO030F010.TabIndex = 16
        '
        'btn074RALMEVO030F010
        '
        Me.btn074RALMEVO030F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn074RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn074RALMEVO030F010.Location = New System.Drawing.Point(502, 212)
        Me.btn074RALMEVO030F010.Name = "btn074RALMEVO030F010"
        Me.btn074RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn074RALMEVO030F010.TabIndex = 57
        Me.btn074RALMEVO030F010.TabStop = False
        Me.btn074RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl075RALMEVO030F010
        '
        Me.lbl075RALMEVO030F010.AutoEllipsis = True
        Me.lbl075RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl075RALMEVO030F010.Location = New System.Drawing.Point(531, 214)
        Me.lbl075RALMEVO030F010.Name = "lbl075RALMEVO030F010"
        Me.lbl075RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl075RALMEVO030F010.TabIndex = 58
        Me.lbl075RALMEVO030F010.Text = "0"
        Me.lbl075RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl076RALMEVO030F010
        '
        Me.lbl076RALMEVO030F010.AutoEllipsis = True
        Me.lbl076RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl076RALMEVO030F010.Location = New System.Drawing.Point(609, 214)
        Me.lbl076RALMEVO030F010.Name = "lbl076RALMEVO030F010"
        Me.lbl076RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl076RALMEVO030F010.TabIndex = 59
        Me.lbl076RALMEVO030F010.Text = "0"
        Me.lbl076RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn078RALMEVO030F010
        '
        Me.btn078RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn078RALMEVO030F010.Location = New System.Drawing.Point(845, 212)
        Me.btn078RALMEVO030F010.Name = "btn078RALMEVO030F010"
        Me.btn078RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn078RALMEVO030F010.TabIndex = 62
        Me.btn078RALMEVO030F010.TabStop = False
        Me.btn078RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'btn079RALMEVO030F010
        '
        Me.btn079RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn079RALMEVO030F010.Location = New System.Drawing.Point(869, 212)
        Me.btn079RALMEVO030F010.Name = "btn079RALMEVO030F010"
        Me.btn079RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn079RALMEVO030F010.TabIndex = 63
        Me.btn079RALMEVO030F010.TabStop = False
        Me.btn079RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl077RALMEVO030F010
        '
        Me.lbl077RALMEVO030F010.AutoEllipsis = True
        Me.lbl077RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl077RALMEVO030F010.Location = New System.Drawing.Point(687, 214)
        Me.lbl077RALMEVO030F010.Name = "lbl077RALMEVO030F010"
        Me.lbl077RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl077RALMEVO030F010.TabIndex = 60
        Me.lbl077RALMEVO030F010.Text = "0"
        Me.lbl077RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk050RALMEVO030F010
        '
        Me.chk050RALMEVO030F010.LinkControls = New String() {"txt051RALMEVO030F010", "btn052RALMEVO030F010", "grp064RALMEVO010F010", "grp068RALMEVO010F010", "btn057RALMEVO030F010", "btn058RALMEVO030F010", "btn061RALMEVO030F010", "btn062RALMEVO030F010"}
        Me.chk050RALMEVO030F010.Location = New System.Drawing.Point(16, 100)
        Me.chk050RALMEVO030F010.Name = "chk050RALMEVO030F010"
        Me.chk050RALMEVO030F010.Size = New System.Drawing.Size(155, 19)
        Me.chk050RALMEVO030F010.TabIndex = 7
        Me.chk050RALMEVO030F010.Text = "患者基本情報"
        Me.chk050RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'txt051RALMEVO030F010
        '
        Me.txt051RALMEVO030F010.Enabled = False
        Me.txt051RALMEVO030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt051RALMEVO030F010.Location = New System.Drawing.Point(172, 98)
        Me.txt051RALMEVO030F010.MaxLength = 200
        Me.txt051RALMEVO030F010.Name = "txt051RALMEVO030F010"
        Me.txt051RALMEVO030F010.Size = New System.Drawing.Size(328, 22)
        Me.txt051RALMEVO030F010.TabIndex = 8
        '
        'btn052RALMEVO030F010
        '
        Me.btn052RALMEVO030F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn052RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn052RALMEVO030F010.Location = New System.Drawing.Point(502, 97)
        Me.btn052RALMEVO030F010.Name = "btn052RALMEVO030F010"
        Me.btn052RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn052RALMEVO030F010.TabIndex = 66
        Me.btn052RALMEVO030F010.TabStop = False
        Me.btn052RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl056RALMEVO030F010
        '
        Me.lbl056RALMEVO030F010.AutoEllipsis = True
        Me.lbl056RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl056RALMEVO030F010.Location = New System.Drawing.Point(765, 99)
        Me.lbl056RALMEVO030F010.Name = "lbl056RALMEVO030F010"
        Me.lbl056RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl056RALMEVO030F010.TabIndex = 70
        Me.lbl056RALMEVO030F010.Text = "0"
        Me.lbl056RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl053RALMEVO030F010
        '
        Me.lbl053RALMEVO030F010.AutoEllipsis = True
        Me.lbl053RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl053RALMEVO030F010.Location = New System.Drawing.Point(531, 99)
        Me.lbl053RALMEVO030F010.Name = "lbl053RALMEVO030F010"
        Me.lbl053RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl053RALMEVO030F010.TabIndex = 67
        Me.lbl053RALMEVO030F010.Text = "0"
        Me.lbl053RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl054RALMEVO030F010
        '
        Me.lbl054RALMEVO030F010.AutoEllipsis = True
        Me.lbl054RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl054RALMEVO030F010.Location = New System.Drawing.Point(609, 99)
        Me.lbl054RALMEVO030F010.Name = "lbl054RALMEVO030F010"
        Me.lbl054RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl054RALMEVO030F010.TabIndex = 68
        Me.lbl054RALMEVO030F010.Text = "0"
        Me.lbl054RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn057RALMEVO030F010
        '
        Me.btn057RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn057RALMEVO030F010.Location = New System.Drawing.Point(845, 97)
        Me.btn057RALMEVO030F010.Name = "btn057RALMEVO030F010"
        Me.btn057RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn057RALMEVO030F010.TabIndex = 71
        Me.btn057RALMEVO030F010.TabStop = False
        Me.btn057RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'btn058RALMEVO030F010
        '
        Me.btn058RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn058RALMEVO030F010.Location = New System.Drawing.Point(869, 97)
        Me.btn058RALMEVO030F010.Name = "btn058RALMEVO030F010"
        Me.btn058RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn058RALMEVO030F010.TabIndex = 72
        Me.btn058RALMEVO030F010.TabStop = False
        Me.btn058RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl055RALMEVO030F010
        '
        Me.lbl055RALMEVO030F010.AutoEllipsis = True
        Me.lbl055RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl055RALMEVO030F010.Location = New System.Drawing.Point(687, 99)
        Me.lbl055RALMEVO030F010.Name = "lbl055RALMEVO030F010"
        Me.lbl055RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl055RALMEVO030F010.TabIndex = 69
        Me.lbl055RALMEVO030F010.Text = "0"
        Me.lbl055RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdo066RALMEVO030F010
        '
        Me.rdo066RALMEVO030F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo066RALMEVO030F010.Location = New System.Drawing.Point(93, 12)
        Me.rdo066RALMEVO030F010.Name = "rdo066RALMEVO030F010"
        Me.rdo066RALMEVO030F010.Size = New System.Drawing.Size(93, 18)
        Me.rdo066RALMEVO030F010.TabIndex = 10
        Me.rdo066RALMEVO030F010.TabStop = True
        Me.rdo066RALMEVO030F010.Text = "無視する"
        Me.rdo066RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'rdo065RALMEVO030F010
        '
        Me.rdo065RALMEVO030F010.Checked = True
        Me.rdo065RALMEVO030F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo065RALMEVO030F010.Location = New System.Drawing.Point(4, 12)
        Me.rdo065RALMEVO030F010.Name = "rdo065RALMEVO030F010"
        Me.rdo065RALMEVO030F010.Size = New System.Drawing.Size(93, 18)
        Me.rdo065RALMEVO030F010.TabIndex = 9
        Me.rdo065RALMEVO030F010.TabStop = True
        Me.rdo065RALMEVO030F010.Text = "追加する"
        Me.rdo065RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl063RALMEVO030F010
        '
        Me.lbl063RALMEVO030F010.AutoSize = True
        Me.lbl063RALMEVO030F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl063RALMEVO030F010.Location = New System.Drawing.Point(33, 130)
        Me.lbl063RALMEVO030F010.Name = "lbl063RALMEVO030F010"
        Me.lbl063RALMEVO030F010.Size = New System.Drawing.Size(183, 15)
        Me.lbl063RALMEVO030F010.TabIndex = 73
        Me.lbl063RALMEVO030F010.Text = "登録されていない患者を"
        '
        'lbl067RALMEVO030F010
        '
        Me.lbl067RALMEVO030F010.AutoSize = True
        Me.lbl067RALMEVO030F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl067RALMEVO030F010.Location = New System.Drawing.Point(33, 157)
        Me.lbl067RALMEVO030F010.Name = "lbl067RALMEVO030F010"
        Me.lbl067RALMEVO030F010.Size = New System.Drawing.Size(167, 15)
        Me.lbl067RALMEVO030F010.TabIndex = 76
        Me.lbl067RALMEVO030F010.Text = "登録されている患者を"
        '
        'rdo070RALMEVO030F010
        '
        Me.rdo070RALMEVO030F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo070RALMEVO030F010.Location = New System.Drawing.Point(93, 11)
        Me.rdo070RALMEVO030F010.Name = "rdo070RALMEVO030F010"
        Me.rdo070RALMEVO030F010.Size = New System.Drawing.Size(125, 18)
        Me.rdo070RALMEVO030F010.TabIndex = 12
        Me.rdo070RALMEVO030F010.TabStop = True
        Me.rdo070RALMEVO030F010.Text = "最終日付のみ"
        Me.rdo070RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'rdo069RALMEVO030F010
        '
        Me.rdo069RALMEVO030F010.Checked = True
        Me.rdo069RALMEVO030F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo069RALMEVO030F010.Location = New System.Drawing.Point(4, 12)
        Me.rdo069RALMEVO030F010.Name = "rdo069RALMEVO030F010"
        Me.rdo069RALMEVO030F010.Size = New System.Drawing.Size(83, 18)
        Me.rdo069RALMEVO030F010.TabIndex = 11
        Me.rdo069RALMEVO030F010.TabStop = True
        Me.rdo069RALMEVO030F010.Text = "すべて"
        Me.rdo069RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'lbl060RALMEVO030F010
        '
        Me.lbl060RALMEVO030F010.AutoEllipsis = True
        Me.lbl060RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl060RALMEVO030F010.Location = New System.Drawing.Point(899, 99)
        Me.lbl060RALMEVO030F010.Name = "lbl060RALMEVO030F010"
        Me.lbl060RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl060RALMEVO030F010.TabIndex = 79
        Me.lbl060RALMEVO030F010.Text = "0"
        Me.lbl060RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl091RALMEVO030F010
        '
        Me.lbl091RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl091RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl091RALMEVO030F010.Location = New System.Drawing.Point(897, 70)
        Me.lbl091RALMEVO030F010.Name = "lbl091RALMEVO030F010"
        Me.lbl091RALMEVO030F010.Size = New System.Drawing.Size(135, 25)
        Me.lbl091RALMEVO030F010.TabIndex = 77
        Me.lbl091RALMEVO030F010.Text = "氏名変更患者"
        Me.lbl091RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl059RALMEVO030F010
        '
        Me.lbl059RALMEVO030F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl059RALMEVO030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl059RALMEVO030F010.Location = New System.Drawing.Point(897, 94)
        Me.lbl059RALMEVO030F010.Name = "lbl059RALMEVO030F010"
        Me.lbl059RALMEVO030F010.Size = New System.Drawing.Size(135, 157)
        Me.lbl059RALMEVO030F010.TabIndex = 78
        Me.lbl059RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn061RALMEVO030F010
        '
        Me.btn061RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn061RALMEVO030F010.Location = New System.Drawing.Point(978, 99)
        Me.btn061RALMEVO030F010.Name = "btn061RALMEVO030F010"
        Me.btn061RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn061RALMEVO030F010.TabIndex = 80
        Me.btn061RALMEVO030F010.TabStop = False
        Me.btn061RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'btn062RALMEVO030F010
        '
        Me.btn062RALMEVO030F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn062RALMEVO030F010.Location = New System.Drawing.Point(1002, 99)
        Me.btn062RALMEVO030F010.Name = "btn062RALMEVO030F010"
        Me.btn062RALMEVO030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn062RALMEVO030F010.TabIndex = 81
        Me.btn062RALMEVO030F010.TabStop = False
        Me.btn062RALMEVO030F010.UseVisualStyleBackColor = True
        '
        'dgv086RALMEVO030F010
        '
        Me.dgv086RALMEVO030F010.AllowUserToAddRows = False
        Me.dgv086RALMEVO030F010.AllowUserToDeleteRows = False
        Me.dgv086RALMEVO030F010.AllowUserToResizeColumns = False
        Me.dgv086RALMEVO030F010.AllowUserToResizeRows = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv086RALMEVO030F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgv086RALMEVO030F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv086RALMEVO030F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c11086RALMEVO030F010, Me.c12086RALMEVO030F010, Me.c13086RALMEVO030F010, Me.c14086RALMEVO030F010, Me.c15086RALMEVO030F010, Me.c16086RALMEVO030F010, Me.c17086RALMEVO030F010, Me.c18086RALMEVO030F010, Me.c19086RALMEVO030F010})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv086RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgv086RALMEVO030F010.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv086RALMEVO030F010.EnableHeadersVisualStyles = False
        Me.dgv086RALMEVO030F010.Location = New System.Drawing.Point(529, 254)
        Me.dgv086RALMEVO030F010.MultiSelect = False
        Me.dgv086RALMEVO030F010.Name = "dgv086RALMEVO030F010"
        Me.dgv086RALMEVO030F010.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv086RALMEVO030F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgv086RALMEVO030F010.RowHeadersVisible = False
        Me.dgv086RALMEVO030F010.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv086RALMEVO030F010.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgv086RALMEVO030F010.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv086RALMEVO030F010.RowTemplate.Height = 23
        Me.dgv086RALMEVO030F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv086RALMEVO030F010.Size = New System.Drawing.Size(576, 176)
        Me.dgv086RALMEVO030F010.TabIndex = 82
        Me.dgv086RALMEVO030F010.TabStop = False
        '
        'c11086RALMEVO030F010
        '
        Me.c11086RALMEVO030F010.DataPropertyName = "SELECTED"
        Me.c11086RALMEVO030F010.FalseValue = "0"
        Me.c11086RALMEVO030F010.HeaderText = ""
        Me.c11086RALMEVO030F010.Name = CST_COL_HSP_SELECTED1
        Me.c11086RALMEVO030F010.ReadOnly = True
        Me.c11086RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c11086RALMEVO030F010.TrueValue = "-1"
        Me.c11086RALMEVO030F010.Width = 25
        '
        'c12086RALMEVO030F010
        '
        Me.c12086RALMEVO030F010.DataPropertyName = "MNGITEM_CD"
        Me.c12086RALMEVO030F010.FillWeight = 30.0!
        Me.c12086RALMEVO030F010.HeaderText = "管理物コード"
        Me.c12086RALMEVO030F010.Name = CST_COL_HSP_MNGITEM_CD1
        Me.c12086RALMEVO030F010.ReadOnly = True
        Me.c12086RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c12086RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12086RALMEVO030F010.ToolTipText = "管理物コード"
        Me.c12086RALMEVO030F010.Visible = False
        Me.c12086RALMEVO030F010.Width = 30
        '
        'c13086RALMEVO030F010
        '
        Me.c13086RALMEVO030F010.DataPropertyName = "MNGITEM_NM"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.c13086RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle12
        Me.c13086RALMEVO030F010.FillWeight = 170.0!
        Me.c13086RALMEVO030F010.HeaderText = "管理物"
        Me.c13086RALMEVO030F010.Name = CST_COL_HSP_MNGITEM_NM1
        Me.c13086RALMEVO030F010.ReadOnly = True
        Me.c13086RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c13086RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13086RALMEVO030F010.ToolTipText = "管理物"
        Me.c13086RALMEVO030F010.Width = 170
        '
        'c14086RALMEVO030F010
        '
        Me.c14086RALMEVO030F010.DataPropertyName = "ALL_COUNT"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "#,0"
        Me.c14086RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle13
        Me.c14086RALMEVO030F010.FillWeight = 78.0!
        Me.c14086RALMEVO030F010.HeaderText = "有効件数"
        Me.c14086RALMEVO030F010.Name = CST_COL_HSP_ALL_COUNT1
        Me.c14086RALMEVO030F010.ReadOnly = True
        Me.c14086RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c14086RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c14086RALMEVO030F010.ToolTipText = "有効件数"
        Me.c14086RALMEVO030F010.Width = 78
        '
        'c15086RALMEVO030F010
        '
        Me.c15086RALMEVO030F010.DataPropertyName = "NORMAL_COUNT"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "#,0"
        Me.c15086RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle14
        Me.c15086RALMEVO030F010.FillWeight = 78.0!
        Me.c15086RALMEVO030F010.HeaderText = "正常件数"
        Me.c15086RALMEVO030F010.Name = CST_COL_HSP_NORMAL_COUNT1
        Me.c15086RALMEVO030F010.ReadOnly = True
        Me.c15086RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c15086RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c15086RALMEVO030F010.ToolTipText = "正常件数"
        Me.c15086RALMEVO030F010.Width = 78
        '
        'c16086RALMEVO030F010
        '
        Me.c16086RALMEVO030F010.DataPropertyName = "ERROR_COUNT"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "#,0"
        Me.c16086RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle15
        Me.c16086RALMEVO030F010.FillWeight = 78.0!
        Me.c16086RALMEVO030F010.HeaderText = "ｴﾗｰ件数"
        Me.c16086RALMEVO030F010.Name = CST_COL_HSP_ERROR_COUNT1
        Me.c16086RALMEVO030F010.ReadOnly = True
        Me.c16086RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c16086RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c16086RALMEVO030F010.ToolTipText = "ｴﾗｰ件数"
        Me.c16086RALMEVO030F010.Width = 78
        '
        'c17086RALMEVO030F010
        '
        Me.c17086RALMEVO030F010.DataPropertyName = "SLIGHT_COUNT"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "#,0"
        Me.c17086RALMEVO030F010.DefaultCellStyle = DataGridViewCellStyle16
        Me.c17086RALMEVO030F010.FillWeight = 78.0!
        Me.c17086RALMEVO030F010.HeaderText = "軽度等"
        Me.c17086RALMEVO030F010.Name = CST_COL_HSP_SLIGHT_COUNT1
        Me.c17086RALMEVO030F010.ReadOnly = True
        Me.c17086RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c17086RALMEVO030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c17086RALMEVO030F010.ToolTipText = "軽度等"
        Me.c17086RALMEVO030F010.Width = 78
        '
        'c18086RALMEVO030F010
        '
        Me.c18086RALMEVO030F010.HeaderText = ""
        Me.c18086RALMEVO030F010.ImageIdx = TELREMEX.clsBmp.Enum_BmpType.PRINT
        Me.c18086RALMEVO030F010.Name = CST_COL_HSP_PRINT1
        Me.c18086RALMEVO030F010.ReadOnly = True
        Me.c18086RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c18086RALMEVO030F010.Width = 24
        '
        'c19086RALMEVO030F010
        '
        Me.c19086RALMEVO030F010.HeaderText = ""
        Me.c19086RALMEVO030F010.ImageIdx = TELREMEX.clsBmp.Enum_BmpType.PrintPreview
        Me.c19086RALMEVO030F010.Name = CST_COL_HSP_PRINTPREVIEW1
        Me.c19086RALMEVO030F010.ReadOnly = True
        Me.c19086RALMEVO030F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c19086RALMEVO030F010.Width = 24
        '
        'grp064RALMEVO010F010
        '
        Me.grp064RALMEVO010F010.BackColor = System.Drawing.SystemColors.Control
        Me.grp064RALMEVO010F010.Controls.Add(Me.rdo066RALMEVO030F010)
        Me.grp064RALMEVO010F010.Controls.Add(Me.rdo065RALMEVO030F010)
        Me.grp064RALMEVO010F010.Location = New System.Drawing.Point(218, 114)
        Me.grp064RALMEVO010F010.Name = "grp064RALMEVO010F010"
        Me.grp064RALMEVO010F010.Size = New System.Drawing.Size(191, 35)
        Me.grp064RALMEVO010F010.TabIndex = 83
        Me.grp064RALMEVO010F010.TabStop = False
        '
        'grp068RALMEVO010F010
        '
        Me.grp068RALMEVO010F010.BackColor = System.Drawing.SystemColors.Control
        Me.grp068RALMEVO010F010.Controls.Add(Me.rdo070RALMEVO030F010)
        Me.grp068RALMEVO010F010.Controls.Add(Me.rdo069RALMEVO030F010)
        Me.grp068RALMEVO010F010.Location = New System.Drawing.Point(218, 144)
        Me.grp068RALMEVO010F010.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.grp068RALMEVO010F010.Name = "grp068RALMEVO010F010"
        Me.grp068RALMEVO010F010.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.grp068RALMEVO010F010.Size = New System.Drawing.Size(223, 35)
        Me.grp068RALMEVO010F010.TabIndex = 84
        Me.grp068RALMEVO010F010.TabStop = False
        '
        'lbl071RALMEVO010F010
        '
        Me.lbl071RALMEVO010F010.AutoSize = True
        Me.lbl071RALMEVO010F010.Location = New System.Drawing.Point(441, 157)
        Me.lbl071RALMEVO010F010.Name = "lbl071RALMEVO010F010"
        Me.lbl071RALMEVO010F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl071RALMEVO010F010.TabIndex = 85
        Me.lbl071RALMEVO010F010.Text = "上書きする"
        '
        'lbl078RALMEVO030F010
        '
        Me.lbl078RALMEVO030F010.AutoEllipsis = True
        Me.lbl078RALMEVO030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl078RALMEVO030F010.Location = New System.Drawing.Point(764, 213)
        Me.lbl078RALMEVO030F010.Name = "lbl078RALMEVO030F010"
        Me.lbl078RALMEVO030F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl078RALMEVO030F010.TabIndex = 86
        Me.lbl078RALMEVO030F010.Text = "0"
        Me.lbl078RALMEVO030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl078RALMEVO030F010.Visible = False
        '
        'RALMEVO030F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1234, 619)
        Me.Controls.Add(Me.lbl078RALMEVO030F010)
        Me.Controls.Add(Me.txt051RALMEVO030F010)
        Me.Controls.Add(Me.grp064RALMEVO010F010)
        Me.Controls.Add(Me.grp068RALMEVO010F010)
        Me.Controls.Add(Me.lbl071RALMEVO010F010)
        Me.Controls.Add(Me.btn061RALMEVO030F010)
        Me.Controls.Add(Me.btn062RALMEVO030F010)
        Me.Controls.Add(Me.lbl060RALMEVO030F010)
        Me.Controls.Add(Me.lbl091RALMEVO030F010)
        Me.Controls.Add(Me.lbl059RALMEVO030F010)
        Me.Controls.Add(Me.lbl067RALMEVO030F010)
        Me.Controls.Add(Me.lbl063RALMEVO030F010)
        Me.Controls.Add(Me.chk072RALMEVO030F010)
        Me.Controls.Add(Me.txt073RALMEVO030F010)
        Me.Controls.Add(Me.btn074RALMEVO030F010)
        Me.Controls.Add(Me.lbl075RALMEVO030F010)
        Me.Controls.Add(Me.lbl076RALMEVO030F010)
        Me.Controls.Add(Me.btn078RALMEVO030F010)
        Me.Controls.Add(Me.btn079RALMEVO030F010)
        Me.Controls.Add(Me.lbl077RALMEVO030F010)
        Me.Controls.Add(Me.lbl043RALMEVO030F010)
        Me.Controls.Add(Me.lbl042RALMEVO030F010)
        Me.Controls.Add(Me.lbl014RALMEVO030F010)
        Me.Controls.Add(Me.chk022RALMEVO030F010)
        Me.Controls.Add(Me.txt023RALMEVO030F010)
        Me.Controls.Add(Me.btn024RALMEVO030F010)
        Me.Controls.Add(Me.lbl032RALMEVO030F010)
        Me.Controls.Add(Me.lbl026RALMEVO030F010)
        Me.Controls.Add(Me.lbl028RALMEVO030F010)
        Me.Controls.Add(Me.btn034RALMEVO030F010)
        Me.Controls.Add(Me.btn035RALMEVO030F010)
        Me.Controls.Add(Me.lbl030RALMEVO030F010)
        Me.Controls.Add(Me.lbl019RALMEVO030F010)
        Me.Controls.Add(Me.lbl020RALMEVO030F010)
        Me.Controls.Add(Me.lbl018RALMEVO030F010)
        Me.Controls.Add(Me.lbl017RALMEVO030F010)
        Me.Controls.Add(Me.lbl016RALMEVO030F010)
        Me.Controls.Add(Me.lbl015RALMEVO030F010)
        Me.Controls.Add(Me.dgv044RALMEVO030F010)
        Me.Controls.Add(Me.lbl084RALMEVO030F010)
        Me.Controls.Add(Me.lbl083RALMEVO030F010)
        Me.Controls.Add(Me.lbl045RALMEVO030F010)
        Me.Controls.Add(Me.lbl036RALMEVO030F010)
        Me.Controls.Add(Me.lbl037RALMEVO030F010)
        Me.Controls.Add(Me.chk050RALMEVO030F010)
        Me.Controls.Add(Me.btn052RALMEVO030F010)
        Me.Controls.Add(Me.lbl056RALMEVO030F010)
        Me.Controls.Add(Me.lbl053RALMEVO030F010)
        Me.Controls.Add(Me.lbl054RALMEVO030F010)
        Me.Controls.Add(Me.btn057RALMEVO030F010)
        Me.Controls.Add(Me.btn058RALMEVO030F010)
        Me.Controls.Add(Me.lbl055RALMEVO030F010)
        Me.Controls.Add(Me.lbl025RALMEVO030F010)
        Me.Controls.Add(Me.lbl027RALMEVO030F010)
        Me.Controls.Add(Me.lbl029RALMEVO030F010)
        Me.Controls.Add(Me.lbl031RALMEVO030F010)
        Me.Controls.Add(Me.lbl033RALMEVO030F010)
        Me.Controls.Add(Me.dgv086RALMEVO030F010)
        Me.Controls.Add(Me.lbl088RALMEVO030F010)
        Me.Controls.Add(Me.btn089RALMEVO030F010)
        Me.Controls.Add(Me.btn090RALMEVO030F010)
        Me.Controls.Add(Me.lbl047RALMEVO030F010)
        Me.Controls.Add(Me.btn048RALMEVO030F010)
        Me.Controls.Add(Me.btn049RALMEVO030F010)
        Me.Controls.Add(Me.lbl087RALMEVO030F010)
        Me.Controls.Add(Me.lbl046RALMEVO030F010)
        Me.Controls.Add(Me.chk080RALMEVO030F010)
        Me.Controls.Add(Me.txt081RALMEVO030F010)
        Me.Controls.Add(Me.btn082RALMEVO030F010)
        Me.Controls.Add(Me.chk039RALMEVO030F010)
        Me.Controls.Add(Me.txt040RALMEVO030F010)
        Me.Controls.Add(Me.btn041RALMEVO030F010)
        Me.Controls.Add(Me.lbl085RALMEVO030F010)
        Me.Controls.Add(Me.lbl038RALMEVO030F010)
        Me.Controls.Add(Me.lbl021RALMEVO030F010)
        Me.Name = "RALMEVO030F010"
        Me.Text = "システム連携"
        Me.Title = "シ ス テ ム 連 携"
        Me.Controls.SetChildIndex(Me.lbl021RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl038RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl085RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn041RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.txt040RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.chk039RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn082RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.txt081RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.chk080RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl046RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl087RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn049RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn048RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl047RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn090RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn089RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl088RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.dgv086RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl033RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl031RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl029RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl027RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl025RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl055RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn058RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn057RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl054RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl053RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl056RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn052RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.chk050RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl037RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl036RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl045RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl083RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl084RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001RALMEVO000F010, 0)
        Me.Controls.SetChildIndex(Me.dgv044RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl016RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl017RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl018RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl020RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl019RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl030RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn035RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn034RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl028RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl026RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl032RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn024RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.txt023RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.chk022RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl014RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl042RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl043RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl077RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn079RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn078RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl076RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl075RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn074RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.txt073RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.chk072RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl063RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl067RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl059RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl091RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl060RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn062RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.btn061RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl071RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.grp068RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.grp064RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt051RALMEVO030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl078RALMEVO030F010, 0)
        Me.pnl001RALMEVO000F010.ResumeLayout(False)
        Me.pnl001RALMEVO000F010.PerformLayout()
        Me.grp011RALMEVO030F010.ResumeLayout(False)
        Me.grp006RALMEVO030F010.ResumeLayout(False)
        Me.grp002RALMEVO030F010.ResumeLayout(False)
        CType(Me.dgv044RALMEVO030F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv086RALMEVO030F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp064RALMEVO010F010.ResumeLayout(False)
        Me.grp068RALMEVO010F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
