<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL130F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tab001BRIVIVEL130F010 = New System.Windows.Forms.TabControl
        Me.tpg002BRIVIVEL130F010 = New System.Windows.Forms.TabPage
        Me.lbl008BRIVIVEL130F010 = New System.Windows.Forms.Label
        Me.lik009BRIVIVEL130F010 = New TELREMEX.BT_Like
        Me.btn010BRIVIVEL130F010 = New TELREMEX.BT_Button
        Me.txt007BRIVIVEL130F010 = New TELREMEX.BT_TextBox
        Me.lbl006BRIVIVEL130F010 = New System.Windows.Forms.Label
        Me.grp003BRIVIVEL130F010 = New System.Windows.Forms.GroupBox
        Me.rdo005BRIVIVEL130F010 = New TELREMEX.BT_RadioButton
        Me.rdo004BRIVIVEL130F010 = New TELREMEX.BT_RadioButton
        Me.tpg011BRIVIVEL130F010 = New System.Windows.Forms.TabPage
        Me.dgv012BRIVIVEL130F010 = New System.Windows.Forms.DataGridView
        Me.c01012BRIVIVEL130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02012BRIVIVEL130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgv013BRIVIVEL130F010 = New System.Windows.Forms.DataGridView
        Me.c01013BRIVIVEL130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02013BRIVIVEL130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03013BRIVIVEL130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04013BRIVIVEL130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl015BRIVIVEL130F010 = New System.Windows.Forms.Label
        Me.lbl014BRIVIVEL130F010 = New System.Windows.Forms.Label
        Me.dgv016BRIVIVEL130F010 = New System.Windows.Forms.DataGridView
        Me.c01016BRIVIVEL130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02016BRIVIVEL130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03016BRIVIVEL130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.tab001BRIVIVEL130F010.SuspendLayout()
        Me.tpg002BRIVIVEL130F010.SuspendLayout()
        Me.grp003BRIVIVEL130F010.SuspendLayout()
        Me.tpg011BRIVIVEL130F010.SuspendLayout()
        CType(Me.dgv012BRIVIVEL130F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv013BRIVIVEL130F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv016BRIVIVEL130F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(821, 7)
        Me.btn005BRIVIVEL000F010.TabIndex = 2
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(730, 7)
        Me.btn004BRIVIVEL000F010.TabIndex = 1
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002BRIVIVEL000F010.Text = "外 因 分 類 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(913, 55)
        '
        'tab001BRIVIVEL130F010
        '
        Me.tab001BRIVIVEL130F010.Controls.Add(Me.tpg002BRIVIVEL130F010)
        Me.tab001BRIVIVEL130F010.Controls.Add(Me.tpg011BRIVIVEL130F010)
        Me.tab001BRIVIVEL130F010.Location = New System.Drawing.Point(5, 61)
        Me.tab001BRIVIVEL130F010.Name = "tab001BRIVIVEL130F010"
        Me.tab001BRIVIVEL130F010.SelectedIndex = 0
        Me.tab001BRIVIVEL130F010.Size = New System.Drawing.Size(904, 208)
        Me.tab001BRIVIVEL130F010.TabIndex = 1
        '
        'tpg002BRIVIVEL130F010
        '
        Me.tpg002BRIVIVEL130F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002BRIVIVEL130F010.Controls.Add(Me.lbl008BRIVIVEL130F010)
        Me.tpg002BRIVIVEL130F010.Controls.Add(Me.lik009BRIVIVEL130F010)
        Me.tpg002BRIVIVEL130F010.Controls.Add(Me.btn010BRIVIVEL130F010)
        Me.tpg002BRIVIVEL130F010.Controls.Add(Me.txt007BRIVIVEL130F010)
        Me.tpg002BRIVIVEL130F010.Controls.Add(Me.lbl006BRIVIVEL130F010)
        Me.tpg002BRIVIVEL130F010.Controls.Add(Me.grp003BRIVIVEL130F010)
        Me.tpg002BRIVIVEL130F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg002BRIVIVEL130F010.Name = "tpg002BRIVIVEL130F010"
        Me.tpg002BRIVIVEL130F010.Size = New System.Drawing.Size(896, 180)
        Me.tpg002BRIVIVEL130F010.TabIndex = 0
        Me.tpg002BRIVIVEL130F010.Text = "   検索　 "
        '
        'lbl008BRIVIVEL130F010
        '
        Me.lbl008BRIVIVEL130F010.Location = New System.Drawing.Point(726, 125)
        Me.lbl008BRIVIVEL130F010.Name = "lbl008BRIVIVEL130F010"
        Me.lbl008BRIVIVEL130F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl008BRIVIVEL130F010.TabIndex = 3
        Me.lbl008BRIVIVEL130F010.Text = "検索方法"
        Me.lbl008BRIVIVEL130F010.Visible = False
        '
        'lik009BRIVIVEL130F010
        '
        Me.lik009BRIVIVEL130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik009BRIVIVEL130F010.LinkNextFocusControl = "txt007BRIVIVEL130F010"
        Me.lik009BRIVIVEL130F010.Location = New System.Drawing.Point(77, 70)
        Me.lik009BRIVIVEL130F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik009BRIVIVEL130F010.Name = "lik009BRIVIVEL130F010"
        Me.lik009BRIVIVEL130F010.Size = New System.Drawing.Size(193, 22)
        Me.lik009BRIVIVEL130F010.TabIndex = 4
        Me.lik009BRIVIVEL130F010.TabStop = False
        '
        'btn010BRIVIVEL130F010
        '
        Me.btn010BRIVIVEL130F010.ButtonText = "検索(F11)"
        Me.btn010BRIVIVEL130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn010BRIVIVEL130F010.Location = New System.Drawing.Point(432, 115)
        Me.btn010BRIVIVEL130F010.Name = "btn010BRIVIVEL130F010"
        Me.btn010BRIVIVEL130F010.Size = New System.Drawing.Size(85, 40)
        Me.btn010BRIVIVEL130F010.TabIndex = 5
        '
        'txt007BRIVIVEL130F010
        '
        Me.txt007BRIVIVEL130F010.Location = New System.Drawing.Point(77, 46)
        Me.txt007BRIVIVEL130F010.MaxLength = 200
        Me.txt007BRIVIVEL130F010.Name = "txt007BRIVIVEL130F010"
        Me.txt007BRIVIVEL130F010.Size = New System.Drawing.Size(429, 22)
        Me.txt007BRIVIVEL130F010.TabIndex = 2
        '
        'lbl006BRIVIVEL130F010
        '
        Me.lbl006BRIVIVEL130F010.Location = New System.Drawing.Point(5, 50)
        Me.lbl006BRIVIVEL130F010.Name = "lbl006BRIVIVEL130F010"
        Me.lbl006BRIVIVEL130F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl006BRIVIVEL130F010.TabIndex = 1
        Me.lbl006BRIVIVEL130F010.Text = "検索文字"
        '
        'grp003BRIVIVEL130F010
        '
        Me.grp003BRIVIVEL130F010.Controls.Add(Me.rdo005BRIVIVEL130F010)
        Me.grp003BRIVIVEL130F010.Controls.Add(Me.rdo004BRIVIVEL130F010)
        Me.grp003BRIVIVEL130F010.Location = New System.Drawing.Point(77, 5)
        Me.grp003BRIVIVEL130F010.Name = "grp003BRIVIVEL130F010"
        Me.grp003BRIVIVEL130F010.Size = New System.Drawing.Size(217, 40)
        Me.grp003BRIVIVEL130F010.TabIndex = 0
        Me.grp003BRIVIVEL130F010.TabStop = False
        Me.grp003BRIVIVEL130F010.Text = "検索種類"
        '
        'rdo005BRIVIVEL130F010
        '
        Me.rdo005BRIVIVEL130F010.BackColorLinkControls = New String(-1) {}
        Me.rdo005BRIVIVEL130F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo005BRIVIVEL130F010.LinkControls = New String(-1) {}
        Me.rdo005BRIVIVEL130F010.Location = New System.Drawing.Point(120, 16)
        Me.rdo005BRIVIVEL130F010.Name = "rdo005BRIVIVEL130F010"
        Me.rdo005BRIVIVEL130F010.Size = New System.Drawing.Size(90, 20)
        Me.rdo005BRIVIVEL130F010.TabIndex = 1
        Me.rdo005BRIVIVEL130F010.TabStop = True
        Me.rdo005BRIVIVEL130F010.Text = "漢字検索"
        Me.rdo005BRIVIVEL130F010.UseVisualStyleBackColor = True
        '
        'rdo004BRIVIVEL130F010
        '
        Me.rdo004BRIVIVEL130F010.BackColorLinkControls = New String(-1) {}
        Me.rdo004BRIVIVEL130F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo004BRIVIVEL130F010.LinkControls = New String(-1) {}
        Me.rdo004BRIVIVEL130F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo004BRIVIVEL130F010.Name = "rdo004BRIVIVEL130F010"
        Me.rdo004BRIVIVEL130F010.Size = New System.Drawing.Size(74, 20)
        Me.rdo004BRIVIVEL130F010.TabIndex = 0
        Me.rdo004BRIVIVEL130F010.TabStop = True
        Me.rdo004BRIVIVEL130F010.Text = "コード"
        Me.rdo004BRIVIVEL130F010.UseVisualStyleBackColor = True
        '
        'tpg011BRIVIVEL130F010
        '
        Me.tpg011BRIVIVEL130F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg011BRIVIVEL130F010.Controls.Add(Me.dgv012BRIVIVEL130F010)
        Me.tpg011BRIVIVEL130F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg011BRIVIVEL130F010.Name = "tpg011BRIVIVEL130F010"
        Me.tpg011BRIVIVEL130F010.Size = New System.Drawing.Size(896, 180)
        Me.tpg011BRIVIVEL130F010.TabIndex = 1
        Me.tpg011BRIVIVEL130F010.Text = " 分類検索 "
        '
        'dgv012BRIVIVEL130F010
        '
        Me.dgv012BRIVIVEL130F010.AllowUserToAddRows = False
        Me.dgv012BRIVIVEL130F010.AllowUserToDeleteRows = False
        Me.dgv012BRIVIVEL130F010.AllowUserToResizeColumns = False
        Me.dgv012BRIVIVEL130F010.AllowUserToResizeRows = False
        Me.dgv012BRIVIVEL130F010.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv012BRIVIVEL130F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv012BRIVIVEL130F010.ColumnHeadersVisible = False
        Me.dgv012BRIVIVEL130F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01012BRIVIVEL130F010, Me.c02012BRIVIVEL130F010})
        Me.dgv012BRIVIVEL130F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv012BRIVIVEL130F010.Location = New System.Drawing.Point(0, 0)
        Me.dgv012BRIVIVEL130F010.MultiSelect = False
        Me.dgv012BRIVIVEL130F010.Name = "dgv012BRIVIVEL130F010"
        Me.dgv012BRIVIVEL130F010.ReadOnly = True
        Me.dgv012BRIVIVEL130F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv012BRIVIVEL130F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv012BRIVIVEL130F010.RowTemplate.Height = 21
        Me.dgv012BRIVIVEL130F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv012BRIVIVEL130F010.Size = New System.Drawing.Size(896, 180)
        Me.dgv012BRIVIVEL130F010.StandardTab = True
        Me.dgv012BRIVIVEL130F010.TabIndex = 0
        '
        'c01012BRIVIVEL130F010
        '
        Me.c01012BRIVIVEL130F010.DataPropertyName = "CAUSE_L_GRP_CD"
        Me.c01012BRIVIVEL130F010.HeaderText = "コード"
        Me.c01012BRIVIVEL130F010.Name = "c01012BRIVIVEL130F010"
        Me.c01012BRIVIVEL130F010.ReadOnly = True
        Me.c01012BRIVIVEL130F010.Visible = False
        '
        'c02012BRIVIVEL130F010
        '
        Me.c02012BRIVIVEL130F010.DataPropertyName = "CAUSE_L_GRP_NM"
        Me.c02012BRIVIVEL130F010.HeaderText = "外因大分類"
        Me.c02012BRIVIVEL130F010.Name = "c02012BRIVIVEL130F010"
        Me.c02012BRIVIVEL130F010.ReadOnly = True
        '
        'dgv013BRIVIVEL130F010
        '
        Me.dgv013BRIVIVEL130F010.AllowUserToAddRows = False
        Me.dgv013BRIVIVEL130F010.AllowUserToDeleteRows = False
        Me.dgv013BRIVIVEL130F010.AllowUserToResizeColumns = False
        Me.dgv013BRIVIVEL130F010.AllowUserToResizeRows = False
        Me.dgv013BRIVIVEL130F010.ColumnHeadersHeight = 21
        Me.dgv013BRIVIVEL130F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv013BRIVIVEL130F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01013BRIVIVEL130F010, Me.c02013BRIVIVEL130F010, Me.c03013BRIVIVEL130F010, Me.c04013BRIVIVEL130F010})
        Me.dgv013BRIVIVEL130F010.EnableHeadersVisualStyles = False
        Me.dgv013BRIVIVEL130F010.Location = New System.Drawing.Point(5, 272)
        Me.dgv013BRIVIVEL130F010.MultiSelect = False
        Me.dgv013BRIVIVEL130F010.Name = "dgv013BRIVIVEL130F010"
        Me.dgv013BRIVIVEL130F010.ReadOnly = True
        Me.dgv013BRIVIVEL130F010.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv013BRIVIVEL130F010.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv013BRIVIVEL130F010.RowTemplate.Height = 21
        Me.dgv013BRIVIVEL130F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv013BRIVIVEL130F010.Size = New System.Drawing.Size(899, 200)
        Me.dgv013BRIVIVEL130F010.StandardTab = True
        Me.dgv013BRIVIVEL130F010.TabIndex = 2
        '
        'c01013BRIVIVEL130F010
        '
        Me.c01013BRIVIVEL130F010.DataPropertyName = "CAUSE_GRP_CD"
        Me.c01013BRIVIVEL130F010.FillWeight = 70.0!
        Me.c01013BRIVIVEL130F010.HeaderText = "コード"
        Me.c01013BRIVIVEL130F010.Name = "c01013BRIVIVEL130F010"
        Me.c01013BRIVIVEL130F010.ReadOnly = True
        Me.c01013BRIVIVEL130F010.Width = 70
        '
        'c02013BRIVIVEL130F010
        '
        Me.c02013BRIVIVEL130F010.DataPropertyName = "CAUSE_GRP_NM"
        Me.c02013BRIVIVEL130F010.FillWeight = 809.0!
        Me.c02013BRIVIVEL130F010.HeaderText = "外因分類"
        Me.c02013BRIVIVEL130F010.Name = "c02013BRIVIVEL130F010"
        Me.c02013BRIVIVEL130F010.ReadOnly = True
        Me.c02013BRIVIVEL130F010.Width = 809
        '
        'c03013BRIVIVEL130F010
        '
        Me.c03013BRIVIVEL130F010.DataPropertyName = "CAUSE_L_GRP_CD"
        Me.c03013BRIVIVEL130F010.HeaderText = "外因大分類コード"
        Me.c03013BRIVIVEL130F010.Name = "c03013BRIVIVEL130F010"
        Me.c03013BRIVIVEL130F010.ReadOnly = True
        Me.c03013BRIVIVEL130F010.Visible = False
        '
        'c04013BRIVIVEL130F010
        '
        Me.c04013BRIVIVEL130F010.DataPropertyName = "CAUSE_4GRP_PTN"
        Me.c04013BRIVIVEL130F010.HeaderText = "外因４桁細分類パターン"
        Me.c04013BRIVIVEL130F010.Name = "c04013BRIVIVEL130F010"
        Me.c04013BRIVIVEL130F010.ReadOnly = True
        Me.c04013BRIVIVEL130F010.Visible = False
        '
        'lbl015BRIVIVEL130F010
        '
        Me.lbl015BRIVIVEL130F010.Location = New System.Drawing.Point(879, 475)
        Me.lbl015BRIVIVEL130F010.Name = "lbl015BRIVIVEL130F010"
        Me.lbl015BRIVIVEL130F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl015BRIVIVEL130F010.TabIndex = 4
        Me.lbl015BRIVIVEL130F010.Text = "件"
        '
        'lbl014BRIVIVEL130F010
        '
        Me.lbl014BRIVIVEL130F010.Location = New System.Drawing.Point(764, 475)
        Me.lbl014BRIVIVEL130F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl014BRIVIVEL130F010.Name = "lbl014BRIVIVEL130F010"
        Me.lbl014BRIVIVEL130F010.Size = New System.Drawing.Size(114, 15)
        Me.lbl014BRIVIVEL130F010.TabIndex = 3
        Me.lbl014BRIVIVEL130F010.Text = "0"
        Me.lbl014BRIVIVEL130F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgv016BRIVIVEL130F010
        '
        Me.dgv016BRIVIVEL130F010.AllowUserToAddRows = False
        Me.dgv016BRIVIVEL130F010.AllowUserToDeleteRows = False
        Me.dgv016BRIVIVEL130F010.AllowUserToResizeColumns = False
        Me.dgv016BRIVIVEL130F010.AllowUserToResizeRows = False
        Me.dgv016BRIVIVEL130F010.ColumnHeadersHeight = 21
        Me.dgv016BRIVIVEL130F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv016BRIVIVEL130F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01016BRIVIVEL130F010, Me.c02016BRIVIVEL130F010, Me.c03016BRIVIVEL130F010})
        Me.dgv016BRIVIVEL130F010.EnableHeadersVisualStyles = False
        Me.dgv016BRIVIVEL130F010.Location = New System.Drawing.Point(6, 491)
        Me.dgv016BRIVIVEL130F010.MultiSelect = False
        Me.dgv016BRIVIVEL130F010.Name = "dgv016BRIVIVEL130F010"
        Me.dgv016BRIVIVEL130F010.ReadOnly = True
        Me.dgv016BRIVIVEL130F010.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv016BRIVIVEL130F010.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv016BRIVIVEL130F010.RowTemplate.Height = 21
        Me.dgv016BRIVIVEL130F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv016BRIVIVEL130F010.Size = New System.Drawing.Size(800, 133)
        Me.dgv016BRIVIVEL130F010.StandardTab = True
        Me.dgv016BRIVIVEL130F010.TabIndex = 5
        '
        'c01016BRIVIVEL130F010
        '
        Me.c01016BRIVIVEL130F010.DataPropertyName = "CAUSE_4DIGS_CD"
        Me.c01016BRIVIVEL130F010.FillWeight = 70.0!
        Me.c01016BRIVIVEL130F010.HeaderText = "コード"
        Me.c01016BRIVIVEL130F010.Name = "c01016BRIVIVEL130F010"
        Me.c01016BRIVIVEL130F010.ReadOnly = True
        Me.c01016BRIVIVEL130F010.Width = 70
        '
        'c02016BRIVIVEL130F010
        '
        Me.c02016BRIVIVEL130F010.DataPropertyName = "CAUSE_4GRP_NM"
        Me.c02016BRIVIVEL130F010.FillWeight = 710.0!
        Me.c02016BRIVIVEL130F010.HeaderText = "外因細分類"
        Me.c02016BRIVIVEL130F010.Name = "c02016BRIVIVEL130F010"
        Me.c02016BRIVIVEL130F010.ReadOnly = True
        Me.c02016BRIVIVEL130F010.Width = 710
        '
        'c03016BRIVIVEL130F010
        '
        Me.c03016BRIVIVEL130F010.DataPropertyName = "CAUSE_4GRP_PTN"
        Me.c03016BRIVIVEL130F010.HeaderText = "外因４桁細分類パターン"
        Me.c03016BRIVIVEL130F010.Name = "c03016BRIVIVEL130F010"
        Me.c03016BRIVIVEL130F010.ReadOnly = True
        Me.c03016BRIVIVEL130F010.Visible = False
        '
        'BRIVIVEL130F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(913, 652)
        Me.Controls.Add(Me.dgv016BRIVIVEL130F010)
        Me.Controls.Add(Me.lbl015BRIVIVEL130F010)
        Me.Controls.Add(Me.lbl014BRIVIVEL130F010)
        Me.Controls.Add(Me.dgv013BRIVIVEL130F010)
        Me.Controls.Add(Me.tab001BRIVIVEL130F010)
        Me.Name = "BRIVIVEL130F010"
        Me.Text = "外因分類検索"
        Me.Title = "外 因 分 類 検 索"
        Me.Controls.SetChildIndex(Me.tab001BRIVIVEL130F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.dgv013BRIVIVEL130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl014BRIVIVEL130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015BRIVIVEL130F010, 0)
        Me.Controls.SetChildIndex(Me.dgv016BRIVIVEL130F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.tab001BRIVIVEL130F010.ResumeLayout(False)
        Me.tpg002BRIVIVEL130F010.ResumeLayout(False)
        Me.tpg002BRIVIVEL130F010.PerformLayout()
        Me.grp003BRIVIVEL130F010.ResumeLayout(False)
        Me.tpg011BRIVIVEL130F010.ResumeLayout(False)
        CType(Me.dgv012BRIVIVEL130F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv013BRIVIVEL130F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv016BRIVIVEL130F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tab001BRIVIVEL130F010 As System.Windows.Forms.TabControl
    Friend WithEvents tpg002BRIVIVEL130F010 As System.Windows.Forms.TabPage
    Friend WithEvents tpg011BRIVIVEL130F010 As System.Windows.Forms.TabPage
    Friend WithEvents grp003BRIVIVEL130F010 As System.Windows.Forms.GroupBox
    Friend WithEvents txt007BRIVIVEL130F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl006BRIVIVEL130F010 As System.Windows.Forms.Label
    Friend WithEvents dgv012BRIVIVEL130F010 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv013BRIVIVEL130F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl015BRIVIVEL130F010 As System.Windows.Forms.Label
    Friend WithEvents lbl014BRIVIVEL130F010 As System.Windows.Forms.Label
    Friend WithEvents dgv016BRIVIVEL130F010 As System.Windows.Forms.DataGridView
    Friend WithEvents rdo005BRIVIVEL130F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo004BRIVIVEL130F010 As TELREMEX.BT_RadioButton
    Friend WithEvents btn010BRIVIVEL130F010 As TELREMEX.BT_Button
    Friend WithEvents lbl008BRIVIVEL130F010 As System.Windows.Forms.Label
    Friend WithEvents lik009BRIVIVEL130F010 As TELREMEX.BT_Like
    Friend WithEvents c01012BRIVIVEL130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02012BRIVIVEL130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01013BRIVIVEL130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02013BRIVIVEL130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03013BRIVIVEL130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04013BRIVIVEL130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01016BRIVIVEL130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02016BRIVIVEL130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03016BRIVIVEL130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
