<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL120F010
    Inherits BRIVIVEL.BRIVIVEL000F010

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tab001BRIVIVEL120F010 = New System.Windows.Forms.TabControl()
        Me.tpg002BRIVIVEL120F010 = New System.Windows.Forms.TabPage()
        Me.lbl009BRIVIVEL120F010 = New System.Windows.Forms.Label()
        Me.lik010BRIVIVEL120F010 = New TELREMEX.BT_Like()
        Me.btn011BRIVIVEL120F010 = New TELREMEX.BT_Button()
        Me.txt008BRIVIVEL120F010 = New TELREMEX.BT_TextBox()
        Me.lbl007BRIVIVEL120F010 = New System.Windows.Forms.Label()
        Me.grp003BRIVIVEL120F010 = New System.Windows.Forms.GroupBox()
        Me.rdo006BRIVIVEL120F010 = New TELREMEX.BT_RadioButton()
        Me.rdo005BRIVIVEL120F010 = New TELREMEX.BT_RadioButton()
        Me.rdo004BRIVIVEL120F010 = New TELREMEX.BT_RadioButton()
        Me.tpg012BRIVIVEL120F010 = New System.Windows.Forms.TabPage()
        Me.dgv013BRIVIVEL120F010 = New System.Windows.Forms.DataGridView()
        Me.c01013BRIVIVEL120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02013BRIVIVEL120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl016BRIVIVEL120F010 = New System.Windows.Forms.Label()
        Me.lbl015BRIVIVEL120F010 = New System.Windows.Forms.Label()
        Me.dgv014BRIVIVEL120F010 = New System.Windows.Forms.DataGridView()
        Me.c01014BRIVIVEL120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02014BRIVIVEL120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03014BRIVIVEL120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04014BRIVIVEL120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05014BRIVIVEL120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06014BRIVIVEL120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv017BRIVIVEL120F010 = New System.Windows.Forms.DataGridView()
        Me.c01017BRIVIVEL120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02017BRIVIVEL120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.tab001BRIVIVEL120F010.SuspendLayout()
        Me.tpg002BRIVIVEL120F010.SuspendLayout()
        Me.grp003BRIVIVEL120F010.SuspendLayout()
        Me.tpg012BRIVIVEL120F010.SuspendLayout()
        CType(Me.dgv013BRIVIVEL120F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv014BRIVIVEL120F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv017BRIVIVEL120F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(822, 7)
        Me.btn005BRIVIVEL000F010.TabIndex = 2
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(731, 7)
        Me.btn004BRIVIVEL000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn004BRIVIVEL000F010.TabIndex = 1
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002BRIVIVEL000F010.Text = "組 織 形 態 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(914, 55)
        '
        'tab001BRIVIVEL120F010
        '
        Me.tab001BRIVIVEL120F010.Controls.Add(Me.tpg002BRIVIVEL120F010)
        Me.tab001BRIVIVEL120F010.Controls.Add(Me.tpg012BRIVIVEL120F010)
        Me.tab001BRIVIVEL120F010.Location = New System.Drawing.Point(5, 61)
        Me.tab001BRIVIVEL120F010.Name = "tab001BRIVIVEL120F010"
        Me.tab001BRIVIVEL120F010.SelectedIndex = 0
        Me.tab001BRIVIVEL120F010.Size = New System.Drawing.Size(904, 209)
        Me.tab001BRIVIVEL120F010.TabIndex = 1
        '
        'tpg002BRIVIVEL120F010
        '
        Me.tpg002BRIVIVEL120F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002BRIVIVEL120F010.Controls.Add(Me.lbl009BRIVIVEL120F010)
        Me.tpg002BRIVIVEL120F010.Controls.Add(Me.lik010BRIVIVEL120F010)
        Me.tpg002BRIVIVEL120F010.Controls.Add(Me.btn011BRIVIVEL120F010)
        Me.tpg002BRIVIVEL120F010.Controls.Add(Me.txt008BRIVIVEL120F010)
        Me.tpg002BRIVIVEL120F010.Controls.Add(Me.lbl007BRIVIVEL120F010)
        Me.tpg002BRIVIVEL120F010.Controls.Add(Me.grp003BRIVIVEL120F010)
        Me.tpg002BRIVIVEL120F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg002BRIVIVEL120F010.Name = "tpg002BRIVIVEL120F010"
        Me.tpg002BRIVIVEL120F010.Size = New System.Drawing.Size(896, 181)
        Me.tpg002BRIVIVEL120F010.TabIndex = 0
        Me.tpg002BRIVIVEL120F010.Text = "   検索　　"
        '
        'lbl009BRIVIVEL120F010
        '
        Me.lbl009BRIVIVEL120F010.Location = New System.Drawing.Point(616, 104)
        Me.lbl009BRIVIVEL120F010.Name = "lbl009BRIVIVEL120F010"
        Me.lbl009BRIVIVEL120F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl009BRIVIVEL120F010.TabIndex = 3
        Me.lbl009BRIVIVEL120F010.Text = "検索方法"
        Me.lbl009BRIVIVEL120F010.Visible = False
        '
        'lik010BRIVIVEL120F010
        '
        Me.lik010BRIVIVEL120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik010BRIVIVEL120F010.LinkNextFocusControl = "txt008BRIVIVEL120F010"
        Me.lik010BRIVIVEL120F010.Location = New System.Drawing.Point(77, 70)
        Me.lik010BRIVIVEL120F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik010BRIVIVEL120F010.Name = "lik010BRIVIVEL120F010"
        Me.lik010BRIVIVEL120F010.Size = New System.Drawing.Size(193, 22)
        Me.lik010BRIVIVEL120F010.TabIndex = 4
        Me.lik010BRIVIVEL120F010.TabStop = False
        '
        'btn011BRIVIVEL120F010
        '
        Me.btn011BRIVIVEL120F010.ButtonText = "検索(F11)"
        Me.btn011BRIVIVEL120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn011BRIVIVEL120F010.Location = New System.Drawing.Point(432, 115)
        Me.btn011BRIVIVEL120F010.Name = "btn011BRIVIVEL120F010"
        Me.btn011BRIVIVEL120F010.Size = New System.Drawing.Size(85, 40)
        Me.btn011BRIVIVEL120F010.TabIndex = 5
        '
        'txt008BRIVIVEL120F010
        '
        Me.txt008BRIVIVEL120F010.Location = New System.Drawing.Point(77, 46)
        Me.txt008BRIVIVEL120F010.MaxLength = 200
        Me.txt008BRIVIVEL120F010.Name = "txt008BRIVIVEL120F010"
        Me.txt008BRIVIVEL120F010.Size = New System.Drawing.Size(429, 22)
        Me.txt008BRIVIVEL120F010.TabIndex = 2
        '
        'lbl007BRIVIVEL120F010
        '
        Me.lbl007BRIVIVEL120F010.Location = New System.Drawing.Point(5, 50)
        Me.lbl007BRIVIVEL120F010.Name = "lbl007BRIVIVEL120F010"
        Me.lbl007BRIVIVEL120F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl007BRIVIVEL120F010.TabIndex = 1
        Me.lbl007BRIVIVEL120F010.Text = "検索文字"
        '
        'grp003BRIVIVEL120F010
        '
        Me.grp003BRIVIVEL120F010.Controls.Add(Me.rdo006BRIVIVEL120F010)
        Me.grp003BRIVIVEL120F010.Controls.Add(Me.rdo005BRIVIVEL120F010)
        Me.grp003BRIVIVEL120F010.Controls.Add(Me.rdo004BRIVIVEL120F010)
        Me.grp003BRIVIVEL120F010.Location = New System.Drawing.Point(77, 5)
        Me.grp003BRIVIVEL120F010.Name = "grp003BRIVIVEL120F010"
        Me.grp003BRIVIVEL120F010.Size = New System.Drawing.Size(326, 40)
        Me.grp003BRIVIVEL120F010.TabIndex = 0
        Me.grp003BRIVIVEL120F010.TabStop = False
        Me.grp003BRIVIVEL120F010.Text = "検索種類"
        '
        'rdo006BRIVIVEL120F010
        '
        Me.rdo006BRIVIVEL120F010.BackColorLinkControls = New String(-1) {}
        Me.rdo006BRIVIVEL120F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo006BRIVIVEL120F010.LinkControls = New String(-1) {}
        Me.rdo006BRIVIVEL120F010.Location = New System.Drawing.Point(217, 16)
        Me.rdo006BRIVIVEL120F010.Name = "rdo006BRIVIVEL120F010"
        Me.rdo006BRIVIVEL120F010.Size = New System.Drawing.Size(93, 19)
        Me.rdo006BRIVIVEL120F010.TabIndex = 2
        Me.rdo006BRIVIVEL120F010.TabStop = True
        Me.rdo006BRIVIVEL120F010.Text = "英語検索"
        Me.rdo006BRIVIVEL120F010.UseVisualStyleBackColor = True
        '
        'rdo005BRIVIVEL120F010
        '
        Me.rdo005BRIVIVEL120F010.BackColorLinkControls = New String(-1) {}
        Me.rdo005BRIVIVEL120F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo005BRIVIVEL120F010.LinkControls = New String(-1) {}
        Me.rdo005BRIVIVEL120F010.Location = New System.Drawing.Point(120, 16)
        Me.rdo005BRIVIVEL120F010.Name = "rdo005BRIVIVEL120F010"
        Me.rdo005BRIVIVEL120F010.Size = New System.Drawing.Size(93, 19)
        Me.rdo005BRIVIVEL120F010.TabIndex = 1
        Me.rdo005BRIVIVEL120F010.TabStop = True
        Me.rdo005BRIVIVEL120F010.Text = "漢字検索"
        Me.rdo005BRIVIVEL120F010.UseVisualStyleBackColor = True
        '
        'rdo004BRIVIVEL120F010
        '
        Me.rdo004BRIVIVEL120F010.BackColorLinkControls = New String(-1) {}
        Me.rdo004BRIVIVEL120F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo004BRIVIVEL120F010.LinkControls = New String(-1) {}
        Me.rdo004BRIVIVEL120F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo004BRIVIVEL120F010.Name = "rdo004BRIVIVEL120F010"
        Me.rdo004BRIVIVEL120F010.Size = New System.Drawing.Size(74, 19)
        Me.rdo004BRIVIVEL120F010.TabIndex = 0
        Me.rdo004BRIVIVEL120F010.TabStop = True
        Me.rdo004BRIVIVEL120F010.Text = "コード"
        Me.rdo004BRIVIVEL120F010.UseVisualStyleBackColor = True
        '
        'tpg012BRIVIVEL120F010
        '
        Me.tpg012BRIVIVEL120F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg012BRIVIVEL120F010.Controls.Add(Me.dgv013BRIVIVEL120F010)
        Me.tpg012BRIVIVEL120F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg012BRIVIVEL120F010.Name = "tpg012BRIVIVEL120F010"
        Me.tpg012BRIVIVEL120F010.Size = New System.Drawing.Size(896, 181)
        Me.tpg012BRIVIVEL120F010.TabIndex = 1
        Me.tpg012BRIVIVEL120F010.Text = " 分類検索　"
        '
        'dgv013BRIVIVEL120F010
        '
        Me.dgv013BRIVIVEL120F010.AllowUserToAddRows = False
        Me.dgv013BRIVIVEL120F010.AllowUserToDeleteRows = False
        Me.dgv013BRIVIVEL120F010.AllowUserToResizeColumns = False
        Me.dgv013BRIVIVEL120F010.AllowUserToResizeRows = False
        Me.dgv013BRIVIVEL120F010.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv013BRIVIVEL120F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv013BRIVIVEL120F010.ColumnHeadersVisible = False
        Me.dgv013BRIVIVEL120F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01013BRIVIVEL120F010, Me.c02013BRIVIVEL120F010})
        Me.dgv013BRIVIVEL120F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv013BRIVIVEL120F010.Location = New System.Drawing.Point(0, 0)
        Me.dgv013BRIVIVEL120F010.MultiSelect = False
        Me.dgv013BRIVIVEL120F010.Name = "dgv013BRIVIVEL120F010"
        Me.dgv013BRIVIVEL120F010.ReadOnly = True
        Me.dgv013BRIVIVEL120F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv013BRIVIVEL120F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv013BRIVIVEL120F010.RowTemplate.Height = 21
        Me.dgv013BRIVIVEL120F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv013BRIVIVEL120F010.Size = New System.Drawing.Size(896, 181)
        Me.dgv013BRIVIVEL120F010.StandardTab = True
        Me.dgv013BRIVIVEL120F010.TabIndex = 0
        '
        'c01013BRIVIVEL120F010
        '
        Me.c01013BRIVIVEL120F010.DataPropertyName = "FORM_GRP_CD"
        Me.c01013BRIVIVEL120F010.HeaderText = "形態分類コード"
        Me.c01013BRIVIVEL120F010.Name = "c01013BRIVIVEL120F010"
        Me.c01013BRIVIVEL120F010.ReadOnly = True
        Me.c01013BRIVIVEL120F010.Visible = False
        '
        'c02013BRIVIVEL120F010
        '
        Me.c02013BRIVIVEL120F010.DataPropertyName = "FORM_GRP_NM"
        Me.c02013BRIVIVEL120F010.HeaderText = "形態分類名"
        Me.c02013BRIVIVEL120F010.Name = "c02013BRIVIVEL120F010"
        Me.c02013BRIVIVEL120F010.ReadOnly = True
        '
        'lbl016BRIVIVEL120F010
        '
        Me.lbl016BRIVIVEL120F010.AutoSize = True
        Me.lbl016BRIVIVEL120F010.Location = New System.Drawing.Point(878, 474)
        Me.lbl016BRIVIVEL120F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl016BRIVIVEL120F010.Name = "lbl016BRIVIVEL120F010"
        Me.lbl016BRIVIVEL120F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl016BRIVIVEL120F010.TabIndex = 5
        Me.lbl016BRIVIVEL120F010.Text = "件"
        '
        'lbl015BRIVIVEL120F010
        '
        Me.lbl015BRIVIVEL120F010.Location = New System.Drawing.Point(763, 474)
        Me.lbl015BRIVIVEL120F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl015BRIVIVEL120F010.Name = "lbl015BRIVIVEL120F010"
        Me.lbl015BRIVIVEL120F010.Size = New System.Drawing.Size(114, 15)
        Me.lbl015BRIVIVEL120F010.TabIndex = 4
        Me.lbl015BRIVIVEL120F010.Text = "0"
        Me.lbl015BRIVIVEL120F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgv014BRIVIVEL120F010
        '
        Me.dgv014BRIVIVEL120F010.AllowUserToAddRows = False
        Me.dgv014BRIVIVEL120F010.AllowUserToDeleteRows = False
        Me.dgv014BRIVIVEL120F010.AllowUserToResizeColumns = False
        Me.dgv014BRIVIVEL120F010.AllowUserToResizeRows = False
        Me.dgv014BRIVIVEL120F010.ColumnHeadersHeight = 21
        Me.dgv014BRIVIVEL120F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv014BRIVIVEL120F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01014BRIVIVEL120F010, Me.c02014BRIVIVEL120F010, Me.c03014BRIVIVEL120F010, Me.c04014BRIVIVEL120F010, Me.c05014BRIVIVEL120F010, Me.c06014BRIVIVEL120F010})
        Me.dgv014BRIVIVEL120F010.EnableHeadersVisualStyles = False
        Me.dgv014BRIVIVEL120F010.Location = New System.Drawing.Point(5, 272)
        Me.dgv014BRIVIVEL120F010.MultiSelect = False
        Me.dgv014BRIVIVEL120F010.Name = "dgv014BRIVIVEL120F010"
        Me.dgv014BRIVIVEL120F010.ReadOnly = True
        Me.dgv014BRIVIVEL120F010.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv014BRIVIVEL120F010.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv014BRIVIVEL120F010.RowTemplate.Height = 21
        Me.dgv014BRIVIVEL120F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv014BRIVIVEL120F010.Size = New System.Drawing.Size(899, 200)
        Me.dgv014BRIVIVEL120F010.StandardTab = True
        Me.dgv014BRIVIVEL120F010.TabIndex = 2
        '
        'c01014BRIVIVEL120F010
        '
        Me.c01014BRIVIVEL120F010.DataPropertyName = "FORM_CD"
        Me.c01014BRIVIVEL120F010.FillWeight = 70.0!
        Me.c01014BRIVIVEL120F010.HeaderText = "コード"
        Me.c01014BRIVIVEL120F010.Name = "c01014BRIVIVEL120F010"
        Me.c01014BRIVIVEL120F010.ReadOnly = True
        Me.c01014BRIVIVEL120F010.Width = 70
        '
        'c02014BRIVIVEL120F010
        '
        Me.c02014BRIVIVEL120F010.DataPropertyName = "FORM_NM"
        Me.c02014BRIVIVEL120F010.HeaderText = "形態"
        Me.c02014BRIVIVEL120F010.Name = "c02014BRIVIVEL120F010"
        Me.c02014BRIVIVEL120F010.ReadOnly = True
        Me.c02014BRIVIVEL120F010.Width = 380
        '
        'c03014BRIVIVEL120F010
        '
        Me.c03014BRIVIVEL120F010.DataPropertyName = "FORM_ENGLISHNM"
        Me.c03014BRIVIVEL120F010.HeaderText = "英語"
        Me.c03014BRIVIVEL120F010.Name = "c03014BRIVIVEL120F010"
        Me.c03014BRIVIVEL120F010.ReadOnly = True
        Me.c03014BRIVIVEL120F010.Width = 429
        '
        'c04014BRIVIVEL120F010
        '
        Me.c04014BRIVIVEL120F010.DataPropertyName = "FORM_GRP_CD"
        Me.c04014BRIVIVEL120F010.HeaderText = "形態分類コード"
        Me.c04014BRIVIVEL120F010.Name = "c04014BRIVIVEL120F010"
        Me.c04014BRIVIVEL120F010.ReadOnly = True
        Me.c04014BRIVIVEL120F010.Visible = False
        '
        'c05014BRIVIVEL120F010
        '
        Me.c05014BRIVIVEL120F010.DataPropertyName = "MNG_DIV"
        Me.c05014BRIVIVEL120F010.HeaderText = "管理記号"
        Me.c05014BRIVIVEL120F010.Name = "c05014BRIVIVEL120F010"
        Me.c05014BRIVIVEL120F010.ReadOnly = True
        Me.c05014BRIVIVEL120F010.Visible = False
        '
        'c06014BRIVIVEL120F010
        '
        Me.c06014BRIVIVEL120F010.DataPropertyName = "MNG_NO"
        Me.c06014BRIVIVEL120F010.HeaderText = "管理番号"
        Me.c06014BRIVIVEL120F010.Name = "c06014BRIVIVEL120F010"
        Me.c06014BRIVIVEL120F010.ReadOnly = True
        Me.c06014BRIVIVEL120F010.Visible = False
        '
        'dgv017BRIVIVEL120F010
        '
        Me.dgv017BRIVIVEL120F010.AllowUserToAddRows = False
        Me.dgv017BRIVIVEL120F010.AllowUserToDeleteRows = False
        Me.dgv017BRIVIVEL120F010.AllowUserToResizeColumns = False
        Me.dgv017BRIVIVEL120F010.AllowUserToResizeRows = False
        Me.dgv017BRIVIVEL120F010.ColumnHeadersHeight = 21
        Me.dgv017BRIVIVEL120F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv017BRIVIVEL120F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01017BRIVIVEL120F010, Me.c02017BRIVIVEL120F010})
        Me.dgv017BRIVIVEL120F010.EnableHeadersVisualStyles = False
        Me.dgv017BRIVIVEL120F010.Location = New System.Drawing.Point(5, 491)
        Me.dgv017BRIVIVEL120F010.MultiSelect = False
        Me.dgv017BRIVIVEL120F010.Name = "dgv017BRIVIVEL120F010"
        Me.dgv017BRIVIVEL120F010.ReadOnly = True
        Me.dgv017BRIVIVEL120F010.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv017BRIVIVEL120F010.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv017BRIVIVEL120F010.RowTemplate.Height = 21
        Me.dgv017BRIVIVEL120F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv017BRIVIVEL120F010.Size = New System.Drawing.Size(800, 128)
        Me.dgv017BRIVIVEL120F010.StandardTab = True
        Me.dgv017BRIVIVEL120F010.TabIndex = 3
        '
        'c01017BRIVIVEL120F010
        '
        Me.c01017BRIVIVEL120F010.DataPropertyName = "FORM6_CD"
        Me.c01017BRIVIVEL120F010.FillWeight = 70.0!
        Me.c01017BRIVIVEL120F010.HeaderText = "コード"
        Me.c01017BRIVIVEL120F010.Name = "c01017BRIVIVEL120F010"
        Me.c01017BRIVIVEL120F010.ReadOnly = True
        Me.c01017BRIVIVEL120F010.Width = 70
        '
        'c02017BRIVIVEL120F010
        '
        Me.c02017BRIVIVEL120F010.DataPropertyName = "FORM6_NM"
        Me.c02017BRIVIVEL120F010.FillWeight = 710.0!
        Me.c02017BRIVIVEL120F010.HeaderText = "分化度"
        Me.c02017BRIVIVEL120F010.Name = "c02017BRIVIVEL120F010"
        Me.c02017BRIVIVEL120F010.ReadOnly = True
        Me.c02017BRIVIVEL120F010.Width = 710
        '
        'BRIVIVEL120F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(914, 650)
        Me.Controls.Add(Me.dgv017BRIVIVEL120F010)
        Me.Controls.Add(Me.lbl016BRIVIVEL120F010)
        Me.Controls.Add(Me.lbl015BRIVIVEL120F010)
        Me.Controls.Add(Me.dgv014BRIVIVEL120F010)
        Me.Controls.Add(Me.tab001BRIVIVEL120F010)
        Me.Name = "BRIVIVEL120F010"
        Me.Text = "組織形態検索"
        Me.Title = "組 織 形 態 検 索"
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.tab001BRIVIVEL120F010, 0)
        Me.Controls.SetChildIndex(Me.dgv014BRIVIVEL120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015BRIVIVEL120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl016BRIVIVEL120F010, 0)
        Me.Controls.SetChildIndex(Me.dgv017BRIVIVEL120F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.tab001BRIVIVEL120F010.ResumeLayout(False)
        Me.tpg002BRIVIVEL120F010.ResumeLayout(False)
        Me.tpg002BRIVIVEL120F010.PerformLayout()
        Me.grp003BRIVIVEL120F010.ResumeLayout(False)
        Me.tpg012BRIVIVEL120F010.ResumeLayout(False)
        CType(Me.dgv013BRIVIVEL120F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv014BRIVIVEL120F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv017BRIVIVEL120F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tab001BRIVIVEL120F010 As System.Windows.Forms.TabControl
    Friend WithEvents tpg002BRIVIVEL120F010 As System.Windows.Forms.TabPage
    Friend WithEvents txt008BRIVIVEL120F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl007BRIVIVEL120F010 As System.Windows.Forms.Label
    Friend WithEvents grp003BRIVIVEL120F010 As System.Windows.Forms.GroupBox
    Friend WithEvents tpg012BRIVIVEL120F010 As System.Windows.Forms.TabPage
    Friend WithEvents dgv013BRIVIVEL120F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl016BRIVIVEL120F010 As System.Windows.Forms.Label
    Friend WithEvents lbl015BRIVIVEL120F010 As System.Windows.Forms.Label
    Friend WithEvents dgv014BRIVIVEL120F010 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv017BRIVIVEL120F010 As System.Windows.Forms.DataGridView
    Friend WithEvents rdo006BRIVIVEL120F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo005BRIVIVEL120F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo004BRIVIVEL120F010 As TELREMEX.BT_RadioButton
    Friend WithEvents btn011BRIVIVEL120F010 As TELREMEX.BT_Button
    Friend WithEvents lbl009BRIVIVEL120F010 As System.Windows.Forms.Label
    Public WithEvents lik010BRIVIVEL120F010 As TELREMEX.BT_Like
    Friend WithEvents c01013BRIVIVEL120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02013BRIVIVEL120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01014BRIVIVEL120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02014BRIVIVEL120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03014BRIVIVEL120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04014BRIVIVEL120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05014BRIVIVEL120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06014BRIVIVEL120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01017BRIVIVEL120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02017BRIVIVEL120F010 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
