Partial Class BRIVIVEL140F010
    Inherits BRIVIVEL000F010

#Region " Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl001BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.cmb002BRIVIVEL140F010 = New System.Windows.Forms.ComboBox()
        Me.lbl003BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.cmb004BRIVIVEL140F010 = New System.Windows.Forms.ComboBox()
        Me.btn005BRIVIVEL140F010 = New System.Windows.Forms.Button()
        Me.btn006BRIVIVEL140F010 = New System.Windows.Forms.Button()
        Me.btn007BRIVIVEL140F010 = New System.Windows.Forms.Button()
        Me.btn008BRIVIVEL140F010 = New System.Windows.Forms.Button()
        Me.grp009BRIVIVEL140F010 = New System.Windows.Forms.GroupBox()
        Me.rdo012BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo011BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo010BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.grp013BRIVIVEL140F010 = New System.Windows.Forms.GroupBox()
        Me.chk018BRIVIVEL140F010 = New TELREMEX.BT_CheckBox()
        Me.chk017BRIVIVEL140F010 = New TELREMEX.BT_CheckBox()
        Me.chk016BRIVIVEL140F010 = New TELREMEX.BT_CheckBox()
        Me.chk015BRIVIVEL140F010 = New TELREMEX.BT_CheckBox()
        Me.chk014BRIVIVEL140F010 = New TELREMEX.BT_CheckBox()
        Me.chk019BRIVIVEL140F010 = New TELREMEX.BT_CheckBox()
        Me.tab020BRIVIVEL140F010 = New System.Windows.Forms.TabControl()
        Me.tpg021BRIVIVEL140F010 = New System.Windows.Forms.TabPage()
        Me.lbl033BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.lik034BRIVIVEL140F010 = New TELREMEX.BT_Like()
        Me.btn035BRIVIVEL140F010 = New System.Windows.Forms.Button()
        Me.chk032BRIVIVEL140F010 = New TELREMEX.BT_CheckBox()
        Me.grp022BRIVIVEL140F010 = New System.Windows.Forms.GroupBox()
        Me.rdo029BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo028BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo027BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo026BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo025BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo023BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo024BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.lbl030BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.txt031BRIVIVEL140F010 = New TELREMEX.BT_TextBox()
        Me.tpg036BRIVIVEL140F010 = New System.Windows.Forms.TabPage()
        Me.dgv038BRIVIVEL140F010 = New System.Windows.Forms.DataGridView()
        Me.c01038BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02038BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03038BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv037BRIVIVEL140F010 = New System.Windows.Forms.DataGridView()
        Me.c01037BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02037BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpg039BRIVIVEL140F010 = New System.Windows.Forms.TabPage()
        Me.lbl050BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.btn049BRIVIVEL140F010 = New System.Windows.Forms.Button()
        Me.grp046BRIVIVEL140F010 = New System.Windows.Forms.GroupBox()
        Me.rdo048BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo047BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.grp040BRIVIVEL140F010 = New System.Windows.Forms.GroupBox()
        Me.rdo043BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo042BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.rdo041BRIVIVEL140F010 = New TELREMEX.BT_RadioButton()
        Me.lbl044BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.txt045BRIVIVEL140F010 = New TELREMEX.BT_TextBox()
        Me.dgv051BRIVIVEL140F010 = New System.Windows.Forms.DataGridView()
        Me.c01051BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02051BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03051BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04051BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c05051BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06051BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07051BRIVIVEL140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl052BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.lbl053BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.lbl054BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.lbl055BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.lbl056BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.lbl057BRIVIVEL140F010 = New System.Windows.Forms.Label()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.grp009BRIVIVEL140F010.SuspendLayout()
        Me.grp013BRIVIVEL140F010.SuspendLayout()
        Me.tab020BRIVIVEL140F010.SuspendLayout()
        Me.tpg021BRIVIVEL140F010.SuspendLayout()
        Me.grp022BRIVIVEL140F010.SuspendLayout()
        Me.tpg036BRIVIVEL140F010.SuspendLayout()
        CType(Me.dgv038BRIVIVEL140F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv037BRIVIVEL140F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg039BRIVIVEL140F010.SuspendLayout()
        Me.grp046BRIVIVEL140F010.SuspendLayout()
        Me.grp040BRIVIVEL140F010.SuspendLayout()
        CType(Me.dgv051BRIVIVEL140F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(864, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(775, 7)
        Me.btn004BRIVIVEL000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Location = New System.Drawing.Point(14, 10)
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002BRIVIVEL000F010.Text = "手 術 名 等 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn008BRIVIVEL140F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn007BRIVIVEL140F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn006BRIVIVEL140F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn005BRIVIVEL140F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.cmb004BRIVIVEL140F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.lbl003BRIVIVEL140F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.cmb002BRIVIVEL140F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.lbl001BRIVIVEL140F010)
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(956, 55)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl001BRIVIVEL140F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.cmb002BRIVIVEL140F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl003BRIVIVEL140F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.cmb004BRIVIVEL140F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL140F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn006BRIVIVEL140F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn007BRIVIVEL140F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn008BRIVIVEL140F010, 0)
        '
        'lbl001BRIVIVEL140F010
        '
        Me.lbl001BRIVIVEL140F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001BRIVIVEL140F010.ForeColor = System.Drawing.Color.Transparent
        Me.lbl001BRIVIVEL140F010.Location = New System.Drawing.Point(482, 7)
        Me.lbl001BRIVIVEL140F010.Name = "lbl001BRIVIVEL140F010"
        Me.lbl001BRIVIVEL140F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl001BRIVIVEL140F010.TabIndex = 0
        Me.lbl001BRIVIVEL140F010.Text = "日本語名を"
        '
        'cmb002BRIVIVEL140F010
        '
        Me.cmb002BRIVIVEL140F010.BackColor = System.Drawing.Color.White
        Me.cmb002BRIVIVEL140F010.DisplayMember = "OVERWRITE_NM"
        Me.cmb002BRIVIVEL140F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb002BRIVIVEL140F010.FormattingEnabled = True
        Me.cmb002BRIVIVEL140F010.Location = New System.Drawing.Point(593, 3)
        Me.cmb002BRIVIVEL140F010.Name = "cmb002BRIVIVEL140F010"
        Me.cmb002BRIVIVEL140F010.Size = New System.Drawing.Size(120, 23)
        Me.cmb002BRIVIVEL140F010.TabIndex = 0
        Me.cmb002BRIVIVEL140F010.TabStop = False
        Me.cmb002BRIVIVEL140F010.ValueMember = "OVERWRITE_CD"
        '
        'lbl003BRIVIVEL140F010
        '
        Me.lbl003BRIVIVEL140F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl003BRIVIVEL140F010.ForeColor = System.Drawing.Color.Transparent
        Me.lbl003BRIVIVEL140F010.Location = New System.Drawing.Point(481, 33)
        Me.lbl003BRIVIVEL140F010.Name = "lbl003BRIVIVEL140F010"
        Me.lbl003BRIVIVEL140F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl003BRIVIVEL140F010.TabIndex = 0
        Me.lbl003BRIVIVEL140F010.Text = "点数表ｺｰﾄﾞを"
        '
        'cmb004BRIVIVEL140F010
        '
        Me.cmb004BRIVIVEL140F010.BackColor = System.Drawing.Color.White
        Me.cmb004BRIVIVEL140F010.DisplayMember = "OVERWRITE_NM"
        Me.cmb004BRIVIVEL140F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb004BRIVIVEL140F010.FormattingEnabled = True
        Me.cmb004BRIVIVEL140F010.Location = New System.Drawing.Point(593, 29)
        Me.cmb004BRIVIVEL140F010.Name = "cmb004BRIVIVEL140F010"
        Me.cmb004BRIVIVEL140F010.Size = New System.Drawing.Size(120, 23)
        Me.cmb004BRIVIVEL140F010.TabIndex = 0
        Me.cmb004BRIVIVEL140F010.TabStop = False
        Me.cmb004BRIVIVEL140F010.ValueMember = "OVERWRITE_CD"
        '
        'btn005BRIVIVEL140F010
        '
        Me.btn005BRIVIVEL140F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005BRIVIVEL140F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn005BRIVIVEL140F010.Location = New System.Drawing.Point(719, 15)
        Me.btn005BRIVIVEL140F010.Name = "btn005BRIVIVEL140F010"
        Me.btn005BRIVIVEL140F010.Size = New System.Drawing.Size(24, 24)
        Me.btn005BRIVIVEL140F010.TabIndex = 0
        Me.btn005BRIVIVEL140F010.TabStop = False
        Me.btn005BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'btn006BRIVIVEL140F010
        '
        Me.btn006BRIVIVEL140F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn006BRIVIVEL140F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn006BRIVIVEL140F010.Location = New System.Drawing.Point(743, 15)
        Me.btn006BRIVIVEL140F010.Name = "btn006BRIVIVEL140F010"
        Me.btn006BRIVIVEL140F010.Size = New System.Drawing.Size(24, 24)
        Me.btn006BRIVIVEL140F010.TabIndex = 0
        Me.btn006BRIVIVEL140F010.TabStop = False
        Me.btn006BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'btn007BRIVIVEL140F010
        '
        Me.btn007BRIVIVEL140F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn007BRIVIVEL140F010.Location = New System.Drawing.Point(775, 7)
        Me.btn007BRIVIVEL140F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn007BRIVIVEL140F010.Name = "btn007BRIVIVEL140F010"
        Me.btn007BRIVIVEL140F010.Size = New System.Drawing.Size(85, 40)
        Me.btn007BRIVIVEL140F010.TabIndex = 0
        Me.btn007BRIVIVEL140F010.TabStop = False
        Me.btn007BRIVIVEL140F010.Text = "CSV出力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&A)"
        Me.btn007BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'btn008BRIVIVEL140F010
        '
        Me.btn008BRIVIVEL140F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn008BRIVIVEL140F010.Location = New System.Drawing.Point(773, 7)
        Me.btn008BRIVIVEL140F010.Name = "btn008BRIVIVEL140F010"
        Me.btn008BRIVIVEL140F010.Size = New System.Drawing.Size(85, 40)
        Me.btn008BRIVIVEL140F010.TabIndex = 0
        Me.btn008BRIVIVEL140F010.TabStop = False
        Me.btn008BRIVIVEL140F010.Text = "追加" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btn008BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'grp009BRIVIVEL140F010
        '
        Me.grp009BRIVIVEL140F010.Controls.Add(Me.rdo012BRIVIVEL140F010)
        Me.grp009BRIVIVEL140F010.Controls.Add(Me.rdo011BRIVIVEL140F010)
        Me.grp009BRIVIVEL140F010.Controls.Add(Me.rdo010BRIVIVEL140F010)
        Me.grp009BRIVIVEL140F010.Location = New System.Drawing.Point(3, 50)
        Me.grp009BRIVIVEL140F010.Name = "grp009BRIVIVEL140F010"
        Me.grp009BRIVIVEL140F010.Size = New System.Drawing.Size(300, 32)
        Me.grp009BRIVIVEL140F010.TabIndex = 1
        Me.grp009BRIVIVEL140F010.TabStop = False
        '
        'rdo012BRIVIVEL140F010
        '
        Me.rdo012BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo012BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo012BRIVIVEL140F010.LinkControls = New String(-1) {}
        Me.rdo012BRIVIVEL140F010.Location = New System.Drawing.Point(222, 10)
        Me.rdo012BRIVIVEL140F010.Name = "rdo012BRIVIVEL140F010"
        Me.rdo012BRIVIVEL140F010.Size = New System.Drawing.Size(73, 19)
        Me.rdo012BRIVIVEL140F010.TabIndex = 2
        Me.rdo012BRIVIVEL140F010.TabStop = True
        Me.rdo012BRIVIVEL140F010.Text = "すべて"
        Me.rdo012BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo011BRIVIVEL140F010
        '
        Me.rdo011BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo011BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo011BRIVIVEL140F010.LinkControls = New String(-1) {}
        Me.rdo011BRIVIVEL140F010.Location = New System.Drawing.Point(93, 10)
        Me.rdo011BRIVIVEL140F010.Name = "rdo011BRIVIVEL140F010"
        Me.rdo011BRIVIVEL140F010.Size = New System.Drawing.Size(121, 19)
        Me.rdo011BRIVIVEL140F010.TabIndex = 1
        Me.rdo011BRIVIVEL140F010.TabStop = True
        Me.rdo011BRIVIVEL140F010.Text = "U:ユーザ作成"
        Me.rdo011BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo010BRIVIVEL140F010
        '
        Me.rdo010BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo010BRIVIVEL140F010.Cursor = System.Windows.Forms.Cursors.Default
        Me.rdo010BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo010BRIVIVEL140F010.LinkControls = New String(-1) {}
        Me.rdo010BRIVIVEL140F010.Location = New System.Drawing.Point(10, 10)
        Me.rdo010BRIVIVEL140F010.Name = "rdo010BRIVIVEL140F010"
        Me.rdo010BRIVIVEL140F010.Size = New System.Drawing.Size(73, 19)
        Me.rdo010BRIVIVEL140F010.TabIndex = 0
        Me.rdo010BRIVIVEL140F010.TabStop = True
        Me.rdo010BRIVIVEL140F010.Text = "F:標準"
        Me.rdo010BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'grp013BRIVIVEL140F010
        '
        Me.grp013BRIVIVEL140F010.Controls.Add(Me.chk018BRIVIVEL140F010)
        Me.grp013BRIVIVEL140F010.Controls.Add(Me.chk017BRIVIVEL140F010)
        Me.grp013BRIVIVEL140F010.Controls.Add(Me.chk016BRIVIVEL140F010)
        Me.grp013BRIVIVEL140F010.Controls.Add(Me.chk015BRIVIVEL140F010)
        Me.grp013BRIVIVEL140F010.Controls.Add(Me.chk014BRIVIVEL140F010)
        Me.grp013BRIVIVEL140F010.Location = New System.Drawing.Point(303, 50)
        Me.grp013BRIVIVEL140F010.Name = "grp013BRIVIVEL140F010"
        Me.grp013BRIVIVEL140F010.Size = New System.Drawing.Size(651, 32)
        Me.grp013BRIVIVEL140F010.TabIndex = 2
        Me.grp013BRIVIVEL140F010.TabStop = False
        '
        'chk018BRIVIVEL140F010
        '
        Me.chk018BRIVIVEL140F010.LinkControls = New String(-1) {}
        Me.chk018BRIVIVEL140F010.Location = New System.Drawing.Point(522, 10)
        Me.chk018BRIVIVEL140F010.Name = "chk018BRIVIVEL140F010"
        Me.chk018BRIVIVEL140F010.Size = New System.Drawing.Size(122, 19)
        Me.chk018BRIVIVEL140F010.TabIndex = 4
        Me.chk018BRIVIVEL140F010.Text = "頻度５"
        Me.chk018BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'chk017BRIVIVEL140F010
        '
        Me.chk017BRIVIVEL140F010.LinkControls = New String(-1) {}
        Me.chk017BRIVIVEL140F010.Location = New System.Drawing.Point(393, 10)
        Me.chk017BRIVIVEL140F010.Name = "chk017BRIVIVEL140F010"
        Me.chk017BRIVIVEL140F010.Size = New System.Drawing.Size(122, 19)
        Me.chk017BRIVIVEL140F010.TabIndex = 3
        Me.chk017BRIVIVEL140F010.Text = "頻度４"
        Me.chk017BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'chk016BRIVIVEL140F010
        '
        Me.chk016BRIVIVEL140F010.LinkControls = New String(-1) {}
        Me.chk016BRIVIVEL140F010.Location = New System.Drawing.Point(265, 10)
        Me.chk016BRIVIVEL140F010.Name = "chk016BRIVIVEL140F010"
        Me.chk016BRIVIVEL140F010.Size = New System.Drawing.Size(122, 19)
        Me.chk016BRIVIVEL140F010.TabIndex = 2
        Me.chk016BRIVIVEL140F010.Text = "頻度３"
        Me.chk016BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'chk015BRIVIVEL140F010
        '
        Me.chk015BRIVIVEL140F010.LinkControls = New String(-1) {}
        Me.chk015BRIVIVEL140F010.Location = New System.Drawing.Point(136, 10)
        Me.chk015BRIVIVEL140F010.Name = "chk015BRIVIVEL140F010"
        Me.chk015BRIVIVEL140F010.Size = New System.Drawing.Size(122, 19)
        Me.chk015BRIVIVEL140F010.TabIndex = 1
        Me.chk015BRIVIVEL140F010.Text = "頻度２"
        Me.chk015BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'chk014BRIVIVEL140F010
        '
        Me.chk014BRIVIVEL140F010.LinkControls = New String(-1) {}
        Me.chk014BRIVIVEL140F010.Location = New System.Drawing.Point(7, 10)
        Me.chk014BRIVIVEL140F010.Name = "chk014BRIVIVEL140F010"
        Me.chk014BRIVIVEL140F010.Size = New System.Drawing.Size(122, 19)
        Me.chk014BRIVIVEL140F010.TabIndex = 0
        Me.chk014BRIVIVEL140F010.Text = "頻度１"
        Me.chk014BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'chk019BRIVIVEL140F010
        '
        Me.chk019BRIVIVEL140F010.LinkControls = New String(-1) {}
        Me.chk019BRIVIVEL140F010.Location = New System.Drawing.Point(12, 83)
        Me.chk019BRIVIVEL140F010.Name = "chk019BRIVIVEL140F010"
        Me.chk019BRIVIVEL140F010.Size = New System.Drawing.Size(122, 19)
        Me.chk019BRIVIVEL140F010.TabIndex = 3
        Me.chk019BRIVIVEL140F010.Text = "非表示を表示"
        Me.chk019BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'tab020BRIVIVEL140F010
        '
        Me.tab020BRIVIVEL140F010.Controls.Add(Me.tpg021BRIVIVEL140F010)
        Me.tab020BRIVIVEL140F010.Controls.Add(Me.tpg036BRIVIVEL140F010)
        Me.tab020BRIVIVEL140F010.Controls.Add(Me.tpg039BRIVIVEL140F010)
        Me.tab020BRIVIVEL140F010.Location = New System.Drawing.Point(3, 102)
        Me.tab020BRIVIVEL140F010.Name = "tab020BRIVIVEL140F010"
        Me.tab020BRIVIVEL140F010.SelectedIndex = 0
        Me.tab020BRIVIVEL140F010.Size = New System.Drawing.Size(951, 212)
        Me.tab020BRIVIVEL140F010.TabIndex = 4
        '
        'tpg021BRIVIVEL140F010
        '
        Me.tpg021BRIVIVEL140F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg021BRIVIVEL140F010.Controls.Add(Me.lbl033BRIVIVEL140F010)
        Me.tpg021BRIVIVEL140F010.Controls.Add(Me.lik034BRIVIVEL140F010)
        Me.tpg021BRIVIVEL140F010.Controls.Add(Me.btn035BRIVIVEL140F010)
        Me.tpg021BRIVIVEL140F010.Controls.Add(Me.chk032BRIVIVEL140F010)
        Me.tpg021BRIVIVEL140F010.Controls.Add(Me.grp022BRIVIVEL140F010)
        Me.tpg021BRIVIVEL140F010.Controls.Add(Me.lbl030BRIVIVEL140F010)
        Me.tpg021BRIVIVEL140F010.Controls.Add(Me.txt031BRIVIVEL140F010)
        Me.tpg021BRIVIVEL140F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg021BRIVIVEL140F010.Name = "tpg021BRIVIVEL140F010"
        Me.tpg021BRIVIVEL140F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg021BRIVIVEL140F010.Size = New System.Drawing.Size(943, 184)
        Me.tpg021BRIVIVEL140F010.TabIndex = 1
        Me.tpg021BRIVIVEL140F010.Text = "　　　検索　　　"
        '
        'lbl033BRIVIVEL140F010
        '
        Me.lbl033BRIVIVEL140F010.Location = New System.Drawing.Point(786, 98)
        Me.lbl033BRIVIVEL140F010.Name = "lbl033BRIVIVEL140F010"
        Me.lbl033BRIVIVEL140F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl033BRIVIVEL140F010.TabIndex = 4
        Me.lbl033BRIVIVEL140F010.Text = "検索方法"
        Me.lbl033BRIVIVEL140F010.Visible = False
        '
        'lik034BRIVIVEL140F010
        '
        Me.lik034BRIVIVEL140F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik034BRIVIVEL140F010.LinkNextFocusControl = "txt031BRIVIVEL140F010"
        Me.lik034BRIVIVEL140F010.Location = New System.Drawing.Point(77, 69)
        Me.lik034BRIVIVEL140F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik034BRIVIVEL140F010.Name = "lik034BRIVIVEL140F010"
        Me.lik034BRIVIVEL140F010.Size = New System.Drawing.Size(193, 22)
        Me.lik034BRIVIVEL140F010.TabIndex = 5
        Me.lik034BRIVIVEL140F010.TabStop = False
        '
        'btn035BRIVIVEL140F010
        '
        Me.btn035BRIVIVEL140F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn035BRIVIVEL140F010.Location = New System.Drawing.Point(432, 115)
        Me.btn035BRIVIVEL140F010.Name = "btn035BRIVIVEL140F010"
        Me.btn035BRIVIVEL140F010.Size = New System.Drawing.Size(85, 40)
        Me.btn035BRIVIVEL140F010.TabIndex = 6
        Me.btn035BRIVIVEL140F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn035BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'chk032BRIVIVEL140F010
        '
        Me.chk032BRIVIVEL140F010.LinkControls = New String(-1) {}
        Me.chk032BRIVIVEL140F010.Location = New System.Drawing.Point(707, 47)
        Me.chk032BRIVIVEL140F010.Name = "chk032BRIVIVEL140F010"
        Me.chk032BRIVIVEL140F010.Size = New System.Drawing.Size(74, 19)
        Me.chk032BRIVIVEL140F010.TabIndex = 3
        Me.chk032BRIVIVEL140F010.TabStop = False
        Me.chk032BRIVIVEL140F010.Text = "再検索"
        Me.chk032BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'grp022BRIVIVEL140F010
        '
        Me.grp022BRIVIVEL140F010.Controls.Add(Me.rdo029BRIVIVEL140F010)
        Me.grp022BRIVIVEL140F010.Controls.Add(Me.rdo028BRIVIVEL140F010)
        Me.grp022BRIVIVEL140F010.Controls.Add(Me.rdo027BRIVIVEL140F010)
        Me.grp022BRIVIVEL140F010.Controls.Add(Me.rdo026BRIVIVEL140F010)
        Me.grp022BRIVIVEL140F010.Controls.Add(Me.rdo025BRIVIVEL140F010)
        Me.grp022BRIVIVEL140F010.Controls.Add(Me.rdo023BRIVIVEL140F010)
        Me.grp022BRIVIVEL140F010.Controls.Add(Me.rdo024BRIVIVEL140F010)
        Me.grp022BRIVIVEL140F010.Location = New System.Drawing.Point(77, 5)
        Me.grp022BRIVIVEL140F010.Name = "grp022BRIVIVEL140F010"
        Me.grp022BRIVIVEL140F010.Size = New System.Drawing.Size(797, 40)
        Me.grp022BRIVIVEL140F010.TabIndex = 0
        Me.grp022BRIVIVEL140F010.TabStop = False
        Me.grp022BRIVIVEL140F010.Text = "検索種類"
        '
        'rdo029BRIVIVEL140F010
        '
        Me.rdo029BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo029BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo029BRIVIVEL140F010.LinkControls = New String() {"txt031BRIVIVEL140F010"}
        Me.rdo029BRIVIVEL140F010.Location = New System.Drawing.Point(667, 16)
        Me.rdo029BRIVIVEL140F010.Name = "rdo029BRIVIVEL140F010"
        Me.rdo029BRIVIVEL140F010.Size = New System.Drawing.Size(121, 19)
        Me.rdo029BRIVIVEL140F010.TabIndex = 6
        Me.rdo029BRIVIVEL140F010.TabStop = True
        Me.rdo029BRIVIVEL140F010.Text = "点数表コード"
        Me.rdo029BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo028BRIVIVEL140F010
        '
        Me.rdo028BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo028BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo028BRIVIVEL140F010.LinkControls = New String() {"txt031BRIVIVEL140F010"}
        Me.rdo028BRIVIVEL140F010.Location = New System.Drawing.Point(520, 16)
        Me.rdo028BRIVIVEL140F010.Name = "rdo028BRIVIVEL140F010"
        Me.rdo028BRIVIVEL140F010.Size = New System.Drawing.Size(137, 19)
        Me.rdo028BRIVIVEL140F010.TabIndex = 5
        Me.rdo028BRIVIVEL140F010.TabStop = True
        Me.rdo028BRIVIVEL140F010.Text = "レセ電算コード"
        Me.rdo028BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo027BRIVIVEL140F010
        '
        Me.rdo027BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo027BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo027BRIVIVEL140F010.LinkControls = New String() {"txt031BRIVIVEL140F010"}
        Me.rdo027BRIVIVEL140F010.Location = New System.Drawing.Point(426, 16)
        Me.rdo027BRIVIVEL140F010.Name = "rdo027BRIVIVEL140F010"
        Me.rdo027BRIVIVEL140F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo027BRIVIVEL140F010.TabIndex = 4
        Me.rdo027BRIVIVEL140F010.TabStop = True
        Me.rdo027BRIVIVEL140F010.Text = "管理番号"
        Me.rdo027BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo026BRIVIVEL140F010
        '
        Me.rdo026BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo026BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo026BRIVIVEL140F010.LinkControls = New String() {"txt031BRIVIVEL140F010"}
        Me.rdo026BRIVIVEL140F010.Location = New System.Drawing.Point(331, 16)
        Me.rdo026BRIVIVEL140F010.Name = "rdo026BRIVIVEL140F010"
        Me.rdo026BRIVIVEL140F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo026BRIVIVEL140F010.TabIndex = 3
        Me.rdo026BRIVIVEL140F010.TabStop = True
        Me.rdo026BRIVIVEL140F010.Text = "学会英名"
        Me.rdo026BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo025BRIVIVEL140F010
        '
        Me.rdo025BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo025BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo025BRIVIVEL140F010.LinkControls = New String() {"txt031BRIVIVEL140F010"}
        Me.rdo025BRIVIVEL140F010.Location = New System.Drawing.Point(235, 16)
        Me.rdo025BRIVIVEL140F010.Name = "rdo025BRIVIVEL140F010"
        Me.rdo025BRIVIVEL140F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo025BRIVIVEL140F010.TabIndex = 2
        Me.rdo025BRIVIVEL140F010.TabStop = True
        Me.rdo025BRIVIVEL140F010.Text = "漢字検索"
        Me.rdo025BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo023BRIVIVEL140F010
        '
        Me.rdo023BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo023BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo023BRIVIVEL140F010.LinkControls = New String() {"txt031BRIVIVEL140F010"}
        Me.rdo023BRIVIVEL140F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo023BRIVIVEL140F010.Name = "rdo023BRIVIVEL140F010"
        Me.rdo023BRIVIVEL140F010.Size = New System.Drawing.Size(121, 19)
        Me.rdo023BRIVIVEL140F010.TabIndex = 0
        Me.rdo023BRIVIVEL140F010.TabStop = True
        Me.rdo023BRIVIVEL140F010.Text = "ＩＣＤ９ＣＭ"
        Me.rdo023BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo024BRIVIVEL140F010
        '
        Me.rdo024BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo024BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo024BRIVIVEL140F010.LinkControls = New String() {"txt031BRIVIVEL140F010"}
        Me.rdo024BRIVIVEL140F010.Location = New System.Drawing.Point(136, 16)
        Me.rdo024BRIVIVEL140F010.Name = "rdo024BRIVIVEL140F010"
        Me.rdo024BRIVIVEL140F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo024BRIVIVEL140F010.TabIndex = 1
        Me.rdo024BRIVIVEL140F010.TabStop = True
        Me.rdo024BRIVIVEL140F010.Text = "カナ検索"
        Me.rdo024BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'lbl030BRIVIVEL140F010
        '
        Me.lbl030BRIVIVEL140F010.Location = New System.Drawing.Point(5, 50)
        Me.lbl030BRIVIVEL140F010.Name = "lbl030BRIVIVEL140F010"
        Me.lbl030BRIVIVEL140F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl030BRIVIVEL140F010.TabIndex = 1
        Me.lbl030BRIVIVEL140F010.Text = "検索文字"
        '
        'txt031BRIVIVEL140F010
        '
        Me.txt031BRIVIVEL140F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt031BRIVIVEL140F010.Location = New System.Drawing.Point(77, 46)
        Me.txt031BRIVIVEL140F010.MaxLength = 200
        Me.txt031BRIVIVEL140F010.Name = "txt031BRIVIVEL140F010"
        Me.txt031BRIVIVEL140F010.Size = New System.Drawing.Size(626, 22)
        Me.txt031BRIVIVEL140F010.TabIndex = 2
        '
        'tpg036BRIVIVEL140F010
        '
        Me.tpg036BRIVIVEL140F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg036BRIVIVEL140F010.Controls.Add(Me.dgv038BRIVIVEL140F010)
        Me.tpg036BRIVIVEL140F010.Controls.Add(Me.dgv037BRIVIVEL140F010)
        Me.tpg036BRIVIVEL140F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg036BRIVIVEL140F010.Name = "tpg036BRIVIVEL140F010"
        Me.tpg036BRIVIVEL140F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg036BRIVIVEL140F010.Size = New System.Drawing.Size(943, 184)
        Me.tpg036BRIVIVEL140F010.TabIndex = 2
        Me.tpg036BRIVIVEL140F010.Text = "　　分類検索　　"
        '
        'dgv038BRIVIVEL140F010
        '
        Me.dgv038BRIVIVEL140F010.AllowUserToAddRows = False
        Me.dgv038BRIVIVEL140F010.AllowUserToDeleteRows = False
        Me.dgv038BRIVIVEL140F010.AllowUserToResizeRows = False
        Me.dgv038BRIVIVEL140F010.ColumnHeadersHeight = 21
        Me.dgv038BRIVIVEL140F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv038BRIVIVEL140F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01038BRIVIVEL140F010, Me.c02038BRIVIVEL140F010, Me.c03038BRIVIVEL140F010})
        Me.dgv038BRIVIVEL140F010.EnableHeadersVisualStyles = False
        Me.dgv038BRIVIVEL140F010.Location = New System.Drawing.Point(327, 0)
        Me.dgv038BRIVIVEL140F010.MultiSelect = False
        Me.dgv038BRIVIVEL140F010.Name = "dgv038BRIVIVEL140F010"
        Me.dgv038BRIVIVEL140F010.ReadOnly = True
        Me.dgv038BRIVIVEL140F010.RowHeadersVisible = False
        dataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv038BRIVIVEL140F010.RowsDefaultCellStyle = dataGridViewCellStyle1
        Me.dgv038BRIVIVEL140F010.RowTemplate.Height = 21
        Me.dgv038BRIVIVEL140F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv038BRIVIVEL140F010.Size = New System.Drawing.Size(616, 178)
        Me.dgv038BRIVIVEL140F010.StandardTab = True
        Me.dgv038BRIVIVEL140F010.TabIndex = 1
        '
        'c01038BRIVIVEL140F010
        '
        Me.c01038BRIVIVEL140F010.DataPropertyName = "M_GRP_CD"
        Me.c01038BRIVIVEL140F010.FillWeight = 80.0!
        Me.c01038BRIVIVEL140F010.HeaderText = "コード"
        Me.c01038BRIVIVEL140F010.Name = C_M_GRP_CD
        Me.c01038BRIVIVEL140F010.ReadOnly = True
        Me.c01038BRIVIVEL140F010.Width = 80
        '
        'c02038BRIVIVEL140F010
        '
        Me.c02038BRIVIVEL140F010.DataPropertyName = "M_GRP_NM"
        Me.c02038BRIVIVEL140F010.HeaderText = "中分類"
        Me.c02038BRIVIVEL140F010.Name = "c02038BRIVIVEL140F010"
        Me.c02038BRIVIVEL140F010.ReadOnly = True
        Me.c02038BRIVIVEL140F010.Width = 516
        '
        'c03038BRIVIVEL140F010
        '
        Me.c03038BRIVIVEL140F010.DataPropertyName = "L_GRP_CD"
        Me.c03038BRIVIVEL140F010.HeaderText = "大分類コード"
        Me.c03038BRIVIVEL140F010.Name = "c03038BRIVIVEL140F010"
        Me.c03038BRIVIVEL140F010.ReadOnly = True
        Me.c03038BRIVIVEL140F010.Visible = False
        '
        'dgv037BRIVIVEL140F010
        '
        Me.dgv037BRIVIVEL140F010.AllowUserToAddRows = False
        Me.dgv037BRIVIVEL140F010.AllowUserToDeleteRows = False
        Me.dgv037BRIVIVEL140F010.AllowUserToResizeRows = False
        Me.dgv037BRIVIVEL140F010.ColumnHeadersHeight = 21
        Me.dgv037BRIVIVEL140F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv037BRIVIVEL140F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01037BRIVIVEL140F010, Me.c02037BRIVIVEL140F010})
        Me.dgv037BRIVIVEL140F010.EnableHeadersVisualStyles = False
        Me.dgv037BRIVIVEL140F010.Location = New System.Drawing.Point(0, 0)
        Me.dgv037BRIVIVEL140F010.MultiSelect = False
        Me.dgv037BRIVIVEL140F010.Name = "dgv037BRIVIVEL140F010"
        Me.dgv037BRIVIVEL140F010.ReadOnly = True
        Me.dgv037BRIVIVEL140F010.RowHeadersVisible = False
        dataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv037BRIVIVEL140F010.RowsDefaultCellStyle = dataGridViewCellStyle2
        Me.dgv037BRIVIVEL140F010.RowTemplate.Height = 21
        Me.dgv037BRIVIVEL140F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv037BRIVIVEL140F010.Size = New System.Drawing.Size(326, 178)
        Me.dgv037BRIVIVEL140F010.StandardTab = True
        Me.dgv037BRIVIVEL140F010.TabIndex = 0
        '
        'c01037BRIVIVEL140F010
        '
        Me.c01037BRIVIVEL140F010.DataPropertyName = "L_GRP_CD"
        dataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        Me.c01037BRIVIVEL140F010.DefaultCellStyle = dataGridViewCellStyle3
        Me.c01037BRIVIVEL140F010.FillWeight = 80.0!
        Me.c01037BRIVIVEL140F010.HeaderText = "コード"
        Me.c01037BRIVIVEL140F010.Name = C_L_GRP_CD
        Me.c01037BRIVIVEL140F010.ReadOnly = True
        Me.c01037BRIVIVEL140F010.Width = 80
        '
        'c02037BRIVIVEL140F010
        '
        Me.c02037BRIVIVEL140F010.DataPropertyName = "L_GRP_NM"
        dataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.c02037BRIVIVEL140F010.DefaultCellStyle = dataGridViewCellStyle4
        Me.c02037BRIVIVEL140F010.HeaderText = "大分類"
        Me.c02037BRIVIVEL140F010.Name = "c02037BRIVIVEL140F010"
        Me.c02037BRIVIVEL140F010.ReadOnly = True
        Me.c02037BRIVIVEL140F010.Width = 226
        '
        'tpg039BRIVIVEL140F010
        '
        Me.tpg039BRIVIVEL140F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg039BRIVIVEL140F010.Controls.Add(Me.lbl050BRIVIVEL140F010)
        Me.tpg039BRIVIVEL140F010.Controls.Add(Me.btn049BRIVIVEL140F010)
        Me.tpg039BRIVIVEL140F010.Controls.Add(Me.grp046BRIVIVEL140F010)
        Me.tpg039BRIVIVEL140F010.Controls.Add(Me.grp040BRIVIVEL140F010)
        Me.tpg039BRIVIVEL140F010.Controls.Add(Me.lbl044BRIVIVEL140F010)
        Me.tpg039BRIVIVEL140F010.Controls.Add(Me.txt045BRIVIVEL140F010)
        Me.tpg039BRIVIVEL140F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg039BRIVIVEL140F010.Name = "tpg039BRIVIVEL140F010"
        Me.tpg039BRIVIVEL140F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg039BRIVIVEL140F010.Size = New System.Drawing.Size(943, 184)
        Me.tpg039BRIVIVEL140F010.TabIndex = 3
        Me.tpg039BRIVIVEL140F010.Text = "複数文字列検索"
        '
        'lbl050BRIVIVEL140F010
        '
        Me.lbl050BRIVIVEL140F010.Location = New System.Drawing.Point(448, 36)
        Me.lbl050BRIVIVEL140F010.Name = "lbl050BRIVIVEL140F010"
        Me.lbl050BRIVIVEL140F010.Size = New System.Drawing.Size(468, 54)
        Me.lbl050BRIVIVEL140F010.TabIndex = 5
        Me.lbl050BRIVIVEL140F010.Text = "文字列の間は１つのスペースで区切って検索してください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "例：糖尿 高血圧"
        '
        'btn049BRIVIVEL140F010
        '
        Me.btn049BRIVIVEL140F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn049BRIVIVEL140F010.Location = New System.Drawing.Point(432, 115)
        Me.btn049BRIVIVEL140F010.Name = "btn049BRIVIVEL140F010"
        Me.btn049BRIVIVEL140F010.Size = New System.Drawing.Size(85, 40)
        Me.btn049BRIVIVEL140F010.TabIndex = 4
        Me.btn049BRIVIVEL140F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn049BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'grp046BRIVIVEL140F010
        '
        Me.grp046BRIVIVEL140F010.Controls.Add(Me.rdo048BRIVIVEL140F010)
        Me.grp046BRIVIVEL140F010.Controls.Add(Me.rdo047BRIVIVEL140F010)
        Me.grp046BRIVIVEL140F010.Location = New System.Drawing.Point(77, 69)
        Me.grp046BRIVIVEL140F010.Name = "grp046BRIVIVEL140F010"
        Me.grp046BRIVIVEL140F010.Size = New System.Drawing.Size(268, 40)
        Me.grp046BRIVIVEL140F010.TabIndex = 3
        Me.grp046BRIVIVEL140F010.TabStop = False
        Me.grp046BRIVIVEL140F010.Text = "検索方法"
        '
        'rdo048BRIVIVEL140F010
        '
        Me.rdo048BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo048BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo048BRIVIVEL140F010.LinkControls = New String() {"txt045BRIVIVEL140F010"}
        Me.rdo048BRIVIVEL140F010.Location = New System.Drawing.Point(120, 16)
        Me.rdo048BRIVIVEL140F010.Name = "rdo048BRIVIVEL140F010"
        Me.rdo048BRIVIVEL140F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo048BRIVIVEL140F010.TabIndex = 1
        Me.rdo048BRIVIVEL140F010.Text = "ＯＲ"
        Me.rdo048BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo047BRIVIVEL140F010
        '
        Me.rdo047BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo047BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo047BRIVIVEL140F010.LinkControls = New String() {"txt045BRIVIVEL140F010"}
        Me.rdo047BRIVIVEL140F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo047BRIVIVEL140F010.Name = "rdo047BRIVIVEL140F010"
        Me.rdo047BRIVIVEL140F010.Size = New System.Drawing.Size(73, 19)
        Me.rdo047BRIVIVEL140F010.TabIndex = 0
        Me.rdo047BRIVIVEL140F010.Text = "ＡＮＤ"
        Me.rdo047BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'grp040BRIVIVEL140F010
        '
        Me.grp040BRIVIVEL140F010.Controls.Add(Me.rdo043BRIVIVEL140F010)
        Me.grp040BRIVIVEL140F010.Controls.Add(Me.rdo042BRIVIVEL140F010)
        Me.grp040BRIVIVEL140F010.Controls.Add(Me.rdo041BRIVIVEL140F010)
        Me.grp040BRIVIVEL140F010.Location = New System.Drawing.Point(77, 5)
        Me.grp040BRIVIVEL140F010.Name = "grp040BRIVIVEL140F010"
        Me.grp040BRIVIVEL140F010.Size = New System.Drawing.Size(328, 40)
        Me.grp040BRIVIVEL140F010.TabIndex = 0
        Me.grp040BRIVIVEL140F010.TabStop = False
        Me.grp040BRIVIVEL140F010.Text = "検索種類"
        '
        'rdo043BRIVIVEL140F010
        '
        Me.rdo043BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo043BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo043BRIVIVEL140F010.LinkControls = New String() {"txt045BRIVIVEL140F010"}
        Me.rdo043BRIVIVEL140F010.Location = New System.Drawing.Point(217, 16)
        Me.rdo043BRIVIVEL140F010.Name = "rdo043BRIVIVEL140F010"
        Me.rdo043BRIVIVEL140F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo043BRIVIVEL140F010.TabIndex = 2
        Me.rdo043BRIVIVEL140F010.TabStop = True
        Me.rdo043BRIVIVEL140F010.Text = "学会英名"
        Me.rdo043BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo042BRIVIVEL140F010
        '
        Me.rdo042BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo042BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo042BRIVIVEL140F010.LinkControls = New String() {"txt045BRIVIVEL140F010"}
        Me.rdo042BRIVIVEL140F010.Location = New System.Drawing.Point(120, 16)
        Me.rdo042BRIVIVEL140F010.Name = "rdo042BRIVIVEL140F010"
        Me.rdo042BRIVIVEL140F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo042BRIVIVEL140F010.TabIndex = 1
        Me.rdo042BRIVIVEL140F010.TabStop = True
        Me.rdo042BRIVIVEL140F010.Text = "漢字検索"
        Me.rdo042BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'rdo041BRIVIVEL140F010
        '
        Me.rdo041BRIVIVEL140F010.BackColorLinkControls = New String(-1) {}
        Me.rdo041BRIVIVEL140F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo041BRIVIVEL140F010.LinkControls = New String() {"txt045BRIVIVEL140F010"}
        Me.rdo041BRIVIVEL140F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo041BRIVIVEL140F010.Name = "rdo041BRIVIVEL140F010"
        Me.rdo041BRIVIVEL140F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo041BRIVIVEL140F010.TabIndex = 0
        Me.rdo041BRIVIVEL140F010.TabStop = True
        Me.rdo041BRIVIVEL140F010.Text = "カナ検索"
        Me.rdo041BRIVIVEL140F010.UseVisualStyleBackColor = True
        '
        'lbl044BRIVIVEL140F010
        '
        Me.lbl044BRIVIVEL140F010.Location = New System.Drawing.Point(5, 50)
        Me.lbl044BRIVIVEL140F010.Name = "lbl044BRIVIVEL140F010"
        Me.lbl044BRIVIVEL140F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl044BRIVIVEL140F010.TabIndex = 1
        Me.lbl044BRIVIVEL140F010.Text = "検索文字"
        '
        'txt045BRIVIVEL140F010
        '
        Me.txt045BRIVIVEL140F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt045BRIVIVEL140F010.Location = New System.Drawing.Point(77, 46)
        Me.txt045BRIVIVEL140F010.MaxLength = 200
        Me.txt045BRIVIVEL140F010.Name = "txt045BRIVIVEL140F010"
        Me.txt045BRIVIVEL140F010.Size = New System.Drawing.Size(366, 22)
        Me.txt045BRIVIVEL140F010.TabIndex = 2
        '
        'dgv051BRIVIVEL140F010
        '
        Me.dgv051BRIVIVEL140F010.AllowUserToAddRows = False
        Me.dgv051BRIVIVEL140F010.AllowUserToDeleteRows = False
        Me.dgv051BRIVIVEL140F010.AllowUserToResizeRows = False
        Me.dgv051BRIVIVEL140F010.ColumnHeadersHeight = 21
        Me.dgv051BRIVIVEL140F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv051BRIVIVEL140F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01051BRIVIVEL140F010, Me.c02051BRIVIVEL140F010, Me.c03051BRIVIVEL140F010, Me.c04051BRIVIVEL140F010, Me.c05051BRIVIVEL140F010, Me.c06051BRIVIVEL140F010, Me.c07051BRIVIVEL140F010})
        Me.dgv051BRIVIVEL140F010.EnableHeadersVisualStyles = False
        Me.dgv051BRIVIVEL140F010.Location = New System.Drawing.Point(3, 315)
        Me.dgv051BRIVIVEL140F010.MultiSelect = False
        Me.dgv051BRIVIVEL140F010.Name = "dgv051BRIVIVEL140F010"
        Me.dgv051BRIVIVEL140F010.ReadOnly = True
        Me.dgv051BRIVIVEL140F010.RowHeadersVisible = False
        dataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv051BRIVIVEL140F010.RowsDefaultCellStyle = dataGridViewCellStyle5
        Me.dgv051BRIVIVEL140F010.RowTemplate.Height = 21
        Me.dgv051BRIVIVEL140F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv051BRIVIVEL140F010.Size = New System.Drawing.Size(946, 223)
        Me.dgv051BRIVIVEL140F010.StandardTab = True
        Me.dgv051BRIVIVEL140F010.TabIndex = 5
        '
        'c01051BRIVIVEL140F010
        '
        Me.c01051BRIVIVEL140F010.DataPropertyName = "ICD9CM1_CD"
        dataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.c01051BRIVIVEL140F010.DefaultCellStyle = dataGridViewCellStyle6
        Me.c01051BRIVIVEL140F010.HeaderText = "ICD9CM"
        Me.c01051BRIVIVEL140F010.Name = "c01051BRIVIVEL140F010"
        Me.c01051BRIVIVEL140F010.ReadOnly = True
        Me.c01051BRIVIVEL140F010.Width = 60
        '
        'c02051BRIVIVEL140F010
        '
        Me.c02051BRIVIVEL140F010.DataPropertyName = "OPE_KANJI"
        Me.c02051BRIVIVEL140F010.HeaderText = "手術等"
        Me.c02051BRIVIVEL140F010.Name = "c02051BRIVIVEL140F010"
        Me.c02051BRIVIVEL140F010.ReadOnly = True
        Me.c02051BRIVIVEL140F010.Width = 489
        '
        'c03051BRIVIVEL140F010
        '
        Me.c03051BRIVIVEL140F010.DataPropertyName = "MNG_DIV"
        Me.c03051BRIVIVEL140F010.HeaderText = "記"
        Me.c03051BRIVIVEL140F010.Name = "c03051BRIVIVEL140F010"
        Me.c03051BRIVIVEL140F010.ReadOnly = True
        Me.c03051BRIVIVEL140F010.Width = 30
        '
        'c04051BRIVIVEL140F010
        '
        Me.c04051BRIVIVEL140F010.DataPropertyName = "MNG_NO"
        Me.c04051BRIVIVEL140F010.FillWeight = 95.0!
        Me.c04051BRIVIVEL140F010.HeaderText = "管理番号"
        Me.c04051BRIVIVEL140F010.Name = C_MNG_NO
        Me.c04051BRIVIVEL140F010.ReadOnly = True
        Me.c04051BRIVIVEL140F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c04051BRIVIVEL140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.c04051BRIVIVEL140F010.Width = 95
        '
        'c05051BRIVIVEL140F010
        '
        Me.c05051BRIVIVEL140F010.DataPropertyName = "RECEIPT_CD"
        Me.c05051BRIVIVEL140F010.HeaderText = "レセ電算"
        Me.c05051BRIVIVEL140F010.Name = "c05051BRIVIVEL140F010"
        Me.c05051BRIVIVEL140F010.ReadOnly = True
        Me.c05051BRIVIVEL140F010.Width = 126
        '
        'c06051BRIVIVEL140F010
        '
        Me.c06051BRIVIVEL140F010.DataPropertyName = "K_CD"
        Me.c06051BRIVIVEL140F010.HeaderText = "点数表コード"
        Me.c06051BRIVIVEL140F010.Name = "c06051BRIVIVEL140F010"
        Me.c06051BRIVIVEL140F010.ReadOnly = True
        Me.c06051BRIVIVEL140F010.Width = 126
        '
        'c07051BRIVIVEL140F010
        '
        Me.c07051BRIVIVEL140F010.DataPropertyName = "OPE_KNM"
        Me.c07051BRIVIVEL140F010.HeaderText = "手術カナ"
        Me.c07051BRIVIVEL140F010.Name = "c07051BRIVIVEL140F010"
        Me.c07051BRIVIVEL140F010.ReadOnly = True
        Me.c07051BRIVIVEL140F010.Visible = False
        Me.c07051BRIVIVEL140F010.Width = 108
        '
        'lbl052BRIVIVEL140F010
        '
        Me.lbl052BRIVIVEL140F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl052BRIVIVEL140F010.ForeColor = System.Drawing.Color.Red
        Me.lbl052BRIVIVEL140F010.Location = New System.Drawing.Point(4, 540)
        Me.lbl052BRIVIVEL140F010.Name = "lbl052BRIVIVEL140F010"
        Me.lbl052BRIVIVEL140F010.Size = New System.Drawing.Size(245, 21)
        Me.lbl052BRIVIVEL140F010.TabIndex = 6
        Me.lbl052BRIVIVEL140F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl053BRIVIVEL140F010
        '
        Me.lbl053BRIVIVEL140F010.Location = New System.Drawing.Point(723, 541)
        Me.lbl053BRIVIVEL140F010.Name = "lbl053BRIVIVEL140F010"
        Me.lbl053BRIVIVEL140F010.Size = New System.Drawing.Size(200, 15)
        Me.lbl053BRIVIVEL140F010.TabIndex = 7
        Me.lbl053BRIVIVEL140F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl054BRIVIVEL140F010
        '
        Me.lbl054BRIVIVEL140F010.Location = New System.Drawing.Point(925, 540)
        Me.lbl054BRIVIVEL140F010.Name = "lbl054BRIVIVEL140F010"
        Me.lbl054BRIVIVEL140F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl054BRIVIVEL140F010.TabIndex = 8
        Me.lbl054BRIVIVEL140F010.Text = "件"
        '
        'lbl055BRIVIVEL140F010
        '
        Me.lbl055BRIVIVEL140F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl055BRIVIVEL140F010.Location = New System.Drawing.Point(5, 566)
        Me.lbl055BRIVIVEL140F010.Name = "lbl055BRIVIVEL140F010"
        Me.lbl055BRIVIVEL140F010.Size = New System.Drawing.Size(19, 20)
        Me.lbl055BRIVIVEL140F010.TabIndex = 9
        Me.lbl055BRIVIVEL140F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl056BRIVIVEL140F010
        '
        Me.lbl056BRIVIVEL140F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl056BRIVIVEL140F010.Location = New System.Drawing.Point(28, 566)
        Me.lbl056BRIVIVEL140F010.Name = "lbl056BRIVIVEL140F010"
        Me.lbl056BRIVIVEL140F010.Size = New System.Drawing.Size(81, 20)
        Me.lbl056BRIVIVEL140F010.TabIndex = 11
        Me.lbl056BRIVIVEL140F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl057BRIVIVEL140F010
        '
        Me.lbl057BRIVIVEL140F010.AutoEllipsis = True
        Me.lbl057BRIVIVEL140F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl057BRIVIVEL140F010.Location = New System.Drawing.Point(114, 566)
        Me.lbl057BRIVIVEL140F010.Name = "lbl057BRIVIVEL140F010"
        Me.lbl057BRIVIVEL140F010.Size = New System.Drawing.Size(834, 20)
        Me.lbl057BRIVIVEL140F010.TabIndex = 10
        Me.lbl057BRIVIVEL140F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BRIVIVEL140F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(956, 616)
        Me.Controls.Add(Me.lbl057BRIVIVEL140F010)
        Me.Controls.Add(Me.lbl056BRIVIVEL140F010)
        Me.Controls.Add(Me.lbl055BRIVIVEL140F010)
        Me.Controls.Add(Me.lbl054BRIVIVEL140F010)
        Me.Controls.Add(Me.dgv051BRIVIVEL140F010)
        Me.Controls.Add(Me.lbl053BRIVIVEL140F010)
        Me.Controls.Add(Me.lbl052BRIVIVEL140F010)
        Me.Controls.Add(Me.tab020BRIVIVEL140F010)
        Me.Controls.Add(Me.chk019BRIVIVEL140F010)
        Me.Controls.Add(Me.grp013BRIVIVEL140F010)
        Me.Controls.Add(Me.grp009BRIVIVEL140F010)
        Me.Name = "BRIVIVEL140F010"
        Me.Text = "手術名等検索"
        Me.Title = "手 術 名 等 検 索"
        Me.Controls.SetChildIndex(Me.grp009BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.grp013BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.chk019BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.tab020BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.lbl052BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.lbl053BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.dgv051BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.lbl054BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.lbl055BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.lbl056BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.lbl057BRIVIVEL140F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.grp009BRIVIVEL140F010.ResumeLayout(False)
        Me.grp013BRIVIVEL140F010.ResumeLayout(False)
        Me.tab020BRIVIVEL140F010.ResumeLayout(False)
        Me.tpg021BRIVIVEL140F010.ResumeLayout(False)
        Me.tpg021BRIVIVEL140F010.PerformLayout()
        Me.grp022BRIVIVEL140F010.ResumeLayout(False)
        Me.tpg036BRIVIVEL140F010.ResumeLayout(False)
        CType(Me.dgv038BRIVIVEL140F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv037BRIVIVEL140F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg039BRIVIVEL140F010.ResumeLayout(False)
        Me.tpg039BRIVIVEL140F010.PerformLayout()
        Me.grp046BRIVIVEL140F010.ResumeLayout(False)
        Me.grp040BRIVIVEL140F010.ResumeLayout(False)
        CType(Me.dgv051BRIVIVEL140F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
