Partial Class BRIVIVEL110F010
    Inherits BRIVIVEL000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl001BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.cmb002BRIVIVEL110F010 = New System.Windows.Forms.ComboBox()
        Me.btn003BRIVIVEL110F010 = New System.Windows.Forms.Button()
        Me.btn004BRIVIVEL110F010 = New System.Windows.Forms.Button()
        Me.btn005BRIVIVEL110F010 = New System.Windows.Forms.Button()
        Me.btn006BRIVIVEL110F010 = New System.Windows.Forms.Button()
        Me.grp007BRIVIVEL110F010 = New System.Windows.Forms.GroupBox()
        Me.rdo010BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo009BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo008BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.grp011BRIVIVEL110F010 = New System.Windows.Forms.GroupBox()
        Me.chk016BRIVIVEL110F010 = New TELREMEX.BT_CheckBox()
        Me.chk015BRIVIVEL110F010 = New TELREMEX.BT_CheckBox()
        Me.chk014BRIVIVEL110F010 = New TELREMEX.BT_CheckBox()
        Me.chk013BRIVIVEL110F010 = New TELREMEX.BT_CheckBox()
        Me.chk012BRIVIVEL110F010 = New TELREMEX.BT_CheckBox()
        Me.chk017BRIVIVEL110F010 = New TELREMEX.BT_CheckBox()
        Me.tab018BRIVIVEL110F010 = New System.Windows.Forms.TabControl()
        Me.tpg019BRIVIVEL110F010 = New System.Windows.Forms.TabPage()
        Me.lbl031BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.lik032BRIVIVEL110F010 = New TELREMEX.BT_Like()
        Me.btn033BRIVIVEL110F010 = New System.Windows.Forms.Button()
        Me.chk030BRIVIVEL110F010 = New TELREMEX.BT_CheckBox()
        Me.txt029BRIVIVEL110F010 = New TELREMEX.BT_TextBox()
        Me.lbl028BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.grp020BRIVIVEL110F010 = New System.Windows.Forms.GroupBox()
        Me.rdo027BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo026BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo025BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo024BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo023BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo022BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo021BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.tpg034BRIVIVEL110F010 = New System.Windows.Forms.TabPage()
        Me.dgv036BRIVIVEL110F010 = New System.Windows.Forms.DataGridView()
        Me.c01036BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02036BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03036BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv035BRIVIVEL110F010 = New System.Windows.Forms.DataGridView()
        Me.c01035BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02035BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpg037BRIVIVEL110F010 = New System.Windows.Forms.TabPage()
        Me.lbl043BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.lik044BRIVIVEL110F010 = New TELREMEX.BT_Like()
        Me.btn045BRIVIVEL110F010 = New System.Windows.Forms.Button()
        Me.dgv046BRIVIVEL110F010 = New System.Windows.Forms.DataGridView()
        Me.c01046BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02046BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt042BRIVIVEL110F010 = New TELREMEX.BT_TextBox()
        Me.lbl041BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.grp038BRIVIVEL110F010 = New System.Windows.Forms.GroupBox()
        Me.rdo040BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo039BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.tpg047BRIVIVEL110F010 = New System.Windows.Forms.TabPage()
        Me.btn057BRIVIVEL110F010 = New System.Windows.Forms.Button()
        Me.lbl058BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.grp054BRIVIVEL110F010 = New System.Windows.Forms.GroupBox()
        Me.rdo056BRIVIVEL110F010 = New System.Windows.Forms.RadioButton()
        Me.rdo055BRIVIVEL110F010 = New System.Windows.Forms.RadioButton()
        Me.txt053BRIVIVEL110F010 = New TELREMEX.BT_TextBox()
        Me.lbl052BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.grp048BRIVIVEL110F010 = New System.Windows.Forms.GroupBox()
        Me.rdo051BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo050BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo049BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.rdo042BRIVIVEL110F010 = New TELREMEX.BT_RadioButton()
        Me.dgv059BRIVIVEL110F010 = New System.Windows.Forms.DataGridView()
        Me.c01059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c06059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13059BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl060BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.lbl061BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.lbl062BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.lbl063BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.lbl064BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.lbl065BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.lbl066BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.lbl067BRIVIVEL110F010 = New System.Windows.Forms.Label()
        Me.dgv068BRIVIVEL110F010 = New System.Windows.Forms.DataGridView()
        Me.c02068BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c01068BRIVIVEL110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn069BRIVIVEL110F010 = New System.Windows.Forms.Button()
        Me.btn070BRIVIVEL110F010 = New System.Windows.Forms.Button()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.grp007BRIVIVEL110F010.SuspendLayout()
        Me.grp011BRIVIVEL110F010.SuspendLayout()
        Me.tab018BRIVIVEL110F010.SuspendLayout()
        Me.tpg019BRIVIVEL110F010.SuspendLayout()
        Me.grp020BRIVIVEL110F010.SuspendLayout()
        Me.tpg034BRIVIVEL110F010.SuspendLayout()
        CType(Me.dgv036BRIVIVEL110F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv035BRIVIVEL110F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg037BRIVIVEL110F010.SuspendLayout()
        CType(Me.dgv046BRIVIVEL110F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp038BRIVIVEL110F010.SuspendLayout()
        Me.tpg047BRIVIVEL110F010.SuspendLayout()
        Me.grp054BRIVIVEL110F010.SuspendLayout()
        Me.grp048BRIVIVEL110F010.SuspendLayout()
        CType(Me.dgv059BRIVIVEL110F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv068BRIVIVEL110F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(862, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(771, 7)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002BRIVIVEL000F010.Text = "病 名 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn006BRIVIVEL110F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn005BRIVIVEL110F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn004BRIVIVEL110F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn003BRIVIVEL110F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.cmb002BRIVIVEL110F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.lbl001BRIVIVEL110F010)
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(954, 55)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl001BRIVIVEL110F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.cmb002BRIVIVEL110F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn003BRIVIVEL110F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL110F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL110F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn006BRIVIVEL110F010, 0)
        '
        'lbl001BRIVIVEL110F010
        '
        Me.lbl001BRIVIVEL110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001BRIVIVEL110F010.ForeColor = System.Drawing.Color.Transparent
        Me.lbl001BRIVIVEL110F010.Location = New System.Drawing.Point(479, 11)
        Me.lbl001BRIVIVEL110F010.Name = "lbl001BRIVIVEL110F010"
        Me.lbl001BRIVIVEL110F010.Size = New System.Drawing.Size(109, 15)
        Me.lbl001BRIVIVEL110F010.TabIndex = 0
        Me.lbl001BRIVIVEL110F010.Text = "日本語病名を"
        '
        'cmb002BRIVIVEL110F010
        '
        Me.cmb002BRIVIVEL110F010.BackColor = System.Drawing.Color.White
        Me.cmb002BRIVIVEL110F010.DisplayMember = "OVERWRITE_NM"
        Me.cmb002BRIVIVEL110F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb002BRIVIVEL110F010.FormattingEnabled = True
        Me.cmb002BRIVIVEL110F010.Location = New System.Drawing.Point(590, 7)
        Me.cmb002BRIVIVEL110F010.Name = "cmb002BRIVIVEL110F010"
        Me.cmb002BRIVIVEL110F010.Size = New System.Drawing.Size(120, 23)
        Me.cmb002BRIVIVEL110F010.TabIndex = 0
        Me.cmb002BRIVIVEL110F010.TabStop = False
        Me.cmb002BRIVIVEL110F010.ValueMember = "OVERWRITE_CD"
        '
        'btn003BRIVIVEL110F010
        '
        Me.btn003BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn003BRIVIVEL110F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn003BRIVIVEL110F010.Location = New System.Drawing.Point(717, 15)
        Me.btn003BRIVIVEL110F010.Name = "btn003BRIVIVEL110F010"
        Me.btn003BRIVIVEL110F010.Size = New System.Drawing.Size(24, 24)
        Me.btn003BRIVIVEL110F010.TabIndex = 0
        Me.btn003BRIVIVEL110F010.TabStop = False
        Me.btn003BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'btn004BRIVIVEL110F010
        '
        Me.btn004BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004BRIVIVEL110F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn004BRIVIVEL110F010.Location = New System.Drawing.Point(741, 15)
        Me.btn004BRIVIVEL110F010.Name = "btn004BRIVIVEL110F010"
        Me.btn004BRIVIVEL110F010.Size = New System.Drawing.Size(24, 24)
        Me.btn004BRIVIVEL110F010.TabIndex = 0
        Me.btn004BRIVIVEL110F010.TabStop = False
        Me.btn004BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'btn005BRIVIVEL110F010
        '
        Me.btn005BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005BRIVIVEL110F010.Location = New System.Drawing.Point(771, 7)
        Me.btn005BRIVIVEL110F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn005BRIVIVEL110F010.Name = "btn005BRIVIVEL110F010"
        Me.btn005BRIVIVEL110F010.Size = New System.Drawing.Size(85, 40)
        Me.btn005BRIVIVEL110F010.TabIndex = 0
        Me.btn005BRIVIVEL110F010.TabStop = False
        Me.btn005BRIVIVEL110F010.Text = "CSV出力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&A)"
        Me.btn005BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'btn006BRIVIVEL110F010
        '
        Me.btn006BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn006BRIVIVEL110F010.Location = New System.Drawing.Point(771, 7)
        Me.btn006BRIVIVEL110F010.Name = "btn006BRIVIVEL110F010"
        Me.btn006BRIVIVEL110F010.Size = New System.Drawing.Size(85, 40)
        Me.btn006BRIVIVEL110F010.TabIndex = 0
        Me.btn006BRIVIVEL110F010.TabStop = False
        Me.btn006BRIVIVEL110F010.Text = "追加" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btn006BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'grp007BRIVIVEL110F010
        '
        Me.grp007BRIVIVEL110F010.Controls.Add(Me.rdo010BRIVIVEL110F010)
        Me.grp007BRIVIVEL110F010.Controls.Add(Me.rdo009BRIVIVEL110F010)
        Me.grp007BRIVIVEL110F010.Controls.Add(Me.rdo008BRIVIVEL110F010)
        Me.grp007BRIVIVEL110F010.Location = New System.Drawing.Point(3, 50)
        Me.grp007BRIVIVEL110F010.Name = "grp007BRIVIVEL110F010"
        Me.grp007BRIVIVEL110F010.Size = New System.Drawing.Size(300, 32)
        Me.grp007BRIVIVEL110F010.TabIndex = 0
        Me.grp007BRIVIVEL110F010.TabStop = False
        '
        'rdo010BRIVIVEL110F010
        '
        Me.rdo010BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo010BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo010BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.rdo010BRIVIVEL110F010.Location = New System.Drawing.Point(222, 10)
        Me.rdo010BRIVIVEL110F010.Name = "rdo010BRIVIVEL110F010"
        Me.rdo010BRIVIVEL110F010.Size = New System.Drawing.Size(73, 19)
        Me.rdo010BRIVIVEL110F010.TabIndex = 2
        Me.rdo010BRIVIVEL110F010.TabStop = True
        Me.rdo010BRIVIVEL110F010.Text = "すべて"
        Me.rdo010BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo009BRIVIVEL110F010
        '
        Me.rdo009BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo009BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo009BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.rdo009BRIVIVEL110F010.Location = New System.Drawing.Point(93, 10)
        Me.rdo009BRIVIVEL110F010.Name = "rdo009BRIVIVEL110F010"
        Me.rdo009BRIVIVEL110F010.Size = New System.Drawing.Size(121, 19)
        Me.rdo009BRIVIVEL110F010.TabIndex = 1
        Me.rdo009BRIVIVEL110F010.TabStop = True
        Me.rdo009BRIVIVEL110F010.Text = "U:ユーザ作成"
        Me.rdo009BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo008BRIVIVEL110F010
        '
        Me.rdo008BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo008BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo008BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.rdo008BRIVIVEL110F010.Location = New System.Drawing.Point(10, 10)
        Me.rdo008BRIVIVEL110F010.Name = "rdo008BRIVIVEL110F010"
        Me.rdo008BRIVIVEL110F010.Size = New System.Drawing.Size(73, 19)
        Me.rdo008BRIVIVEL110F010.TabIndex = 0
        Me.rdo008BRIVIVEL110F010.TabStop = True
        Me.rdo008BRIVIVEL110F010.Text = "F:標準"
        Me.rdo008BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'grp011BRIVIVEL110F010
        '
        Me.grp011BRIVIVEL110F010.Controls.Add(Me.chk016BRIVIVEL110F010)
        Me.grp011BRIVIVEL110F010.Controls.Add(Me.chk015BRIVIVEL110F010)
        Me.grp011BRIVIVEL110F010.Controls.Add(Me.chk014BRIVIVEL110F010)
        Me.grp011BRIVIVEL110F010.Controls.Add(Me.chk013BRIVIVEL110F010)
        Me.grp011BRIVIVEL110F010.Controls.Add(Me.chk012BRIVIVEL110F010)
        Me.grp011BRIVIVEL110F010.Location = New System.Drawing.Point(303, 50)
        Me.grp011BRIVIVEL110F010.Name = "grp011BRIVIVEL110F010"
        Me.grp011BRIVIVEL110F010.Size = New System.Drawing.Size(651, 32)
        Me.grp011BRIVIVEL110F010.TabIndex = 1
        Me.grp011BRIVIVEL110F010.TabStop = False
        '
        'chk016BRIVIVEL110F010
        '
        Me.chk016BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.chk016BRIVIVEL110F010.Location = New System.Drawing.Point(522, 10)
        Me.chk016BRIVIVEL110F010.Name = "chk016BRIVIVEL110F010"
        Me.chk016BRIVIVEL110F010.Size = New System.Drawing.Size(122, 19)
        Me.chk016BRIVIVEL110F010.TabIndex = 4
        Me.chk016BRIVIVEL110F010.Text = "頻度５"
        Me.chk016BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'chk015BRIVIVEL110F010
        '
        Me.chk015BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.chk015BRIVIVEL110F010.Location = New System.Drawing.Point(393, 10)
        Me.chk015BRIVIVEL110F010.Name = "chk015BRIVIVEL110F010"
        Me.chk015BRIVIVEL110F010.Size = New System.Drawing.Size(122, 19)
        Me.chk015BRIVIVEL110F010.TabIndex = 3
        Me.chk015BRIVIVEL110F010.Text = "頻度４"
        Me.chk015BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'chk014BRIVIVEL110F010
        '
        Me.chk014BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.chk014BRIVIVEL110F010.Location = New System.Drawing.Point(265, 10)
        Me.chk014BRIVIVEL110F010.Name = "chk014BRIVIVEL110F010"
        Me.chk014BRIVIVEL110F010.Size = New System.Drawing.Size(122, 19)
        Me.chk014BRIVIVEL110F010.TabIndex = 2
        Me.chk014BRIVIVEL110F010.Text = "頻度３"
        Me.chk014BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'chk013BRIVIVEL110F010
        '
        Me.chk013BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.chk013BRIVIVEL110F010.Location = New System.Drawing.Point(136, 10)
        Me.chk013BRIVIVEL110F010.Name = "chk013BRIVIVEL110F010"
        Me.chk013BRIVIVEL110F010.Size = New System.Drawing.Size(122, 19)
        Me.chk013BRIVIVEL110F010.TabIndex = 1
        Me.chk013BRIVIVEL110F010.Text = "頻度２"
        Me.chk013BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'chk012BRIVIVEL110F010
        '
        Me.chk012BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.chk012BRIVIVEL110F010.Location = New System.Drawing.Point(7, 10)
        Me.chk012BRIVIVEL110F010.Name = "chk012BRIVIVEL110F010"
        Me.chk012BRIVIVEL110F010.Size = New System.Drawing.Size(122, 19)
        Me.chk012BRIVIVEL110F010.TabIndex = 0
        Me.chk012BRIVIVEL110F010.Text = "頻度１"
        Me.chk012BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'chk017BRIVIVEL110F010
        '
        Me.chk017BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.chk017BRIVIVEL110F010.Location = New System.Drawing.Point(12, 83)
        Me.chk017BRIVIVEL110F010.Name = "chk017BRIVIVEL110F010"
        Me.chk017BRIVIVEL110F010.Size = New System.Drawing.Size(122, 19)
        Me.chk017BRIVIVEL110F010.TabIndex = 2
        Me.chk017BRIVIVEL110F010.Text = "非表示を表示"
        Me.chk017BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'tab018BRIVIVEL110F010
        '
        Me.tab018BRIVIVEL110F010.Controls.Add(Me.tpg019BRIVIVEL110F010)
        Me.tab018BRIVIVEL110F010.Controls.Add(Me.tpg034BRIVIVEL110F010)
        Me.tab018BRIVIVEL110F010.Controls.Add(Me.tpg037BRIVIVEL110F010)
        Me.tab018BRIVIVEL110F010.Controls.Add(Me.tpg047BRIVIVEL110F010)
        Me.tab018BRIVIVEL110F010.Location = New System.Drawing.Point(3, 102)
        Me.tab018BRIVIVEL110F010.Name = "tab018BRIVIVEL110F010"
        Me.tab018BRIVIVEL110F010.SelectedIndex = 0
        Me.tab018BRIVIVEL110F010.Size = New System.Drawing.Size(950, 212)
        Me.tab018BRIVIVEL110F010.TabIndex = 3
        '
        'tpg019BRIVIVEL110F010
        '
        Me.tpg019BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg019BRIVIVEL110F010.Controls.Add(Me.lbl031BRIVIVEL110F010)
        Me.tpg019BRIVIVEL110F010.Controls.Add(Me.lik032BRIVIVEL110F010)
        Me.tpg019BRIVIVEL110F010.Controls.Add(Me.btn033BRIVIVEL110F010)
        Me.tpg019BRIVIVEL110F010.Controls.Add(Me.chk030BRIVIVEL110F010)
        Me.tpg019BRIVIVEL110F010.Controls.Add(Me.txt029BRIVIVEL110F010)
        Me.tpg019BRIVIVEL110F010.Controls.Add(Me.lbl028BRIVIVEL110F010)
        Me.tpg019BRIVIVEL110F010.Controls.Add(Me.grp020BRIVIVEL110F010)
        Me.tpg019BRIVIVEL110F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg019BRIVIVEL110F010.Name = "tpg019BRIVIVEL110F010"
        Me.tpg019BRIVIVEL110F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg019BRIVIVEL110F010.Size = New System.Drawing.Size(942, 183)
        Me.tpg019BRIVIVEL110F010.TabIndex = 0
        Me.tpg019BRIVIVEL110F010.Text = "　　検索　　"
        '
        'lbl031BRIVIVEL110F010
        '
        Me.lbl031BRIVIVEL110F010.Location = New System.Drawing.Point(663, 140)
        Me.lbl031BRIVIVEL110F010.Name = "lbl031BRIVIVEL110F010"
        Me.lbl031BRIVIVEL110F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl031BRIVIVEL110F010.TabIndex = 4
        Me.lbl031BRIVIVEL110F010.Text = "検索方法"
        Me.lbl031BRIVIVEL110F010.Visible = False
        '
        'lik032BRIVIVEL110F010
        '
        Me.lik032BRIVIVEL110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik032BRIVIVEL110F010.LinkNextFocusControl = "txt029BRIVIVEL110F010"
        Me.lik032BRIVIVEL110F010.Location = New System.Drawing.Point(77, 69)
        Me.lik032BRIVIVEL110F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik032BRIVIVEL110F010.Name = "lik032BRIVIVEL110F010"
        Me.lik032BRIVIVEL110F010.Size = New System.Drawing.Size(193, 22)
        Me.lik032BRIVIVEL110F010.TabIndex = 5
        Me.lik032BRIVIVEL110F010.TabStop = False
        '
        'btn033BRIVIVEL110F010
        '
        Me.btn033BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn033BRIVIVEL110F010.Location = New System.Drawing.Point(432, 115)
        Me.btn033BRIVIVEL110F010.Name = "btn033BRIVIVEL110F010"
        Me.btn033BRIVIVEL110F010.Size = New System.Drawing.Size(85, 40)
        Me.btn033BRIVIVEL110F010.TabIndex = 6
        Me.btn033BRIVIVEL110F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn033BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'chk030BRIVIVEL110F010
        '
        Me.chk030BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.chk030BRIVIVEL110F010.Location = New System.Drawing.Point(707, 47)
        Me.chk030BRIVIVEL110F010.Name = "chk030BRIVIVEL110F010"
        Me.chk030BRIVIVEL110F010.Size = New System.Drawing.Size(74, 19)
        Me.chk030BRIVIVEL110F010.TabIndex = 3
        Me.chk030BRIVIVEL110F010.TabStop = False
        Me.chk030BRIVIVEL110F010.Text = "再検索"
        Me.chk030BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'txt029BRIVIVEL110F010
        '
        Me.txt029BRIVIVEL110F010.Location = New System.Drawing.Point(77, 46)
        Me.txt029BRIVIVEL110F010.MaxLength = 200
        Me.txt029BRIVIVEL110F010.Name = "txt029BRIVIVEL110F010"
        Me.txt029BRIVIVEL110F010.Size = New System.Drawing.Size(626, 22)
        Me.txt029BRIVIVEL110F010.TabIndex = 2
        '
        'lbl028BRIVIVEL110F010
        '
        Me.lbl028BRIVIVEL110F010.Location = New System.Drawing.Point(5, 50)
        Me.lbl028BRIVIVEL110F010.Name = "lbl028BRIVIVEL110F010"
        Me.lbl028BRIVIVEL110F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl028BRIVIVEL110F010.TabIndex = 1
        Me.lbl028BRIVIVEL110F010.Text = "検索文字"
        '
        'grp020BRIVIVEL110F010
        '
        Me.grp020BRIVIVEL110F010.Controls.Add(Me.rdo027BRIVIVEL110F010)
        Me.grp020BRIVIVEL110F010.Controls.Add(Me.rdo026BRIVIVEL110F010)
        Me.grp020BRIVIVEL110F010.Controls.Add(Me.rdo025BRIVIVEL110F010)
        Me.grp020BRIVIVEL110F010.Controls.Add(Me.rdo024BRIVIVEL110F010)
        Me.grp020BRIVIVEL110F010.Controls.Add(Me.rdo023BRIVIVEL110F010)
        Me.grp020BRIVIVEL110F010.Controls.Add(Me.rdo022BRIVIVEL110F010)
        Me.grp020BRIVIVEL110F010.Controls.Add(Me.rdo021BRIVIVEL110F010)
        Me.grp020BRIVIVEL110F010.Location = New System.Drawing.Point(77, 5)
        Me.grp020BRIVIVEL110F010.Name = "grp020BRIVIVEL110F010"
        Me.grp020BRIVIVEL110F010.Size = New System.Drawing.Size(766, 40)
        Me.grp020BRIVIVEL110F010.TabIndex = 0
        Me.grp020BRIVIVEL110F010.TabStop = False
        Me.grp020BRIVIVEL110F010.Text = "検索種類"
        '
        'rdo027BRIVIVEL110F010
        '
        Me.rdo027BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo027BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo027BRIVIVEL110F010.LinkControls = New String() {"txt029BRIVIVEL110F010"}
        Me.rdo027BRIVIVEL110F010.Location = New System.Drawing.Point(621, 16)
        Me.rdo027BRIVIVEL110F010.Name = "rdo027BRIVIVEL110F010"
        Me.rdo027BRIVIVEL110F010.Size = New System.Drawing.Size(137, 19)
        Me.rdo027BRIVIVEL110F010.TabIndex = 6
        Me.rdo027BRIVIVEL110F010.TabStop = True
        Me.rdo027BRIVIVEL110F010.Text = "レセ電算コード"
        Me.rdo027BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo026BRIVIVEL110F010
        '
        Me.rdo026BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo026BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo026BRIVIVEL110F010.LinkControls = New String() {"txt029BRIVIVEL110F010"}
        Me.rdo026BRIVIVEL110F010.Location = New System.Drawing.Point(524, 16)
        Me.rdo026BRIVIVEL110F010.Name = "rdo026BRIVIVEL110F010"
        Me.rdo026BRIVIVEL110F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo026BRIVIVEL110F010.TabIndex = 5
        Me.rdo026BRIVIVEL110F010.TabStop = True
        Me.rdo026BRIVIVEL110F010.Text = "管理番号"
        Me.rdo026BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo025BRIVIVEL110F010
        '
        Me.rdo025BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo025BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo025BRIVIVEL110F010.LinkControls = New String() {"txt029BRIVIVEL110F010"}
        Me.rdo025BRIVIVEL110F010.Location = New System.Drawing.Point(379, 16)
        Me.rdo025BRIVIVEL110F010.Name = "rdo025BRIVIVEL110F010"
        Me.rdo025BRIVIVEL110F010.Size = New System.Drawing.Size(137, 19)
        Me.rdo025BRIVIVEL110F010.TabIndex = 4
        Me.rdo025BRIVIVEL110F010.TabStop = True
        Me.rdo025BRIVIVEL110F010.Text = "院内病名コード"
        Me.rdo025BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo024BRIVIVEL110F010
        '
        Me.rdo024BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo024BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo024BRIVIVEL110F010.LinkControls = New String() {"txt029BRIVIVEL110F010"}
        Me.rdo024BRIVIVEL110F010.Location = New System.Drawing.Point(314, 16)
        Me.rdo024BRIVIVEL110F010.Name = "rdo024BRIVIVEL110F010"
        Me.rdo024BRIVIVEL110F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo024BRIVIVEL110F010.TabIndex = 3
        Me.rdo024BRIVIVEL110F010.TabStop = True
        Me.rdo024BRIVIVEL110F010.Text = "略称"
        Me.rdo024BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo023BRIVIVEL110F010
        '
        Me.rdo023BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo023BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo023BRIVIVEL110F010.LinkControls = New String() {"txt029BRIVIVEL110F010"}
        Me.rdo023BRIVIVEL110F010.Location = New System.Drawing.Point(217, 16)
        Me.rdo023BRIVIVEL110F010.Name = "rdo023BRIVIVEL110F010"
        Me.rdo023BRIVIVEL110F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo023BRIVIVEL110F010.TabIndex = 2
        Me.rdo023BRIVIVEL110F010.TabStop = True
        Me.rdo023BRIVIVEL110F010.Text = "漢字検索"
        Me.rdo023BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo022BRIVIVEL110F010
        '
        Me.rdo022BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo022BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo022BRIVIVEL110F010.LinkControls = New String() {"txt029BRIVIVEL110F010"}
        Me.rdo022BRIVIVEL110F010.Location = New System.Drawing.Point(120, 16)
        Me.rdo022BRIVIVEL110F010.Name = "rdo022BRIVIVEL110F010"
        Me.rdo022BRIVIVEL110F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo022BRIVIVEL110F010.TabIndex = 1
        Me.rdo022BRIVIVEL110F010.TabStop = True
        Me.rdo022BRIVIVEL110F010.Text = "カナ検索"
        Me.rdo022BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo021BRIVIVEL110F010
        '
        Me.rdo021BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo021BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo021BRIVIVEL110F010.LinkControls = New String() {"txt029BRIVIVEL110F010"}
        Me.rdo021BRIVIVEL110F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo021BRIVIVEL110F010.Name = "rdo021BRIVIVEL110F010"
        Me.rdo021BRIVIVEL110F010.Size = New System.Drawing.Size(105, 19)
        Me.rdo021BRIVIVEL110F010.TabIndex = 0
        Me.rdo021BRIVIVEL110F010.TabStop = True
        Me.rdo021BRIVIVEL110F010.Text = "ＩＣＤ１０"
        Me.rdo021BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'tpg034BRIVIVEL110F010
        '
        Me.tpg034BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg034BRIVIVEL110F010.Controls.Add(Me.dgv036BRIVIVEL110F010)
        Me.tpg034BRIVIVEL110F010.Controls.Add(Me.dgv035BRIVIVEL110F010)
        Me.tpg034BRIVIVEL110F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg034BRIVIVEL110F010.Name = "tpg034BRIVIVEL110F010"
        Me.tpg034BRIVIVEL110F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg034BRIVIVEL110F010.Size = New System.Drawing.Size(942, 183)
        Me.tpg034BRIVIVEL110F010.TabIndex = 1
        Me.tpg034BRIVIVEL110F010.Text = "　分類検索　"
        '
        'dgv036BRIVIVEL110F010
        '
        Me.dgv036BRIVIVEL110F010.AllowUserToAddRows = False
        Me.dgv036BRIVIVEL110F010.AllowUserToDeleteRows = False
        Me.dgv036BRIVIVEL110F010.AllowUserToResizeRows = False
        Me.dgv036BRIVIVEL110F010.ColumnHeadersHeight = 21
        Me.dgv036BRIVIVEL110F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv036BRIVIVEL110F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01036BRIVIVEL110F010, Me.c02036BRIVIVEL110F010, Me.c03036BRIVIVEL110F010})
        Me.dgv036BRIVIVEL110F010.EnableHeadersVisualStyles = False
        Me.dgv036BRIVIVEL110F010.Location = New System.Drawing.Point(312, 0)
        Me.dgv036BRIVIVEL110F010.MultiSelect = False
        Me.dgv036BRIVIVEL110F010.Name = "dgv036BRIVIVEL110F010"
        Me.dgv036BRIVIVEL110F010.ReadOnly = True
        Me.dgv036BRIVIVEL110F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv036BRIVIVEL110F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv036BRIVIVEL110F010.RowTemplate.Height = 21
        Me.dgv036BRIVIVEL110F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv036BRIVIVEL110F010.Size = New System.Drawing.Size(628, 178)
        Me.dgv036BRIVIVEL110F010.StandardTab = True
        Me.dgv036BRIVIVEL110F010.TabIndex = 1
        '
        'c01036BRIVIVEL110F010
        '
        Me.c01036BRIVIVEL110F010.DataPropertyName = "S_GRP_CD"
        Me.c01036BRIVIVEL110F010.FillWeight = 80.0!
        Me.c01036BRIVIVEL110F010.HeaderText = "コード"
        Me.c01036BRIVIVEL110F010.Name = C_S_GRP_CD
        Me.c01036BRIVIVEL110F010.ReadOnly = True
        Me.c01036BRIVIVEL110F010.Width = 80
        '
        'c02036BRIVIVEL110F010
        '
        Me.c02036BRIVIVEL110F010.DataPropertyName = "S_GRP_NM"
        Me.c02036BRIVIVEL110F010.FillWeight = 527.0!
        Me.c02036BRIVIVEL110F010.HeaderText = "小分類"
        Me.c02036BRIVIVEL110F010.Name = "c02036BRIVIVEL110F010"
        Me.c02036BRIVIVEL110F010.ReadOnly = True
        Me.c02036BRIVIVEL110F010.Width = 528
        '
        'c03036BRIVIVEL110F010
        '
        Me.c03036BRIVIVEL110F010.DataPropertyName = "L_GRP_CD"
        Me.c03036BRIVIVEL110F010.HeaderText = "大分類"
        Me.c03036BRIVIVEL110F010.Name = "c03036BRIVIVEL110F010"
        Me.c03036BRIVIVEL110F010.ReadOnly = True
        Me.c03036BRIVIVEL110F010.Visible = False
        '
        'dgv035BRIVIVEL110F010
        '
        Me.dgv035BRIVIVEL110F010.AllowUserToAddRows = False
        Me.dgv035BRIVIVEL110F010.AllowUserToDeleteRows = False
        Me.dgv035BRIVIVEL110F010.AllowUserToResizeRows = False
        Me.dgv035BRIVIVEL110F010.ColumnHeadersHeight = 21
        Me.dgv035BRIVIVEL110F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv035BRIVIVEL110F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01035BRIVIVEL110F010, Me.c02035BRIVIVEL110F010})
        Me.dgv035BRIVIVEL110F010.EnableHeadersVisualStyles = False
        Me.dgv035BRIVIVEL110F010.Location = New System.Drawing.Point(0, 0)
        Me.dgv035BRIVIVEL110F010.MultiSelect = False
        Me.dgv035BRIVIVEL110F010.Name = "dgv035BRIVIVEL110F010"
        Me.dgv035BRIVIVEL110F010.ReadOnly = True
        Me.dgv035BRIVIVEL110F010.RowHeadersVisible = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv035BRIVIVEL110F010.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgv035BRIVIVEL110F010.RowTemplate.Height = 21
        Me.dgv035BRIVIVEL110F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv035BRIVIVEL110F010.Size = New System.Drawing.Size(310, 178)
        Me.dgv035BRIVIVEL110F010.StandardTab = True
        Me.dgv035BRIVIVEL110F010.TabIndex = 0
        '
        'c01035BRIVIVEL110F010
        '
        Me.c01035BRIVIVEL110F010.DataPropertyName = "L_GRP_CD"
        Me.c01035BRIVIVEL110F010.FillWeight = 80.0!
        Me.c01035BRIVIVEL110F010.HeaderText = "コード"
        Me.c01035BRIVIVEL110F010.Name = C_L_GRP_CD
        Me.c01035BRIVIVEL110F010.ReadOnly = True
        Me.c01035BRIVIVEL110F010.Width = 80
        '
        'c02035BRIVIVEL110F010
        '
        Me.c02035BRIVIVEL110F010.DataPropertyName = "L_GRP_NM"
        Me.c02035BRIVIVEL110F010.FillWeight = 209.0!
        Me.c02035BRIVIVEL110F010.HeaderText = "大分類"
        Me.c02035BRIVIVEL110F010.Name = "c02035BRIVIVEL110F010"
        Me.c02035BRIVIVEL110F010.ReadOnly = True
        Me.c02035BRIVIVEL110F010.Width = 210
        '
        'tpg037BRIVIVEL110F010
        '
        Me.tpg037BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg037BRIVIVEL110F010.Controls.Add(Me.lbl043BRIVIVEL110F010)
        Me.tpg037BRIVIVEL110F010.Controls.Add(Me.lik044BRIVIVEL110F010)
        Me.tpg037BRIVIVEL110F010.Controls.Add(Me.btn045BRIVIVEL110F010)
        Me.tpg037BRIVIVEL110F010.Controls.Add(Me.dgv046BRIVIVEL110F010)
        Me.tpg037BRIVIVEL110F010.Controls.Add(Me.txt042BRIVIVEL110F010)
        Me.tpg037BRIVIVEL110F010.Controls.Add(Me.lbl041BRIVIVEL110F010)
        Me.tpg037BRIVIVEL110F010.Controls.Add(Me.grp038BRIVIVEL110F010)
        Me.tpg037BRIVIVEL110F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg037BRIVIVEL110F010.Name = "tpg037BRIVIVEL110F010"
        Me.tpg037BRIVIVEL110F010.Size = New System.Drawing.Size(942, 183)
        Me.tpg037BRIVIVEL110F010.TabIndex = 2
        Me.tpg037BRIVIVEL110F010.Text = "索引用語検索"
        '
        'lbl043BRIVIVEL110F010
        '
        Me.lbl043BRIVIVEL110F010.Location = New System.Drawing.Point(20, 145)
        Me.lbl043BRIVIVEL110F010.Name = "lbl043BRIVIVEL110F010"
        Me.lbl043BRIVIVEL110F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl043BRIVIVEL110F010.TabIndex = 3
        Me.lbl043BRIVIVEL110F010.Text = "検索方法"
        Me.lbl043BRIVIVEL110F010.Visible = False
        '
        'lik044BRIVIVEL110F010
        '
        Me.lik044BRIVIVEL110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik044BRIVIVEL110F010.LinkNextFocusControl = "txt042BRIVIVEL110F010"
        Me.lik044BRIVIVEL110F010.Location = New System.Drawing.Point(77, 69)
        Me.lik044BRIVIVEL110F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik044BRIVIVEL110F010.Name = "lik044BRIVIVEL110F010"
        Me.lik044BRIVIVEL110F010.Size = New System.Drawing.Size(193, 22)
        Me.lik044BRIVIVEL110F010.TabIndex = 4
        Me.lik044BRIVIVEL110F010.TabStop = False
        '
        'btn045BRIVIVEL110F010
        '
        Me.btn045BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn045BRIVIVEL110F010.Location = New System.Drawing.Point(188, 115)
        Me.btn045BRIVIVEL110F010.Name = "btn045BRIVIVEL110F010"
        Me.btn045BRIVIVEL110F010.Size = New System.Drawing.Size(85, 40)
        Me.btn045BRIVIVEL110F010.TabIndex = 5
        Me.btn045BRIVIVEL110F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn045BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'dgv046BRIVIVEL110F010
        '
        Me.dgv046BRIVIVEL110F010.AllowUserToAddRows = False
        Me.dgv046BRIVIVEL110F010.AllowUserToDeleteRows = False
        Me.dgv046BRIVIVEL110F010.AllowUserToResizeRows = False
        Me.dgv046BRIVIVEL110F010.ColumnHeadersHeight = 21
        Me.dgv046BRIVIVEL110F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv046BRIVIVEL110F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01046BRIVIVEL110F010, Me.c02046BRIVIVEL110F010})
        Me.dgv046BRIVIVEL110F010.EnableHeadersVisualStyles = False
        Me.dgv046BRIVIVEL110F010.Location = New System.Drawing.Point(379, 0)
        Me.dgv046BRIVIVEL110F010.MultiSelect = False
        Me.dgv046BRIVIVEL110F010.Name = "dgv046BRIVIVEL110F010"
        Me.dgv046BRIVIVEL110F010.ReadOnly = True
        Me.dgv046BRIVIVEL110F010.RowHeadersVisible = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv046BRIVIVEL110F010.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgv046BRIVIVEL110F010.RowTemplate.Height = 21
        Me.dgv046BRIVIVEL110F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv046BRIVIVEL110F010.Size = New System.Drawing.Size(561, 179)
        Me.dgv046BRIVIVEL110F010.StandardTab = True
        Me.dgv046BRIVIVEL110F010.TabIndex = 6
        '
        'c01046BRIVIVEL110F010
        '
        Me.c01046BRIVIVEL110F010.DataPropertyName = "INDEX_WORD"
        Me.c01046BRIVIVEL110F010.FillWeight = 350.0!
        Me.c01046BRIVIVEL110F010.HeaderText = "索引用語"
        Me.c01046BRIVIVEL110F010.Name = "c01046BRIVIVEL110F010"
        Me.c01046BRIVIVEL110F010.ReadOnly = True
        Me.c01046BRIVIVEL110F010.Width = 354
        '
        'c02046BRIVIVEL110F010
        '
        Me.c02046BRIVIVEL110F010.DataPropertyName = "SPT_WORD_CD"
        Me.c02046BRIVIVEL110F010.FillWeight = 208.0!
        Me.c02046BRIVIVEL110F010.HeaderText = "対応用語コード"
        Me.c02046BRIVIVEL110F010.Name = C_SPT_WORD_CD
        Me.c02046BRIVIVEL110F010.ReadOnly = True
        Me.c02046BRIVIVEL110F010.Width = 187
        '
        'txt042BRIVIVEL110F010
        '
        Me.txt042BRIVIVEL110F010.Location = New System.Drawing.Point(77, 46)
        Me.txt042BRIVIVEL110F010.MaxLength = 200
        Me.txt042BRIVIVEL110F010.Name = "txt042BRIVIVEL110F010"
        Me.txt042BRIVIVEL110F010.Size = New System.Drawing.Size(270, 22)
        Me.txt042BRIVIVEL110F010.TabIndex = 2
        '
        'lbl041BRIVIVEL110F010
        '
        Me.lbl041BRIVIVEL110F010.Location = New System.Drawing.Point(5, 50)
        Me.lbl041BRIVIVEL110F010.Name = "lbl041BRIVIVEL110F010"
        Me.lbl041BRIVIVEL110F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl041BRIVIVEL110F010.TabIndex = 1
        Me.lbl041BRIVIVEL110F010.Text = "検索文字"
        '
        'grp038BRIVIVEL110F010
        '
        Me.grp038BRIVIVEL110F010.Controls.Add(Me.rdo040BRIVIVEL110F010)
        Me.grp038BRIVIVEL110F010.Controls.Add(Me.rdo039BRIVIVEL110F010)
        Me.grp038BRIVIVEL110F010.Location = New System.Drawing.Point(77, 5)
        Me.grp038BRIVIVEL110F010.Name = "grp038BRIVIVEL110F010"
        Me.grp038BRIVIVEL110F010.Size = New System.Drawing.Size(270, 40)
        Me.grp038BRIVIVEL110F010.TabIndex = 0
        Me.grp038BRIVIVEL110F010.TabStop = False
        Me.grp038BRIVIVEL110F010.Text = "かな漢字区分"
        '
        'rdo040BRIVIVEL110F010
        '
        Me.rdo040BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo040BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo040BRIVIVEL110F010.LinkControls = New String() {"txt042BRIVIVEL110F010"}
        Me.rdo040BRIVIVEL110F010.Location = New System.Drawing.Point(120, 16)
        Me.rdo040BRIVIVEL110F010.Name = "rdo040BRIVIVEL110F010"
        Me.rdo040BRIVIVEL110F010.Size = New System.Drawing.Size(92, 19)
        Me.rdo040BRIVIVEL110F010.TabIndex = 1
        Me.rdo040BRIVIVEL110F010.TabStop = True
        Me.rdo040BRIVIVEL110F010.Text = "カナ索引用語"
        Me.rdo040BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo039BRIVIVEL110F010
        '
        Me.rdo039BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo039BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo039BRIVIVEL110F010.LinkControls = New String() {"txt042BRIVIVEL110F010"}
        Me.rdo039BRIVIVEL110F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo039BRIVIVEL110F010.Name = "rdo039BRIVIVEL110F010"
        Me.rdo039BRIVIVEL110F010.Size = New System.Drawing.Size(104, 19)
        Me.rdo039BRIVIVEL110F010.TabIndex = 0
        Me.rdo039BRIVIVEL110F010.TabStop = True
        Me.rdo039BRIVIVEL110F010.Text = "漢字索引用語"
        Me.rdo039BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'tpg047BRIVIVEL110F010
        '
        Me.tpg047BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg047BRIVIVEL110F010.Controls.Add(Me.btn057BRIVIVEL110F010)
        Me.tpg047BRIVIVEL110F010.Controls.Add(Me.lbl058BRIVIVEL110F010)
        Me.tpg047BRIVIVEL110F010.Controls.Add(Me.grp054BRIVIVEL110F010)
        Me.tpg047BRIVIVEL110F010.Controls.Add(Me.txt053BRIVIVEL110F010)
        Me.tpg047BRIVIVEL110F010.Controls.Add(Me.lbl052BRIVIVEL110F010)
        Me.tpg047BRIVIVEL110F010.Controls.Add(Me.grp048BRIVIVEL110F010)
        Me.tpg047BRIVIVEL110F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg047BRIVIVEL110F010.Name = "tpg047BRIVIVEL110F010"
        Me.tpg047BRIVIVEL110F010.Size = New System.Drawing.Size(942, 183)
        Me.tpg047BRIVIVEL110F010.TabIndex = 3
        Me.tpg047BRIVIVEL110F010.Text = "複数文字列検索"
        '
        'btn057BRIVIVEL110F010
        '
        Me.btn057BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn057BRIVIVEL110F010.Location = New System.Drawing.Point(432, 115)
        Me.btn057BRIVIVEL110F010.Name = "btn057BRIVIVEL110F010"
        Me.btn057BRIVIVEL110F010.Size = New System.Drawing.Size(85, 40)
        Me.btn057BRIVIVEL110F010.TabIndex = 5
        Me.btn057BRIVIVEL110F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn057BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'lbl058BRIVIVEL110F010
        '
        Me.lbl058BRIVIVEL110F010.Location = New System.Drawing.Point(448, 36)
        Me.lbl058BRIVIVEL110F010.Name = "lbl058BRIVIVEL110F010"
        Me.lbl058BRIVIVEL110F010.Size = New System.Drawing.Size(468, 54)
        Me.lbl058BRIVIVEL110F010.TabIndex = 4
        Me.lbl058BRIVIVEL110F010.Text = "文字列の間は１つのスペースで区切って検索してください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "例：糖尿 高血圧"
        '
        'grp054BRIVIVEL110F010
        '
        Me.grp054BRIVIVEL110F010.Controls.Add(Me.rdo056BRIVIVEL110F010)
        Me.grp054BRIVIVEL110F010.Controls.Add(Me.rdo055BRIVIVEL110F010)
        Me.grp054BRIVIVEL110F010.Location = New System.Drawing.Point(77, 69)
        Me.grp054BRIVIVEL110F010.Name = "grp054BRIVIVEL110F010"
        Me.grp054BRIVIVEL110F010.Size = New System.Drawing.Size(298, 40)
        Me.grp054BRIVIVEL110F010.TabIndex = 3
        Me.grp054BRIVIVEL110F010.TabStop = False
        Me.grp054BRIVIVEL110F010.Text = "検索方法"
        '
        'rdo056BRIVIVEL110F010
        '
        Me.rdo056BRIVIVEL110F010.Location = New System.Drawing.Point(120, 16)
        Me.rdo056BRIVIVEL110F010.Name = "rdo056BRIVIVEL110F010"
        Me.rdo056BRIVIVEL110F010.Size = New System.Drawing.Size(67, 19)
        Me.rdo056BRIVIVEL110F010.TabIndex = 1
        Me.rdo056BRIVIVEL110F010.Text = "ＯＲ"
        Me.rdo056BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo055BRIVIVEL110F010
        '
        Me.rdo055BRIVIVEL110F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo055BRIVIVEL110F010.Name = "rdo055BRIVIVEL110F010"
        Me.rdo055BRIVIVEL110F010.Size = New System.Drawing.Size(81, 19)
        Me.rdo055BRIVIVEL110F010.TabIndex = 0
        Me.rdo055BRIVIVEL110F010.Text = "ＡＮＤ"
        Me.rdo055BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'txt053BRIVIVEL110F010
        '
        Me.txt053BRIVIVEL110F010.Location = New System.Drawing.Point(77, 46)
        Me.txt053BRIVIVEL110F010.MaxLength = 200
        Me.txt053BRIVIVEL110F010.Name = "txt053BRIVIVEL110F010"
        Me.txt053BRIVIVEL110F010.Size = New System.Drawing.Size(366, 22)
        Me.txt053BRIVIVEL110F010.TabIndex = 2
        '
        'lbl052BRIVIVEL110F010
        '
        Me.lbl052BRIVIVEL110F010.Location = New System.Drawing.Point(5, 50)
        Me.lbl052BRIVIVEL110F010.Name = "lbl052BRIVIVEL110F010"
        Me.lbl052BRIVIVEL110F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl052BRIVIVEL110F010.TabIndex = 1
        Me.lbl052BRIVIVEL110F010.Text = "検索文字"
        '
        'grp048BRIVIVEL110F010
        '
        Me.grp048BRIVIVEL110F010.Controls.Add(Me.rdo051BRIVIVEL110F010)
        Me.grp048BRIVIVEL110F010.Controls.Add(Me.rdo050BRIVIVEL110F010)
        Me.grp048BRIVIVEL110F010.Controls.Add(Me.rdo049BRIVIVEL110F010)
        Me.grp048BRIVIVEL110F010.Location = New System.Drawing.Point(77, 5)
        Me.grp048BRIVIVEL110F010.Name = "grp048BRIVIVEL110F010"
        Me.grp048BRIVIVEL110F010.Size = New System.Drawing.Size(298, 40)
        Me.grp048BRIVIVEL110F010.TabIndex = 0
        Me.grp048BRIVIVEL110F010.TabStop = False
        Me.grp048BRIVIVEL110F010.Text = "検索種類"
        '
        'rdo051BRIVIVEL110F010
        '
        Me.rdo051BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo051BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo051BRIVIVEL110F010.LinkControls = New String() {"txt053BRIVIVEL110F010"}
        Me.rdo051BRIVIVEL110F010.Location = New System.Drawing.Point(217, 16)
        Me.rdo051BRIVIVEL110F010.Name = "rdo051BRIVIVEL110F010"
        Me.rdo051BRIVIVEL110F010.Size = New System.Drawing.Size(61, 19)
        Me.rdo051BRIVIVEL110F010.TabIndex = 2
        Me.rdo051BRIVIVEL110F010.TabStop = True
        Me.rdo051BRIVIVEL110F010.Text = "略称"
        Me.rdo051BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo050BRIVIVEL110F010
        '
        Me.rdo050BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo050BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo050BRIVIVEL110F010.LinkControls = New String() {"txt053BRIVIVEL110F010"}
        Me.rdo050BRIVIVEL110F010.Location = New System.Drawing.Point(120, 16)
        Me.rdo050BRIVIVEL110F010.Name = "rdo050BRIVIVEL110F010"
        Me.rdo050BRIVIVEL110F010.Size = New System.Drawing.Size(91, 19)
        Me.rdo050BRIVIVEL110F010.TabIndex = 1
        Me.rdo050BRIVIVEL110F010.TabStop = True
        Me.rdo050BRIVIVEL110F010.Text = "漢字検索"
        Me.rdo050BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo049BRIVIVEL110F010
        '
        Me.rdo049BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo049BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo049BRIVIVEL110F010.LinkControls = New String() {"txt053BRIVIVEL110F010"}
        Me.rdo049BRIVIVEL110F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo049BRIVIVEL110F010.Name = "rdo049BRIVIVEL110F010"
        Me.rdo049BRIVIVEL110F010.Size = New System.Drawing.Size(95, 19)
        Me.rdo049BRIVIVEL110F010.TabIndex = 0
        Me.rdo049BRIVIVEL110F010.TabStop = True
        Me.rdo049BRIVIVEL110F010.Text = "カナ検索"
        Me.rdo049BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'rdo042BRIVIVEL110F010
        '
        Me.rdo042BRIVIVEL110F010.BackColorLinkControls = New String(-1) {}
        Me.rdo042BRIVIVEL110F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo042BRIVIVEL110F010.LinkControls = New String(-1) {}
        Me.rdo042BRIVIVEL110F010.Location = New System.Drawing.Point(0, 0)
        Me.rdo042BRIVIVEL110F010.Name = "rdo042BRIVIVEL110F010"
        Me.rdo042BRIVIVEL110F010.Size = New System.Drawing.Size(104, 24)
        Me.rdo042BRIVIVEL110F010.TabIndex = 0
        '
        'dgv059BRIVIVEL110F010
        '
        Me.dgv059BRIVIVEL110F010.AllowUserToAddRows = False
        Me.dgv059BRIVIVEL110F010.AllowUserToDeleteRows = False
        Me.dgv059BRIVIVEL110F010.AllowUserToResizeRows = False
        Me.dgv059BRIVIVEL110F010.ColumnHeadersHeight = 21
        Me.dgv059BRIVIVEL110F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv059BRIVIVEL110F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01059BRIVIVEL110F010, Me.c02059BRIVIVEL110F010, Me.c03059BRIVIVEL110F010, Me.c04059BRIVIVEL110F010, Me.c05059BRIVIVEL110F010, Me.c06059BRIVIVEL110F010, Me.c07059BRIVIVEL110F010, Me.c08059BRIVIVEL110F010, Me.c09059BRIVIVEL110F010, Me.c10059BRIVIVEL110F010, Me.c11059BRIVIVEL110F010, Me.c12059BRIVIVEL110F010, Me.c13059BRIVIVEL110F010})
        Me.dgv059BRIVIVEL110F010.EnableHeadersVisualStyles = False
        Me.dgv059BRIVIVEL110F010.Location = New System.Drawing.Point(3, 314)
        Me.dgv059BRIVIVEL110F010.MultiSelect = False
        Me.dgv059BRIVIVEL110F010.Name = "dgv059BRIVIVEL110F010"
        Me.dgv059BRIVIVEL110F010.ReadOnly = True
        Me.dgv059BRIVIVEL110F010.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv059BRIVIVEL110F010.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv059BRIVIVEL110F010.RowTemplate.Height = 21
        Me.dgv059BRIVIVEL110F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv059BRIVIVEL110F010.Size = New System.Drawing.Size(946, 156)
        Me.dgv059BRIVIVEL110F010.StandardTab = True
        Me.dgv059BRIVIVEL110F010.TabIndex = 4
        '
        'c01059BRIVIVEL110F010
        '
        Me.c01059BRIVIVEL110F010.DataPropertyName = "ICD10_CD"
        Me.c01059BRIVIVEL110F010.FillWeight = 95.0!
        Me.c01059BRIVIVEL110F010.HeaderText = "ＩＣＤ１０"
        Me.c01059BRIVIVEL110F010.Name = "c01059BRIVIVEL110F010"
        Me.c01059BRIVIVEL110F010.ReadOnly = True
        Me.c01059BRIVIVEL110F010.Width = 95
        '
        'c02059BRIVIVEL110F010
        '
        Me.c02059BRIVIVEL110F010.DataPropertyName = "DISEASE_NM"
        Me.c02059BRIVIVEL110F010.FillWeight = 450.0!
        Me.c02059BRIVIVEL110F010.HeaderText = "病名表記"
        Me.c02059BRIVIVEL110F010.Name = "c02059BRIVIVEL110F010"
        Me.c02059BRIVIVEL110F010.ReadOnly = True
        Me.c02059BRIVIVEL110F010.Width = 450
        '
        'c03059BRIVIVEL110F010
        '
        Me.c03059BRIVIVEL110F010.DataPropertyName = "HSP_DISEASE_CD"
        Me.c03059BRIVIVEL110F010.FillWeight = 95.0!
        Me.c03059BRIVIVEL110F010.HeaderText = "院内コード"
        Me.c03059BRIVIVEL110F010.Name = "c03059BRIVIVEL110F010"
        Me.c03059BRIVIVEL110F010.ReadOnly = True
        Me.c03059BRIVIVEL110F010.Width = 95
        '
        'c04059BRIVIVEL110F010
        '
        Me.c04059BRIVIVEL110F010.DataPropertyName = "MNG_DIV"
        Me.c04059BRIVIVEL110F010.HeaderText = "記"
        Me.c04059BRIVIVEL110F010.Name = "c04059BRIVIVEL110F010"
        Me.c04059BRIVIVEL110F010.ReadOnly = True
        Me.c04059BRIVIVEL110F010.Width = 30
        '
        'c05059BRIVIVEL110F010
        '
        Me.c05059BRIVIVEL110F010.DataPropertyName = "MNG_NO"
        Me.c05059BRIVIVEL110F010.FillWeight = 95.0!
        Me.c05059BRIVIVEL110F010.HeaderText = "管理番号"
        Me.c05059BRIVIVEL110F010.Name = C_MNG_NO
        Me.c05059BRIVIVEL110F010.ReadOnly = True
        Me.c05059BRIVIVEL110F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c05059BRIVIVEL110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.c05059BRIVIVEL110F010.Width = 95
        '
        'c06059BRIVIVEL110F010
        '
        Me.c06059BRIVIVEL110F010.DataPropertyName = "RECEIPT_CD"
        Me.c06059BRIVIVEL110F010.HeaderText = "レセ電算"
        Me.c06059BRIVIVEL110F010.Name = "c06059BRIVIVEL110F010"
        Me.c06059BRIVIVEL110F010.ReadOnly = True
        Me.c06059BRIVIVEL110F010.Width = 161
        '
        'c07059BRIVIVEL110F010
        '
        Me.c07059BRIVIVEL110F010.DataPropertyName = "DISEASE_KNM"
        Me.c07059BRIVIVEL110F010.HeaderText = "病名表記カナ"
        Me.c07059BRIVIVEL110F010.Name = "c07059BRIVIVEL110F010"
        Me.c07059BRIVIVEL110F010.ReadOnly = True
        Me.c07059BRIVIVEL110F010.Visible = False
        '
        'c08059BRIVIVEL110F010
        '
        Me.c08059BRIVIVEL110F010.DataPropertyName = "ICD10_PLURAL_GRP_CD"
        Me.c08059BRIVIVEL110F010.HeaderText = "ＩＣＤ１０複数分類コード"
        Me.c08059BRIVIVEL110F010.Name = "c08059BRIVIVEL110F010"
        Me.c08059BRIVIVEL110F010.ReadOnly = True
        Me.c08059BRIVIVEL110F010.Visible = False
        '
        'c09059BRIVIVEL110F010
        '
        Me.c09059BRIVIVEL110F010.DataPropertyName = "L_GRP_CD"
        Me.c09059BRIVIVEL110F010.HeaderText = "大分類コード"
        Me.c09059BRIVIVEL110F010.Name = "c09059BRIVIVEL110F010"
        Me.c09059BRIVIVEL110F010.ReadOnly = True
        Me.c09059BRIVIVEL110F010.Visible = False
        '
        'c10059BRIVIVEL110F010
        '
        Me.c10059BRIVIVEL110F010.DataPropertyName = "S_GRP_CD"
        Me.c10059BRIVIVEL110F010.HeaderText = "小分類コード"
        Me.c10059BRIVIVEL110F010.Name = "c10059BRIVIVEL110F010"
        Me.c10059BRIVIVEL110F010.ReadOnly = True
        Me.c10059BRIVIVEL110F010.Visible = False
        '
        'c11059BRIVIVEL110F010
        '
        Me.c11059BRIVIVEL110F010.DataPropertyName = "ICD10_ACCURACY"
        Me.c11059BRIVIVEL110F010.HeaderText = "ＩＣＤ１０確度"
        Me.c11059BRIVIVEL110F010.Name = "c11059BRIVIVEL110F010"
        Me.c11059BRIVIVEL110F010.ReadOnly = True
        Me.c11059BRIVIVEL110F010.Visible = False
        '
        'c12059BRIVIVEL110F010
        '
        Me.c12059BRIVIVEL110F010.DataPropertyName = "PLURAL_ICD_CANDIDATE"
        Me.c12059BRIVIVEL110F010.HeaderText = "複数ＩＣＤ候補"
        Me.c12059BRIVIVEL110F010.Name = "c12059BRIVIVEL110F010"
        Me.c12059BRIVIVEL110F010.ReadOnly = True
        Me.c12059BRIVIVEL110F010.Visible = False
        '
        'c13059BRIVIVEL110F010
        '
        Me.c13059BRIVIVEL110F010.DataPropertyName = "DISEASE_EXCHANGE_CD"
        Me.c13059BRIVIVEL110F010.HeaderText = "病名交換用コード"
        Me.c13059BRIVIVEL110F010.Name = "c13059BRIVIVEL110F010"
        Me.c13059BRIVIVEL110F010.ReadOnly = True
        Me.c13059BRIVIVEL110F010.Visible = False
        '
        'lbl060BRIVIVEL110F010
        '
        Me.lbl060BRIVIVEL110F010.AutoEllipsis = True
        Me.lbl060BRIVIVEL110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl060BRIVIVEL110F010.ForeColor = System.Drawing.Color.Red
        Me.lbl060BRIVIVEL110F010.Location = New System.Drawing.Point(10, 502)
        Me.lbl060BRIVIVEL110F010.Name = "lbl060BRIVIVEL110F010"
        Me.lbl060BRIVIVEL110F010.Size = New System.Drawing.Size(245, 21)
        Me.lbl060BRIVIVEL110F010.TabIndex = 6
        Me.lbl060BRIVIVEL110F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl061BRIVIVEL110F010
        '
        Me.lbl061BRIVIVEL110F010.Location = New System.Drawing.Point(812, 474)
        Me.lbl061BRIVIVEL110F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl061BRIVIVEL110F010.Name = "lbl061BRIVIVEL110F010"
        Me.lbl061BRIVIVEL110F010.Size = New System.Drawing.Size(114, 15)
        Me.lbl061BRIVIVEL110F010.TabIndex = 16
        Me.lbl061BRIVIVEL110F010.Text = "0"
        Me.lbl061BRIVIVEL110F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl062BRIVIVEL110F010
        '
        Me.lbl062BRIVIVEL110F010.Location = New System.Drawing.Point(926, 474)
        Me.lbl062BRIVIVEL110F010.Name = "lbl062BRIVIVEL110F010"
        Me.lbl062BRIVIVEL110F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl062BRIVIVEL110F010.TabIndex = 13
        Me.lbl062BRIVIVEL110F010.Text = "件"
        '
        'lbl063BRIVIVEL110F010
        '
        Me.lbl063BRIVIVEL110F010.AutoEllipsis = True
        Me.lbl063BRIVIVEL110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl063BRIVIVEL110F010.Location = New System.Drawing.Point(11, 527)
        Me.lbl063BRIVIVEL110F010.Name = "lbl063BRIVIVEL110F010"
        Me.lbl063BRIVIVEL110F010.Size = New System.Drawing.Size(19, 20)
        Me.lbl063BRIVIVEL110F010.TabIndex = 7
        Me.lbl063BRIVIVEL110F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl064BRIVIVEL110F010
        '
        Me.lbl064BRIVIVEL110F010.AutoEllipsis = True
        Me.lbl064BRIVIVEL110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl064BRIVIVEL110F010.Location = New System.Drawing.Point(34, 527)
        Me.lbl064BRIVIVEL110F010.Name = "lbl064BRIVIVEL110F010"
        Me.lbl064BRIVIVEL110F010.Size = New System.Drawing.Size(81, 20)
        Me.lbl064BRIVIVEL110F010.TabIndex = 8
        Me.lbl064BRIVIVEL110F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl065BRIVIVEL110F010
        '
        Me.lbl065BRIVIVEL110F010.AutoEllipsis = True
        Me.lbl065BRIVIVEL110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl065BRIVIVEL110F010.Location = New System.Drawing.Point(119, 527)
        Me.lbl065BRIVIVEL110F010.Name = "lbl065BRIVIVEL110F010"
        Me.lbl065BRIVIVEL110F010.Size = New System.Drawing.Size(457, 20)
        Me.lbl065BRIVIVEL110F010.TabIndex = 9
        Me.lbl065BRIVIVEL110F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl066BRIVIVEL110F010
        '
        Me.lbl066BRIVIVEL110F010.Location = New System.Drawing.Point(9, 555)
        Me.lbl066BRIVIVEL110F010.Name = "lbl066BRIVIVEL110F010"
        Me.lbl066BRIVIVEL110F010.Size = New System.Drawing.Size(135, 15)
        Me.lbl066BRIVIVEL110F010.TabIndex = 10
        Me.lbl066BRIVIVEL110F010.Text = "複数分類コード："
        Me.lbl066BRIVIVEL110F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl067BRIVIVEL110F010
        '
        Me.lbl067BRIVIVEL110F010.AutoEllipsis = True
        Me.lbl067BRIVIVEL110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl067BRIVIVEL110F010.Location = New System.Drawing.Point(145, 552)
        Me.lbl067BRIVIVEL110F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl067BRIVIVEL110F010.Name = "lbl067BRIVIVEL110F010"
        Me.lbl067BRIVIVEL110F010.Size = New System.Drawing.Size(431, 20)
        Me.lbl067BRIVIVEL110F010.TabIndex = 11
        Me.lbl067BRIVIVEL110F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgv068BRIVIVEL110F010
        '
        Me.dgv068BRIVIVEL110F010.AllowUserToAddRows = False
        Me.dgv068BRIVIVEL110F010.AllowUserToDeleteRows = False
        Me.dgv068BRIVIVEL110F010.AllowUserToResizeColumns = False
        Me.dgv068BRIVIVEL110F010.AllowUserToResizeRows = False
        Me.dgv068BRIVIVEL110F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv068BRIVIVEL110F010.ColumnHeadersVisible = False
        Me.dgv068BRIVIVEL110F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c02068BRIVIVEL110F010, Me.c01068BRIVIVEL110F010})
        Me.dgv068BRIVIVEL110F010.Location = New System.Drawing.Point(581, 494)
        Me.dgv068BRIVIVEL110F010.MultiSelect = False
        Me.dgv068BRIVIVEL110F010.Name = "dgv068BRIVIVEL110F010"
        Me.dgv068BRIVIVEL110F010.ReadOnly = True
        Me.dgv068BRIVIVEL110F010.RowHeadersVisible = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv068BRIVIVEL110F010.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgv068BRIVIVEL110F010.RowTemplate.Height = 21
        Me.dgv068BRIVIVEL110F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv068BRIVIVEL110F010.Size = New System.Drawing.Size(319, 113)
        Me.dgv068BRIVIVEL110F010.StandardTab = True
        Me.dgv068BRIVIVEL110F010.TabIndex = 12
        '
        'c02068BRIVIVEL110F010
        '
        Me.c02068BRIVIVEL110F010.DataPropertyName = ICD_NM
        Me.c02068BRIVIVEL110F010.HeaderText = "複数ICDコード名"
        Me.c02068BRIVIVEL110F010.Name = "c02068BRIVIVEL110F010"
        Me.c02068BRIVIVEL110F010.ReadOnly = True
        Me.c02068BRIVIVEL110F010.Width = 186
        '
        'c01068BRIVIVEL110F010
        '
        Me.c01068BRIVIVEL110F010.DataPropertyName = ICD_CD
        Me.c01068BRIVIVEL110F010.HeaderText = "複数ICD候補コード"
        Me.c01068BRIVIVEL110F010.Name = "c01068BRIVIVEL110F010"
        Me.c01068BRIVIVEL110F010.ReadOnly = True
        Me.c01068BRIVIVEL110F010.Width = 113
        '
        'btn069BRIVIVEL110F010
        '
        Me.btn069BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn069BRIVIVEL110F010.Location = New System.Drawing.Point(902, 494)
        Me.btn069BRIVIVEL110F010.Name = "btn069BRIVIVEL110F010"
        Me.btn069BRIVIVEL110F010.Size = New System.Drawing.Size(47, 40)
        Me.btn069BRIVIVEL110F010.TabIndex = 14
        Me.btn069BRIVIVEL110F010.TabStop = False
        Me.btn069BRIVIVEL110F010.Text = "検索"
        Me.btn069BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'btn070BRIVIVEL110F010
        '
        Me.btn070BRIVIVEL110F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn070BRIVIVEL110F010.Location = New System.Drawing.Point(902, 536)
        Me.btn070BRIVIVEL110F010.Name = "btn070BRIVIVEL110F010"
        Me.btn070BRIVIVEL110F010.Size = New System.Drawing.Size(47, 40)
        Me.btn070BRIVIVEL110F010.TabIndex = 15
        Me.btn070BRIVIVEL110F010.TabStop = False
        Me.btn070BRIVIVEL110F010.Text = "確定"
        Me.btn070BRIVIVEL110F010.UseVisualStyleBackColor = True
        '
        'BRIVIVEL110F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(954, 636)
        Me.Controls.Add(Me.btn070BRIVIVEL110F010)
        Me.Controls.Add(Me.dgv068BRIVIVEL110F010)
        Me.Controls.Add(Me.btn069BRIVIVEL110F010)
        Me.Controls.Add(Me.lbl065BRIVIVEL110F010)
        Me.Controls.Add(Me.lbl066BRIVIVEL110F010)
        Me.Controls.Add(Me.lbl067BRIVIVEL110F010)
        Me.Controls.Add(Me.lbl064BRIVIVEL110F010)
        Me.Controls.Add(Me.lbl063BRIVIVEL110F010)
        Me.Controls.Add(Me.lbl062BRIVIVEL110F010)
        Me.Controls.Add(Me.lbl061BRIVIVEL110F010)
        Me.Controls.Add(Me.lbl060BRIVIVEL110F010)
        Me.Controls.Add(Me.grp011BRIVIVEL110F010)
        Me.Controls.Add(Me.dgv059BRIVIVEL110F010)
        Me.Controls.Add(Me.chk017BRIVIVEL110F010)
        Me.Controls.Add(Me.tab018BRIVIVEL110F010)
        Me.Controls.Add(Me.grp007BRIVIVEL110F010)
        Me.Name = "BRIVIVEL110F010"
        Me.Text = "病名検索"
        Me.Title = "病 名 検 索"
        Me.Controls.SetChildIndex(Me.grp007BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.tab018BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.chk017BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.dgv059BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.grp011BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl060BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl061BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl062BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl063BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl064BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl067BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl066BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl065BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.btn069BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.dgv068BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.btn070BRIVIVEL110F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.grp007BRIVIVEL110F010.ResumeLayout(False)
        Me.grp011BRIVIVEL110F010.ResumeLayout(False)
        Me.tab018BRIVIVEL110F010.ResumeLayout(False)
        Me.tpg019BRIVIVEL110F010.ResumeLayout(False)
        Me.tpg019BRIVIVEL110F010.PerformLayout()
        Me.grp020BRIVIVEL110F010.ResumeLayout(False)
        Me.tpg034BRIVIVEL110F010.ResumeLayout(False)
        CType(Me.dgv036BRIVIVEL110F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv035BRIVIVEL110F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg037BRIVIVEL110F010.ResumeLayout(False)
        Me.tpg037BRIVIVEL110F010.PerformLayout()
        CType(Me.dgv046BRIVIVEL110F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp038BRIVIVEL110F010.ResumeLayout(False)
        Me.tpg047BRIVIVEL110F010.ResumeLayout(False)
        Me.tpg047BRIVIVEL110F010.PerformLayout()
        Me.grp054BRIVIVEL110F010.ResumeLayout(False)
        Me.grp048BRIVIVEL110F010.ResumeLayout(False)
        CType(Me.dgv059BRIVIVEL110F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv068BRIVIVEL110F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
