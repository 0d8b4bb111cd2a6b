<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL230F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    'Form は dispose をオーバーライドしてコンポーネントのリストをクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ' メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    ' Windows フォーム デザイナを使用して変更できます。  
    ' コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl001BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.tab003BRIVIVEL230F010 = New System.Windows.Forms.TabControl()
        Me.tpg004BRIVIVEL230F010 = New System.Windows.Forms.TabPage()
        Me.lbl012BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lik013BRIVIVEL230F010 = New TELREMEX.BT_Like()
        Me.btn014BRIVIVEL230F010 = New TELREMEX.BT_Button()
        Me.txt011BRIVIVEL230F010 = New TELREMEX.BT_TextBox()
        Me.lbl010BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.grp005BRIVIVEL230F010 = New System.Windows.Forms.GroupBox()
        Me.rdo009BRIVIVEL230F010 = New TELREMEX.BT_RadioButton()
        Me.rdo008BRIVIVEL230F010 = New TELREMEX.BT_RadioButton()
        Me.rdo007BRIVIVEL230F010 = New TELREMEX.BT_RadioButton()
        Me.rdo006BRIVIVEL230F010 = New TELREMEX.BT_RadioButton()
        Me.tpg015BRIVIVEL230F010 = New System.Windows.Forms.TabPage()
        Me.dgv017BRIVIVEL230F010 = New System.Windows.Forms.DataGridView()
        Me.c01017BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02017BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03017BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv016BRIVIVEL230F010 = New System.Windows.Forms.DataGridView()
        Me.c01016BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02016BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpg018BRIVIVEL230F010 = New System.Windows.Forms.TabPage()
        Me.btn028BRIVIVEL230F010 = New TELREMEX.BT_Button()
        Me.lbl024BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.grp025BRIVIVEL230F010 = New System.Windows.Forms.GroupBox()
        Me.rdo027BRIVIVEL230F010 = New TELREMEX.BT_RadioButton()
        Me.rdo026BRIVIVEL230F010 = New TELREMEX.BT_RadioButton()
        Me.txt023BRIVIVEL230F010 = New TELREMEX.BT_TextBox()
        Me.lbl022BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.grp019BRIVIVEL230F010 = New System.Windows.Forms.GroupBox()
        Me.rdo021BRIVIVEL230F010 = New TELREMEX.BT_RadioButton()
        Me.rdo020BRIVIVEL230F010 = New TELREMEX.BT_RadioButton()
        Me.dgv029BRIVIVEL230F010 = New System.Windows.Forms.DataGridView()
        Me.c01029BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02029BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03029BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04029BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05029BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06029BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07029BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08029BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09029BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10029BRIVIVEL230F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl032BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl031BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl030BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl034BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl033BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl035BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl038BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl041BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl036BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl039BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl042BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl037BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl040BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.lbl043BRIVIVEL230F010 = New System.Windows.Forms.Label()
        Me.cmb002BRIVIVEL230F010 = New System.Windows.Forms.ComboBox()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.tab003BRIVIVEL230F010.SuspendLayout()
        Me.tpg004BRIVIVEL230F010.SuspendLayout()
        Me.grp005BRIVIVEL230F010.SuspendLayout()
        Me.tpg015BRIVIVEL230F010.SuspendLayout()
        CType(Me.dgv017BRIVIVEL230F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv016BRIVIVEL230F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg018BRIVIVEL230F010.SuspendLayout()
        Me.grp025BRIVIVEL230F010.SuspendLayout()
        Me.grp019BRIVIVEL230F010.SuspendLayout()
        CType(Me.dgv029BRIVIVEL230F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(756, 7)
        Me.btn005BRIVIVEL000F010.TabIndex = 2
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(665, 7)
        Me.btn004BRIVIVEL000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn004BRIVIVEL000F010.TabIndex = 1
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(385, 35)
        Me.lbl002BRIVIVEL000F010.Text = "病 名 検 索 ( I C D 9 )"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.cmb002BRIVIVEL230F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.lbl001BRIVIVEL230F010)
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(848, 55)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl001BRIVIVEL230F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.cmb002BRIVIVEL230F010, 0)
        '
        'lbl001BRIVIVEL230F010
        '
        Me.lbl001BRIVIVEL230F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001BRIVIVEL230F010.ForeColor = System.Drawing.Color.White
        Me.lbl001BRIVIVEL230F010.Location = New System.Drawing.Point(428, 12)
        Me.lbl001BRIVIVEL230F010.Name = "lbl001BRIVIVEL230F010"
        Me.lbl001BRIVIVEL230F010.Size = New System.Drawing.Size(110, 15)
        Me.lbl001BRIVIVEL230F010.TabIndex = 3
        Me.lbl001BRIVIVEL230F010.Text = "日本語病名を"
        '
        'tab003BRIVIVEL230F010
        '
        Me.tab003BRIVIVEL230F010.Controls.Add(Me.tpg004BRIVIVEL230F010)
        Me.tab003BRIVIVEL230F010.Controls.Add(Me.tpg015BRIVIVEL230F010)
        Me.tab003BRIVIVEL230F010.Controls.Add(Me.tpg018BRIVIVEL230F010)
        Me.tab003BRIVIVEL230F010.Location = New System.Drawing.Point(5, 57)
        Me.tab003BRIVIVEL230F010.Name = "tab003BRIVIVEL230F010"
        Me.tab003BRIVIVEL230F010.SelectedIndex = 0
        Me.tab003BRIVIVEL230F010.Size = New System.Drawing.Size(837, 250)
        Me.tab003BRIVIVEL230F010.TabIndex = 1
        '
        'tpg004BRIVIVEL230F010
        '
        Me.tpg004BRIVIVEL230F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg004BRIVIVEL230F010.Controls.Add(Me.lbl012BRIVIVEL230F010)
        Me.tpg004BRIVIVEL230F010.Controls.Add(Me.lik013BRIVIVEL230F010)
        Me.tpg004BRIVIVEL230F010.Controls.Add(Me.btn014BRIVIVEL230F010)
        Me.tpg004BRIVIVEL230F010.Controls.Add(Me.txt011BRIVIVEL230F010)
        Me.tpg004BRIVIVEL230F010.Controls.Add(Me.lbl010BRIVIVEL230F010)
        Me.tpg004BRIVIVEL230F010.Controls.Add(Me.grp005BRIVIVEL230F010)
        Me.tpg004BRIVIVEL230F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg004BRIVIVEL230F010.Name = "tpg004BRIVIVEL230F010"
        Me.tpg004BRIVIVEL230F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg004BRIVIVEL230F010.Size = New System.Drawing.Size(829, 222)
        Me.tpg004BRIVIVEL230F010.TabIndex = 0
        Me.tpg004BRIVIVEL230F010.Text = "　　検索　　"
        '
        'lbl012BRIVIVEL230F010
        '
        Me.lbl012BRIVIVEL230F010.Location = New System.Drawing.Point(626, 46)
        Me.lbl012BRIVIVEL230F010.Name = "lbl012BRIVIVEL230F010"
        Me.lbl012BRIVIVEL230F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl012BRIVIVEL230F010.TabIndex = 3
        Me.lbl012BRIVIVEL230F010.Text = "検索方法"
        Me.lbl012BRIVIVEL230F010.Visible = False
        '
        'lik013BRIVIVEL230F010
        '
        Me.lik013BRIVIVEL230F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik013BRIVIVEL230F010.LinkNextFocusControl = "txt011BRIVIVEL230F010"
        Me.lik013BRIVIVEL230F010.Location = New System.Drawing.Point(77, 69)
        Me.lik013BRIVIVEL230F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik013BRIVIVEL230F010.Name = "lik013BRIVIVEL230F010"
        Me.lik013BRIVIVEL230F010.Size = New System.Drawing.Size(193, 22)
        Me.lik013BRIVIVEL230F010.TabIndex = 4
        Me.lik013BRIVIVEL230F010.TabStop = False
        '
        'btn014BRIVIVEL230F010
        '
        Me.btn014BRIVIVEL230F010.ButtonText = "検索(F11)"
        Me.btn014BRIVIVEL230F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn014BRIVIVEL230F010.Location = New System.Drawing.Point(372, 135)
        Me.btn014BRIVIVEL230F010.Name = "btn014BRIVIVEL230F010"
        Me.btn014BRIVIVEL230F010.Size = New System.Drawing.Size(85, 40)
        Me.btn014BRIVIVEL230F010.TabIndex = 5
        '
        'txt011BRIVIVEL230F010
        '
        Me.txt011BRIVIVEL230F010.Location = New System.Drawing.Point(77, 46)
        Me.txt011BRIVIVEL230F010.MaxLength = 200
        Me.txt011BRIVIVEL230F010.Name = "txt011BRIVIVEL230F010"
        Me.txt011BRIVIVEL230F010.Size = New System.Drawing.Size(429, 22)
        Me.txt011BRIVIVEL230F010.TabIndex = 2
        '
        'lbl010BRIVIVEL230F010
        '
        Me.lbl010BRIVIVEL230F010.Location = New System.Drawing.Point(5, 50)
        Me.lbl010BRIVIVEL230F010.Name = "lbl010BRIVIVEL230F010"
        Me.lbl010BRIVIVEL230F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl010BRIVIVEL230F010.TabIndex = 1
        Me.lbl010BRIVIVEL230F010.Text = "検索文字"
        '
        'grp005BRIVIVEL230F010
        '
        Me.grp005BRIVIVEL230F010.Controls.Add(Me.rdo009BRIVIVEL230F010)
        Me.grp005BRIVIVEL230F010.Controls.Add(Me.rdo008BRIVIVEL230F010)
        Me.grp005BRIVIVEL230F010.Controls.Add(Me.rdo007BRIVIVEL230F010)
        Me.grp005BRIVIVEL230F010.Controls.Add(Me.rdo006BRIVIVEL230F010)
        Me.grp005BRIVIVEL230F010.Location = New System.Drawing.Point(77, 5)
        Me.grp005BRIVIVEL230F010.Name = "grp005BRIVIVEL230F010"
        Me.grp005BRIVIVEL230F010.Size = New System.Drawing.Size(429, 40)
        Me.grp005BRIVIVEL230F010.TabIndex = 0
        Me.grp005BRIVIVEL230F010.TabStop = False
        Me.grp005BRIVIVEL230F010.Text = "検索種類"
        '
        'rdo009BRIVIVEL230F010
        '
        Me.rdo009BRIVIVEL230F010.BackColorLinkControls = New String(-1) {}
        Me.rdo009BRIVIVEL230F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo009BRIVIVEL230F010.LinkControls = New String(-1) {}
        Me.rdo009BRIVIVEL230F010.Location = New System.Drawing.Point(331, 16)
        Me.rdo009BRIVIVEL230F010.Name = "rdo009BRIVIVEL230F010"
        Me.rdo009BRIVIVEL230F010.Size = New System.Drawing.Size(57, 20)
        Me.rdo009BRIVIVEL230F010.TabIndex = 3
        Me.rdo009BRIVIVEL230F010.TabStop = True
        Me.rdo009BRIVIVEL230F010.Text = "略称"
        Me.rdo009BRIVIVEL230F010.UseVisualStyleBackColor = True
        '
        'rdo008BRIVIVEL230F010
        '
        Me.rdo008BRIVIVEL230F010.BackColorLinkControls = New String(-1) {}
        Me.rdo008BRIVIVEL230F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo008BRIVIVEL230F010.LinkControls = New String(-1) {}
        Me.rdo008BRIVIVEL230F010.Location = New System.Drawing.Point(235, 16)
        Me.rdo008BRIVIVEL230F010.Name = "rdo008BRIVIVEL230F010"
        Me.rdo008BRIVIVEL230F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo008BRIVIVEL230F010.TabIndex = 2
        Me.rdo008BRIVIVEL230F010.TabStop = True
        Me.rdo008BRIVIVEL230F010.Text = "漢字検索"
        Me.rdo008BRIVIVEL230F010.UseVisualStyleBackColor = True
        '
        'rdo007BRIVIVEL230F010
        '
        Me.rdo007BRIVIVEL230F010.BackColorLinkControls = New String(-1) {}
        Me.rdo007BRIVIVEL230F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo007BRIVIVEL230F010.LinkControls = New String(-1) {}
        Me.rdo007BRIVIVEL230F010.Location = New System.Drawing.Point(136, 16)
        Me.rdo007BRIVIVEL230F010.Name = "rdo007BRIVIVEL230F010"
        Me.rdo007BRIVIVEL230F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo007BRIVIVEL230F010.TabIndex = 1
        Me.rdo007BRIVIVEL230F010.TabStop = True
        Me.rdo007BRIVIVEL230F010.Text = "カナ検索"
        Me.rdo007BRIVIVEL230F010.UseVisualStyleBackColor = True
        '
        'rdo006BRIVIVEL230F010
        '
        Me.rdo006BRIVIVEL230F010.BackColorLinkControls = New String(-1) {}
        Me.rdo006BRIVIVEL230F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo006BRIVIVEL230F010.LinkControls = New String(-1) {}
        Me.rdo006BRIVIVEL230F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo006BRIVIVEL230F010.Name = "rdo006BRIVIVEL230F010"
        Me.rdo006BRIVIVEL230F010.Size = New System.Drawing.Size(109, 20)
        Me.rdo006BRIVIVEL230F010.TabIndex = 0
        Me.rdo006BRIVIVEL230F010.TabStop = True
        Me.rdo006BRIVIVEL230F010.Text = "病名コード"
        Me.rdo006BRIVIVEL230F010.UseVisualStyleBackColor = True
        '
        'tpg015BRIVIVEL230F010
        '
        Me.tpg015BRIVIVEL230F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg015BRIVIVEL230F010.Controls.Add(Me.dgv017BRIVIVEL230F010)
        Me.tpg015BRIVIVEL230F010.Controls.Add(Me.dgv016BRIVIVEL230F010)
        Me.tpg015BRIVIVEL230F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg015BRIVIVEL230F010.Name = "tpg015BRIVIVEL230F010"
        Me.tpg015BRIVIVEL230F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg015BRIVIVEL230F010.Size = New System.Drawing.Size(829, 222)
        Me.tpg015BRIVIVEL230F010.TabIndex = 1
        Me.tpg015BRIVIVEL230F010.Text = "　分類検索　"
        '
        'dgv017BRIVIVEL230F010
        '
        Me.dgv017BRIVIVEL230F010.AllowUserToAddRows = False
        Me.dgv017BRIVIVEL230F010.AllowUserToDeleteRows = False
        Me.dgv017BRIVIVEL230F010.AllowUserToResizeRows = False
        Me.dgv017BRIVIVEL230F010.ColumnHeadersHeight = 21
        Me.dgv017BRIVIVEL230F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv017BRIVIVEL230F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01017BRIVIVEL230F010, Me.c02017BRIVIVEL230F010, Me.c03017BRIVIVEL230F010})
        Me.dgv017BRIVIVEL230F010.EnableHeadersVisualStyles = False
        Me.dgv017BRIVIVEL230F010.Location = New System.Drawing.Point(381, 0)
        Me.dgv017BRIVIVEL230F010.MultiSelect = False
        Me.dgv017BRIVIVEL230F010.Name = "dgv017BRIVIVEL230F010"
        Me.dgv017BRIVIVEL230F010.ReadOnly = True
        Me.dgv017BRIVIVEL230F010.RowHeadersVisible = False
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv017BRIVIVEL230F010.RowsDefaultCellStyle = DataGridViewCellStyle37
        Me.dgv017BRIVIVEL230F010.RowTemplate.Height = 21
        Me.dgv017BRIVIVEL230F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv017BRIVIVEL230F010.Size = New System.Drawing.Size(448, 221)
        Me.dgv017BRIVIVEL230F010.StandardTab = True
        Me.dgv017BRIVIVEL230F010.TabIndex = 1
        '
        'c01017BRIVIVEL230F010
        '
        Me.c01017BRIVIVEL230F010.DataPropertyName = "M_GRP_CD"
        Me.c01017BRIVIVEL230F010.HeaderText = "コード"
        Me.c01017BRIVIVEL230F010.Name = "c01017BRIVIVEL230F010"
        Me.c01017BRIVIVEL230F010.ReadOnly = True
        Me.c01017BRIVIVEL230F010.Width = 80
        '
        'c02017BRIVIVEL230F010
        '
        Me.c02017BRIVIVEL230F010.DataPropertyName = "M_GRP_NM"
        Me.c02017BRIVIVEL230F010.FillWeight = 350.0!
        Me.c02017BRIVIVEL230F010.HeaderText = "中分類"
        Me.c02017BRIVIVEL230F010.Name = "c02017BRIVIVEL230F010"
        Me.c02017BRIVIVEL230F010.ReadOnly = True
        Me.c02017BRIVIVEL230F010.Width = 348
        '
        'c03017BRIVIVEL230F010
        '
        Me.c03017BRIVIVEL230F010.DataPropertyName = "L_GRP_CD"
        Me.c03017BRIVIVEL230F010.HeaderText = "大分類"
        Me.c03017BRIVIVEL230F010.Name = "c03017BRIVIVEL230F010"
        Me.c03017BRIVIVEL230F010.ReadOnly = True
        Me.c03017BRIVIVEL230F010.Visible = False
        '
        'dgv016BRIVIVEL230F010
        '
        Me.dgv016BRIVIVEL230F010.AllowUserToAddRows = False
        Me.dgv016BRIVIVEL230F010.AllowUserToDeleteRows = False
        Me.dgv016BRIVIVEL230F010.AllowUserToResizeRows = False
        Me.dgv016BRIVIVEL230F010.ColumnHeadersHeight = 21
        Me.dgv016BRIVIVEL230F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv016BRIVIVEL230F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01016BRIVIVEL230F010, Me.c02016BRIVIVEL230F010})
        Me.dgv016BRIVIVEL230F010.EnableHeadersVisualStyles = False
        Me.dgv016BRIVIVEL230F010.Location = New System.Drawing.Point(0, 0)
        Me.dgv016BRIVIVEL230F010.MultiSelect = False
        Me.dgv016BRIVIVEL230F010.Name = "dgv016BRIVIVEL230F010"
        Me.dgv016BRIVIVEL230F010.ReadOnly = True
        Me.dgv016BRIVIVEL230F010.RowHeadersVisible = False
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv016BRIVIVEL230F010.RowsDefaultCellStyle = DataGridViewCellStyle38
        Me.dgv016BRIVIVEL230F010.RowTemplate.Height = 21
        Me.dgv016BRIVIVEL230F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv016BRIVIVEL230F010.Size = New System.Drawing.Size(380, 221)
        Me.dgv016BRIVIVEL230F010.StandardTab = True
        Me.dgv016BRIVIVEL230F010.TabIndex = 0
        '
        'c01016BRIVIVEL230F010
        '
        Me.c01016BRIVIVEL230F010.DataPropertyName = "L_GRP_CD"
        Me.c01016BRIVIVEL230F010.HeaderText = "コード"
        Me.c01016BRIVIVEL230F010.Name = "c01016BRIVIVEL230F010"
        Me.c01016BRIVIVEL230F010.ReadOnly = True
        Me.c01016BRIVIVEL230F010.Width = 80
        '
        'c02016BRIVIVEL230F010
        '
        Me.c02016BRIVIVEL230F010.DataPropertyName = "L_GRP_NM"
        Me.c02016BRIVIVEL230F010.HeaderText = "大分類"
        Me.c02016BRIVIVEL230F010.Name = "c02016BRIVIVEL230F010"
        Me.c02016BRIVIVEL230F010.ReadOnly = True
        Me.c02016BRIVIVEL230F010.Width = 280
        '
        'tpg018BRIVIVEL230F010
        '
        Me.tpg018BRIVIVEL230F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg018BRIVIVEL230F010.Controls.Add(Me.btn028BRIVIVEL230F010)
        Me.tpg018BRIVIVEL230F010.Controls.Add(Me.lbl024BRIVIVEL230F010)
        Me.tpg018BRIVIVEL230F010.Controls.Add(Me.grp025BRIVIVEL230F010)
        Me.tpg018BRIVIVEL230F010.Controls.Add(Me.txt023BRIVIVEL230F010)
        Me.tpg018BRIVIVEL230F010.Controls.Add(Me.lbl022BRIVIVEL230F010)
        Me.tpg018BRIVIVEL230F010.Controls.Add(Me.grp019BRIVIVEL230F010)
        Me.tpg018BRIVIVEL230F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg018BRIVIVEL230F010.Name = "tpg018BRIVIVEL230F010"
        Me.tpg018BRIVIVEL230F010.Size = New System.Drawing.Size(829, 222)
        Me.tpg018BRIVIVEL230F010.TabIndex = 2
        Me.tpg018BRIVIVEL230F010.Text = "複数文字列検索"
        '
        'btn028BRIVIVEL230F010
        '
        Me.btn028BRIVIVEL230F010.ButtonText = "検索(F11)"
        Me.btn028BRIVIVEL230F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn028BRIVIVEL230F010.Location = New System.Drawing.Point(372, 135)
        Me.btn028BRIVIVEL230F010.Name = "btn028BRIVIVEL230F010"
        Me.btn028BRIVIVEL230F010.Size = New System.Drawing.Size(85, 40)
        Me.btn028BRIVIVEL230F010.TabIndex = 5
        '
        'lbl024BRIVIVEL230F010
        '
        Me.lbl024BRIVIVEL230F010.Location = New System.Drawing.Point(512, 24)
        Me.lbl024BRIVIVEL230F010.Name = "lbl024BRIVIVEL230F010"
        Me.lbl024BRIVIVEL230F010.Size = New System.Drawing.Size(258, 67)
        Me.lbl024BRIVIVEL230F010.TabIndex = 3
        Me.lbl024BRIVIVEL230F010.Text = "（文字列の間は１つのスペースで区切って検索してください）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "例：糖尿" & _
            " 高血圧"
        '
        'grp025BRIVIVEL230F010
        '
        Me.grp025BRIVIVEL230F010.Controls.Add(Me.rdo027BRIVIVEL230F010)
        Me.grp025BRIVIVEL230F010.Controls.Add(Me.rdo026BRIVIVEL230F010)
        Me.grp025BRIVIVEL230F010.Location = New System.Drawing.Point(77, 69)
        Me.grp025BRIVIVEL230F010.Name = "grp025BRIVIVEL230F010"
        Me.grp025BRIVIVEL230F010.Size = New System.Drawing.Size(262, 40)
        Me.grp025BRIVIVEL230F010.TabIndex = 4
        Me.grp025BRIVIVEL230F010.TabStop = False
        Me.grp025BRIVIVEL230F010.Text = "検索方法"
        '
        'rdo027BRIVIVEL230F010
        '
        Me.rdo027BRIVIVEL230F010.BackColorLinkControls = New String(-1) {}
        Me.rdo027BRIVIVEL230F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo027BRIVIVEL230F010.LinkControls = New String(-1) {}
        Me.rdo027BRIVIVEL230F010.Location = New System.Drawing.Point(136, 16)
        Me.rdo027BRIVIVEL230F010.Name = "rdo027BRIVIVEL230F010"
        Me.rdo027BRIVIVEL230F010.Size = New System.Drawing.Size(61, 21)
        Me.rdo027BRIVIVEL230F010.TabIndex = 1
        Me.rdo027BRIVIVEL230F010.Text = "ＯＲ"
        Me.rdo027BRIVIVEL230F010.UseVisualStyleBackColor = True
        '
        'rdo026BRIVIVEL230F010
        '
        Me.rdo026BRIVIVEL230F010.BackColorLinkControls = New String(-1) {}
        Me.rdo026BRIVIVEL230F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo026BRIVIVEL230F010.LinkControls = New String(-1) {}
        Me.rdo026BRIVIVEL230F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo026BRIVIVEL230F010.Name = "rdo026BRIVIVEL230F010"
        Me.rdo026BRIVIVEL230F010.Size = New System.Drawing.Size(75, 20)
        Me.rdo026BRIVIVEL230F010.TabIndex = 0
        Me.rdo026BRIVIVEL230F010.Text = "ＡＮＤ"
        Me.rdo026BRIVIVEL230F010.UseVisualStyleBackColor = True
        '
        'txt023BRIVIVEL230F010
        '
        Me.txt023BRIVIVEL230F010.Location = New System.Drawing.Point(77, 46)
        Me.txt023BRIVIVEL230F010.MaxLength = 200
        Me.txt023BRIVIVEL230F010.Name = "txt023BRIVIVEL230F010"
        Me.txt023BRIVIVEL230F010.Size = New System.Drawing.Size(429, 22)
        Me.txt023BRIVIVEL230F010.TabIndex = 2
        '
        'lbl022BRIVIVEL230F010
        '
        Me.lbl022BRIVIVEL230F010.Location = New System.Drawing.Point(5, 50)
        Me.lbl022BRIVIVEL230F010.Name = "lbl022BRIVIVEL230F010"
        Me.lbl022BRIVIVEL230F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl022BRIVIVEL230F010.TabIndex = 1
        Me.lbl022BRIVIVEL230F010.Text = "検索文字"
        '
        'grp019BRIVIVEL230F010
        '
        Me.grp019BRIVIVEL230F010.Controls.Add(Me.rdo021BRIVIVEL230F010)
        Me.grp019BRIVIVEL230F010.Controls.Add(Me.rdo020BRIVIVEL230F010)
        Me.grp019BRIVIVEL230F010.Location = New System.Drawing.Point(77, 5)
        Me.grp019BRIVIVEL230F010.Name = "grp019BRIVIVEL230F010"
        Me.grp019BRIVIVEL230F010.Size = New System.Drawing.Size(262, 40)
        Me.grp019BRIVIVEL230F010.TabIndex = 0
        Me.grp019BRIVIVEL230F010.TabStop = False
        Me.grp019BRIVIVEL230F010.Text = "検索種類"
        '
        'rdo021BRIVIVEL230F010
        '
        Me.rdo021BRIVIVEL230F010.BackColorLinkControls = New String(-1) {}
        Me.rdo021BRIVIVEL230F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo021BRIVIVEL230F010.LinkControls = New String(-1) {}
        Me.rdo021BRIVIVEL230F010.Location = New System.Drawing.Point(136, 16)
        Me.rdo021BRIVIVEL230F010.Name = "rdo021BRIVIVEL230F010"
        Me.rdo021BRIVIVEL230F010.Size = New System.Drawing.Size(102, 20)
        Me.rdo021BRIVIVEL230F010.TabIndex = 1
        Me.rdo021BRIVIVEL230F010.TabStop = True
        Me.rdo021BRIVIVEL230F010.Text = "漢字検索"
        Me.rdo021BRIVIVEL230F010.UseVisualStyleBackColor = True
        '
        'rdo020BRIVIVEL230F010
        '
        Me.rdo020BRIVIVEL230F010.BackColorLinkControls = New String(-1) {}
        Me.rdo020BRIVIVEL230F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo020BRIVIVEL230F010.LinkControls = New String(-1) {}
        Me.rdo020BRIVIVEL230F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo020BRIVIVEL230F010.Name = "rdo020BRIVIVEL230F010"
        Me.rdo020BRIVIVEL230F010.Size = New System.Drawing.Size(92, 20)
        Me.rdo020BRIVIVEL230F010.TabIndex = 0
        Me.rdo020BRIVIVEL230F010.TabStop = True
        Me.rdo020BRIVIVEL230F010.Text = "カナ検索"
        Me.rdo020BRIVIVEL230F010.UseVisualStyleBackColor = True
        '
        'dgv029BRIVIVEL230F010
        '
        Me.dgv029BRIVIVEL230F010.AllowUserToAddRows = False
        Me.dgv029BRIVIVEL230F010.AllowUserToDeleteRows = False
        Me.dgv029BRIVIVEL230F010.AllowUserToResizeRows = False
        Me.dgv029BRIVIVEL230F010.ColumnHeadersHeight = 21
        Me.dgv029BRIVIVEL230F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv029BRIVIVEL230F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01029BRIVIVEL230F010, Me.c02029BRIVIVEL230F010, Me.c03029BRIVIVEL230F010, Me.c04029BRIVIVEL230F010, Me.c05029BRIVIVEL230F010, Me.c06029BRIVIVEL230F010, Me.c07029BRIVIVEL230F010, Me.c08029BRIVIVEL230F010, Me.c09029BRIVIVEL230F010, Me.c10029BRIVIVEL230F010})
        Me.dgv029BRIVIVEL230F010.EnableHeadersVisualStyles = False
        Me.dgv029BRIVIVEL230F010.Location = New System.Drawing.Point(5, 307)
        Me.dgv029BRIVIVEL230F010.MultiSelect = False
        Me.dgv029BRIVIVEL230F010.Name = "dgv029BRIVIVEL230F010"
        Me.dgv029BRIVIVEL230F010.ReadOnly = True
        Me.dgv029BRIVIVEL230F010.RowHeadersVisible = False
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv029BRIVIVEL230F010.RowsDefaultCellStyle = DataGridViewCellStyle39
        Me.dgv029BRIVIVEL230F010.RowTemplate.Height = 21
        Me.dgv029BRIVIVEL230F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv029BRIVIVEL230F010.Size = New System.Drawing.Size(832, 199)
        Me.dgv029BRIVIVEL230F010.StandardTab = True
        Me.dgv029BRIVIVEL230F010.TabIndex = 2
        '
        'c01029BRIVIVEL230F010
        '
        Me.c01029BRIVIVEL230F010.DataPropertyName = "DISEASE_CD"
        Me.c01029BRIVIVEL230F010.FillWeight = 95.0!
        Me.c01029BRIVIVEL230F010.HeaderText = "病名コード"
        Me.c01029BRIVIVEL230F010.Name = "c01029BRIVIVEL230F010"
        Me.c01029BRIVIVEL230F010.ReadOnly = True
        Me.c01029BRIVIVEL230F010.Width = 95
        '
        'c02029BRIVIVEL230F010
        '
        Me.c02029BRIVIVEL230F010.DataPropertyName = "DISEASE_NM"
        Me.c02029BRIVIVEL230F010.FillWeight = 317.0!
        Me.c02029BRIVIVEL230F010.HeaderText = "病名日本語"
        Me.c02029BRIVIVEL230F010.Name = "c02029BRIVIVEL230F010"
        Me.c02029BRIVIVEL230F010.ReadOnly = True
        Me.c02029BRIVIVEL230F010.Width = 317
        '
        'c03029BRIVIVEL230F010
        '
        Me.c03029BRIVIVEL230F010.DataPropertyName = "DISEASE_KNM"
        Me.c03029BRIVIVEL230F010.FillWeight = 295.0!
        Me.c03029BRIVIVEL230F010.HeaderText = "病名カナ"
        Me.c03029BRIVIVEL230F010.Name = "c03029BRIVIVEL230F010"
        Me.c03029BRIVIVEL230F010.ReadOnly = True
        Me.c03029BRIVIVEL230F010.Width = 295
        '
        'c04029BRIVIVEL230F010
        '
        Me.c04029BRIVIVEL230F010.DataPropertyName = "DISEASE_RNM"
        Me.c04029BRIVIVEL230F010.HeaderText = "病名略称"
        Me.c04029BRIVIVEL230F010.Name = "c04029BRIVIVEL230F010"
        Me.c04029BRIVIVEL230F010.ReadOnly = True
        Me.c04029BRIVIVEL230F010.Visible = False
        '
        'c05029BRIVIVEL230F010
        '
        Me.c05029BRIVIVEL230F010.DataPropertyName = "GRP_CD1"
        Me.c05029BRIVIVEL230F010.HeaderText = "大"
        Me.c05029BRIVIVEL230F010.Name = "c05029BRIVIVEL230F010"
        Me.c05029BRIVIVEL230F010.ReadOnly = True
        Me.c05029BRIVIVEL230F010.Width = 35
        '
        'c06029BRIVIVEL230F010
        '
        Me.c06029BRIVIVEL230F010.DataPropertyName = "GRP_CD2"
        Me.c06029BRIVIVEL230F010.HeaderText = "中"
        Me.c06029BRIVIVEL230F010.Name = "c06029BRIVIVEL230F010"
        Me.c06029BRIVIVEL230F010.ReadOnly = True
        Me.c06029BRIVIVEL230F010.Width = 35
        '
        'c07029BRIVIVEL230F010
        '
        Me.c07029BRIVIVEL230F010.DataPropertyName = "GRP_CD3"
        Me.c07029BRIVIVEL230F010.HeaderText = "300"
        Me.c07029BRIVIVEL230F010.Name = "c07029BRIVIVEL230F010"
        Me.c07029BRIVIVEL230F010.ReadOnly = True
        Me.c07029BRIVIVEL230F010.Width = 35
        '
        'c08029BRIVIVEL230F010
        '
        Me.c08029BRIVIVEL230F010.DataPropertyName = "L_GRP_NM"
        Me.c08029BRIVIVEL230F010.HeaderText = "大分類日本語"
        Me.c08029BRIVIVEL230F010.Name = "c08029BRIVIVEL230F010"
        Me.c08029BRIVIVEL230F010.ReadOnly = True
        Me.c08029BRIVIVEL230F010.Visible = False
        '
        'c09029BRIVIVEL230F010
        '
        Me.c09029BRIVIVEL230F010.DataPropertyName = "M_GRP_NM"
        Me.c09029BRIVIVEL230F010.HeaderText = "中分類日本語"
        Me.c09029BRIVIVEL230F010.Name = "c09029BRIVIVEL230F010"
        Me.c09029BRIVIVEL230F010.ReadOnly = True
        Me.c09029BRIVIVEL230F010.Visible = False
        '
        'c10029BRIVIVEL230F010
        '
        Me.c10029BRIVIVEL230F010.DataPropertyName = "GRP300_NM"
        Me.c10029BRIVIVEL230F010.HeaderText = "300分類日本語"
        Me.c10029BRIVIVEL230F010.Name = "c10029BRIVIVEL230F010"
        Me.c10029BRIVIVEL230F010.ReadOnly = True
        Me.c10029BRIVIVEL230F010.Visible = False
        '
        'lbl032BRIVIVEL230F010
        '
        Me.lbl032BRIVIVEL230F010.Location = New System.Drawing.Point(815, 512)
        Me.lbl032BRIVIVEL230F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl032BRIVIVEL230F010.Name = "lbl032BRIVIVEL230F010"
        Me.lbl032BRIVIVEL230F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl032BRIVIVEL230F010.TabIndex = 5
        Me.lbl032BRIVIVEL230F010.Text = "件"
        '
        'lbl031BRIVIVEL230F010
        '
        Me.lbl031BRIVIVEL230F010.Location = New System.Drawing.Point(700, 512)
        Me.lbl031BRIVIVEL230F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl031BRIVIVEL230F010.Name = "lbl031BRIVIVEL230F010"
        Me.lbl031BRIVIVEL230F010.Size = New System.Drawing.Size(114, 15)
        Me.lbl031BRIVIVEL230F010.TabIndex = 4
        Me.lbl031BRIVIVEL230F010.Text = "0"
        Me.lbl031BRIVIVEL230F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl030BRIVIVEL230F010
        '
        Me.lbl030BRIVIVEL230F010.AutoEllipsis = True
        Me.lbl030BRIVIVEL230F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030BRIVIVEL230F010.Location = New System.Drawing.Point(8, 509)
        Me.lbl030BRIVIVEL230F010.Name = "lbl030BRIVIVEL230F010"
        Me.lbl030BRIVIVEL230F010.Size = New System.Drawing.Size(674, 21)
        Me.lbl030BRIVIVEL230F010.TabIndex = 3
        Me.lbl030BRIVIVEL230F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl034BRIVIVEL230F010
        '
        Me.lbl034BRIVIVEL230F010.AutoEllipsis = True
        Me.lbl034BRIVIVEL230F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034BRIVIVEL230F010.Location = New System.Drawing.Point(179, 534)
        Me.lbl034BRIVIVEL230F010.Name = "lbl034BRIVIVEL230F010"
        Me.lbl034BRIVIVEL230F010.Size = New System.Drawing.Size(663, 21)
        Me.lbl034BRIVIVEL230F010.TabIndex = 7
        Me.lbl034BRIVIVEL230F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl033BRIVIVEL230F010
        '
        Me.lbl033BRIVIVEL230F010.AutoEllipsis = True
        Me.lbl033BRIVIVEL230F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl033BRIVIVEL230F010.Location = New System.Drawing.Point(8, 534)
        Me.lbl033BRIVIVEL230F010.Name = "lbl033BRIVIVEL230F010"
        Me.lbl033BRIVIVEL230F010.Size = New System.Drawing.Size(168, 21)
        Me.lbl033BRIVIVEL230F010.TabIndex = 6
        Me.lbl033BRIVIVEL230F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl035BRIVIVEL230F010
        '
        Me.lbl035BRIVIVEL230F010.Location = New System.Drawing.Point(10, 562)
        Me.lbl035BRIVIVEL230F010.Name = "lbl035BRIVIVEL230F010"
        Me.lbl035BRIVIVEL230F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl035BRIVIVEL230F010.TabIndex = 8
        Me.lbl035BRIVIVEL230F010.Text = "大分類 :"
        '
        'lbl038BRIVIVEL230F010
        '
        Me.lbl038BRIVIVEL230F010.Location = New System.Drawing.Point(10, 587)
        Me.lbl038BRIVIVEL230F010.Name = "lbl038BRIVIVEL230F010"
        Me.lbl038BRIVIVEL230F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl038BRIVIVEL230F010.TabIndex = 11
        Me.lbl038BRIVIVEL230F010.Text = "中分類 :"
        '
        'lbl041BRIVIVEL230F010
        '
        Me.lbl041BRIVIVEL230F010.Location = New System.Drawing.Point(10, 612)
        Me.lbl041BRIVIVEL230F010.Name = "lbl041BRIVIVEL230F010"
        Me.lbl041BRIVIVEL230F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl041BRIVIVEL230F010.TabIndex = 14
        Me.lbl041BRIVIVEL230F010.Text = "300分類:"
        '
        'lbl036BRIVIVEL230F010
        '
        Me.lbl036BRIVIVEL230F010.AutoEllipsis = True
        Me.lbl036BRIVIVEL230F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036BRIVIVEL230F010.Location = New System.Drawing.Point(83, 559)
        Me.lbl036BRIVIVEL230F010.Name = "lbl036BRIVIVEL230F010"
        Me.lbl036BRIVIVEL230F010.Size = New System.Drawing.Size(55, 21)
        Me.lbl036BRIVIVEL230F010.TabIndex = 9
        Me.lbl036BRIVIVEL230F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl039BRIVIVEL230F010
        '
        Me.lbl039BRIVIVEL230F010.AutoEllipsis = True
        Me.lbl039BRIVIVEL230F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl039BRIVIVEL230F010.Location = New System.Drawing.Point(83, 584)
        Me.lbl039BRIVIVEL230F010.Name = "lbl039BRIVIVEL230F010"
        Me.lbl039BRIVIVEL230F010.Size = New System.Drawing.Size(55, 21)
        Me.lbl039BRIVIVEL230F010.TabIndex = 12
        Me.lbl039BRIVIVEL230F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl042BRIVIVEL230F010
        '
        Me.lbl042BRIVIVEL230F010.AutoEllipsis = True
        Me.lbl042BRIVIVEL230F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042BRIVIVEL230F010.Location = New System.Drawing.Point(83, 609)
        Me.lbl042BRIVIVEL230F010.Name = "lbl042BRIVIVEL230F010"
        Me.lbl042BRIVIVEL230F010.Size = New System.Drawing.Size(55, 21)
        Me.lbl042BRIVIVEL230F010.TabIndex = 15
        Me.lbl042BRIVIVEL230F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl037BRIVIVEL230F010
        '
        Me.lbl037BRIVIVEL230F010.AutoEllipsis = True
        Me.lbl037BRIVIVEL230F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037BRIVIVEL230F010.Location = New System.Drawing.Point(142, 559)
        Me.lbl037BRIVIVEL230F010.Name = "lbl037BRIVIVEL230F010"
        Me.lbl037BRIVIVEL230F010.Size = New System.Drawing.Size(700, 21)
        Me.lbl037BRIVIVEL230F010.TabIndex = 10
        Me.lbl037BRIVIVEL230F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl040BRIVIVEL230F010
        '
        Me.lbl040BRIVIVEL230F010.AutoEllipsis = True
        Me.lbl040BRIVIVEL230F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040BRIVIVEL230F010.Location = New System.Drawing.Point(142, 584)
        Me.lbl040BRIVIVEL230F010.Name = "lbl040BRIVIVEL230F010"
        Me.lbl040BRIVIVEL230F010.Size = New System.Drawing.Size(700, 21)
        Me.lbl040BRIVIVEL230F010.TabIndex = 13
        Me.lbl040BRIVIVEL230F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl043BRIVIVEL230F010
        '
        Me.lbl043BRIVIVEL230F010.AutoEllipsis = True
        Me.lbl043BRIVIVEL230F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl043BRIVIVEL230F010.Location = New System.Drawing.Point(142, 609)
        Me.lbl043BRIVIVEL230F010.Name = "lbl043BRIVIVEL230F010"
        Me.lbl043BRIVIVEL230F010.Size = New System.Drawing.Size(700, 21)
        Me.lbl043BRIVIVEL230F010.TabIndex = 16
        Me.lbl043BRIVIVEL230F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb002BRIVIVEL230F010
        '
        Me.cmb002BRIVIVEL230F010.BackColor = System.Drawing.Color.White
        Me.cmb002BRIVIVEL230F010.DisplayMember = "OVERWRITE_NM"
        Me.cmb002BRIVIVEL230F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb002BRIVIVEL230F010.FormattingEnabled = True
        Me.cmb002BRIVIVEL230F010.Location = New System.Drawing.Point(539, 8)
        Me.cmb002BRIVIVEL230F010.Name = "cmb002BRIVIVEL230F010"
        Me.cmb002BRIVIVEL230F010.Size = New System.Drawing.Size(120, 23)
        Me.cmb002BRIVIVEL230F010.TabIndex = 5
        Me.cmb002BRIVIVEL230F010.TabStop = False
        Me.cmb002BRIVIVEL230F010.ValueMember = "OVERWRITE_CD"
        '
        'BRIVIVEL230F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(848, 657)
        Me.Controls.Add(Me.lbl043BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl040BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl037BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl042BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl039BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl036BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl041BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl038BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl035BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl033BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl034BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl030BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl032BRIVIVEL230F010)
        Me.Controls.Add(Me.lbl031BRIVIVEL230F010)
        Me.Controls.Add(Me.dgv029BRIVIVEL230F010)
        Me.Controls.Add(Me.tab003BRIVIVEL230F010)
        Me.Name = "BRIVIVEL230F010"
        Me.Text = "病名検索(ICD9)"
        Me.Title = "病 名 検 索 ( I C D 9 )"
        Me.Controls.SetChildIndex(Me.tab003BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.dgv029BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl031BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl032BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl030BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl034BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl033BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl035BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl038BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl041BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl036BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl039BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl042BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl037BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl040BRIVIVEL230F010, 0)
        Me.Controls.SetChildIndex(Me.lbl043BRIVIVEL230F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.tab003BRIVIVEL230F010.ResumeLayout(False)
        Me.tpg004BRIVIVEL230F010.ResumeLayout(False)
        Me.tpg004BRIVIVEL230F010.PerformLayout()
        Me.grp005BRIVIVEL230F010.ResumeLayout(False)
        Me.tpg015BRIVIVEL230F010.ResumeLayout(False)
        CType(Me.dgv017BRIVIVEL230F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv016BRIVIVEL230F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg018BRIVIVEL230F010.ResumeLayout(False)
        Me.tpg018BRIVIVEL230F010.PerformLayout()
        Me.grp025BRIVIVEL230F010.ResumeLayout(False)
        Me.grp019BRIVIVEL230F010.ResumeLayout(False)
        CType(Me.dgv029BRIVIVEL230F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents tab003BRIVIVEL230F010 As System.Windows.Forms.TabControl
    Friend WithEvents tpg004BRIVIVEL230F010 As System.Windows.Forms.TabPage
    Friend WithEvents tpg015BRIVIVEL230F010 As System.Windows.Forms.TabPage
    Friend WithEvents tpg018BRIVIVEL230F010 As System.Windows.Forms.TabPage
    Friend WithEvents grp005BRIVIVEL230F010 As System.Windows.Forms.GroupBox
    Friend WithEvents txt011BRIVIVEL230F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl010BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents dgv016BRIVIVEL230F010 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv017BRIVIVEL230F010 As System.Windows.Forms.DataGridView
    Friend WithEvents grp019BRIVIVEL230F010 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl024BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents grp025BRIVIVEL230F010 As System.Windows.Forms.GroupBox
    Friend WithEvents txt023BRIVIVEL230F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl022BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents dgv029BRIVIVEL230F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl032BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl031BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl030BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl034BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl033BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl035BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl038BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl041BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl036BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl039BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl042BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl037BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl040BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lbl043BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents rdo027BRIVIVEL230F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo026BRIVIVEL230F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo021BRIVIVEL230F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo020BRIVIVEL230F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo009BRIVIVEL230F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo008BRIVIVEL230F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo007BRIVIVEL230F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo006BRIVIVEL230F010 As TELREMEX.BT_RadioButton
    Friend WithEvents btn014BRIVIVEL230F010 As TELREMEX.BT_Button
    Friend WithEvents btn028BRIVIVEL230F010 As TELREMEX.BT_Button
    Friend WithEvents lbl012BRIVIVEL230F010 As System.Windows.Forms.Label
    Friend WithEvents lik013BRIVIVEL230F010 As TELREMEX.BT_Like
    Friend WithEvents c01016BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02016BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents cmb002BRIVIVEL230F010 As System.Windows.Forms.ComboBox
    Friend WithEvents c01017BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02017BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03017BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01029BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02029BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03029BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04029BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05029BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06029BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07029BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08029BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09029BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10029BRIVIVEL230F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
