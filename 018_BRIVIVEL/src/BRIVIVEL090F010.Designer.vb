<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL090F010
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tab003BRIVIVEL090F010 = New System.Windows.Forms.TabControl
        Me.tpg004BRIVIVEL090F010 = New System.Windows.Forms.TabPage
        Me.cmb012BRIVIVEL090F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl013BRIVIVEL090F010 = New System.Windows.Forms.Label
        Me.cmb009BRIVIVEL090F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl010BRIVIVEL090F010 = New System.Windows.Forms.Label
        Me.lik019BRIVIVEL090F010 = New TELREMEX.BT_Like
        Me.lik016BRIVIVEL090F010 = New TELREMEX.BT_Like
        Me.btn020BRIVIVEL090F010 = New System.Windows.Forms.Button
        Me.txt018BRIVIVEL090F010 = New TELREMEX.BT_TextBox
        Me.chk017BRIVIVEL090F010 = New TELREMEX.BT_CheckBox
        Me.txt015BRIVIVEL090F010 = New TELREMEX.BT_TextBox
        Me.chk014BRIVIVEL090F010 = New TELREMEX.BT_CheckBox
        Me.chk011BRIVIVEL090F010 = New TELREMEX.BT_CheckBox
        Me.chk008BRIVIVEL090F010 = New TELREMEX.BT_CheckBox
        Me.lbl007BRIVIVEL090F010 = New System.Windows.Forms.Label
        Me.txt006BRIVIVEL090F010 = New TELREMEX.BT_TextBox
        Me.chk005BRIVIVEL090F010 = New TELREMEX.BT_CheckBox
        Me.tpg021BRIVIVEL090F010 = New System.Windows.Forms.TabPage
        Me.dgv023BRIVIVEL090F010 = New System.Windows.Forms.DataGridView
        Me.c01023BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02023BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03023BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgv022BRIVIVEL090F010 = New System.Windows.Forms.DataGridView
        Me.c01022BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02022BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl026BRIVIVEL090F010 = New System.Windows.Forms.Label
        Me.lbl025BRIVIVEL090F010 = New System.Windows.Forms.Label
        Me.dgv024BRIVIVEL090F010 = New System.Windows.Forms.DataGridView
        Me.c01024BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02024BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03024BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04024BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05024BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06024BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07024BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08024BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09024BRIVIVEL090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl001BRIVIVEL090F010 = New System.Windows.Forms.Label
        Me.cmb002BRIVIVEL090F010 = New System.Windows.Forms.ComboBox
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.tab003BRIVIVEL090F010.SuspendLayout()
        Me.tpg004BRIVIVEL090F010.SuspendLayout()
        Me.tpg021BRIVIVEL090F010.SuspendLayout()
        CType(Me.dgv023BRIVIVEL090F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv022BRIVIVEL090F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv024BRIVIVEL090F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(812, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(721, 7)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002BRIVIVEL000F010.Text = "住 所 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.cmb002BRIVIVEL090F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.lbl001BRIVIVEL090F010)
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(904, 55)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl001BRIVIVEL090F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.cmb002BRIVIVEL090F010, 0)
        '
        'tab003BRIVIVEL090F010
        '
        Me.tab003BRIVIVEL090F010.Controls.Add(Me.tpg004BRIVIVEL090F010)
        Me.tab003BRIVIVEL090F010.Controls.Add(Me.tpg021BRIVIVEL090F010)
        Me.tab003BRIVIVEL090F010.Location = New System.Drawing.Point(14, 59)
        Me.tab003BRIVIVEL090F010.Name = "tab003BRIVIVEL090F010"
        Me.tab003BRIVIVEL090F010.SelectedIndex = 0
        Me.tab003BRIVIVEL090F010.Size = New System.Drawing.Size(717, 263)
        Me.tab003BRIVIVEL090F010.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab003BRIVIVEL090F010.TabIndex = 1
        '
        'tpg004BRIVIVEL090F010
        '
        Me.tpg004BRIVIVEL090F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.cmb012BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.lbl013BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.cmb009BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.lbl010BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.lik019BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.lik016BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.btn020BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.txt018BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.chk017BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.txt015BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.chk014BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.chk011BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.chk008BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.lbl007BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.txt006BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Controls.Add(Me.chk005BRIVIVEL090F010)
        Me.tpg004BRIVIVEL090F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg004BRIVIVEL090F010.Name = "tpg004BRIVIVEL090F010"
        Me.tpg004BRIVIVEL090F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg004BRIVIVEL090F010.Size = New System.Drawing.Size(709, 235)
        Me.tpg004BRIVIVEL090F010.TabIndex = 0
        Me.tpg004BRIVIVEL090F010.Text = "検索"
        '
        'cmb012BRIVIVEL090F010
        '
        Me.cmb012BRIVIVEL090F010.ColWidths = New String() {"9", "30"}
        Me.cmb012BRIVIVEL090F010.DisplayMember = "PREFECTURE_CD"
        Me.cmb012BRIVIVEL090F010.DisplayMemberEx = "PREFECTURE_NM"
        Me.cmb012BRIVIVEL090F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb012BRIVIVEL090F010.DropDownWidth = 298
        Me.cmb012BRIVIVEL090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb012BRIVIVEL090F010.FormattingEnabled = True
        Me.cmb012BRIVIVEL090F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb012BRIVIVEL090F010.LinkControl = "lbl013BRIVIVEL090F010"
        Me.cmb012BRIVIVEL090F010.Location = New System.Drawing.Point(213, 75)
        Me.cmb012BRIVIVEL090F010.MaxLength = 2
        Me.cmb012BRIVIVEL090F010.Name = "cmb012BRIVIVEL090F010"
        Me.cmb012BRIVIVEL090F010.Size = New System.Drawing.Size(171, 23)
        Me.cmb012BRIVIVEL090F010.TabIndex = 7
        Me.cmb012BRIVIVEL090F010.ValueMember = "PREFECTURE_CD"
        '
        'lbl013BRIVIVEL090F010
        '
        Me.lbl013BRIVIVEL090F010.AutoEllipsis = True
        Me.lbl013BRIVIVEL090F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013BRIVIVEL090F010.Location = New System.Drawing.Point(387, 76)
        Me.lbl013BRIVIVEL090F010.Name = "lbl013BRIVIVEL090F010"
        Me.lbl013BRIVIVEL090F010.Size = New System.Drawing.Size(255, 20)
        Me.lbl013BRIVIVEL090F010.TabIndex = 8
        Me.lbl013BRIVIVEL090F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb009BRIVIVEL090F010
        '
        Me.cmb009BRIVIVEL090F010.ColWidths = New String() {"9", "30"}
        Me.cmb009BRIVIVEL090F010.DisplayMember = "AREA_CD"
        Me.cmb009BRIVIVEL090F010.DisplayMemberEx = "AREA_NM"
        Me.cmb009BRIVIVEL090F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb009BRIVIVEL090F010.DropDownWidth = 298
        Me.cmb009BRIVIVEL090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb009BRIVIVEL090F010.FormattingEnabled = True
        Me.cmb009BRIVIVEL090F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb009BRIVIVEL090F010.LinkControl = "lbl010BRIVIVEL090F010"
        Me.cmb009BRIVIVEL090F010.Location = New System.Drawing.Point(213, 47)
        Me.cmb009BRIVIVEL090F010.MaxLength = 11
        Me.cmb009BRIVIVEL090F010.Name = "cmb009BRIVIVEL090F010"
        Me.cmb009BRIVIVEL090F010.Size = New System.Drawing.Size(171, 23)
        Me.cmb009BRIVIVEL090F010.TabIndex = 4
        Me.cmb009BRIVIVEL090F010.ValueMember = "AREA_CD"
        '
        'lbl010BRIVIVEL090F010
        '
        Me.lbl010BRIVIVEL090F010.AutoEllipsis = True
        Me.lbl010BRIVIVEL090F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010BRIVIVEL090F010.Location = New System.Drawing.Point(387, 48)
        Me.lbl010BRIVIVEL090F010.Name = "lbl010BRIVIVEL090F010"
        Me.lbl010BRIVIVEL090F010.Size = New System.Drawing.Size(255, 20)
        Me.lbl010BRIVIVEL090F010.TabIndex = 5
        Me.lbl010BRIVIVEL090F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lik019BRIVIVEL090F010
        '
        Me.lik019BRIVIVEL090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik019BRIVIVEL090F010.LinkNextFocusControl = "txt018BRIVIVEL090F010"
        Me.lik019BRIVIVEL090F010.Location = New System.Drawing.Point(387, 131)
        Me.lik019BRIVIVEL090F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik019BRIVIVEL090F010.Name = "lik019BRIVIVEL090F010"
        Me.lik019BRIVIVEL090F010.Size = New System.Drawing.Size(193, 22)
        Me.lik019BRIVIVEL090F010.TabIndex = 14
        Me.lik019BRIVIVEL090F010.TabStop = False
        '
        'lik016BRIVIVEL090F010
        '
        Me.lik016BRIVIVEL090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik016BRIVIVEL090F010.LinkNextFocusControl = "txt015BRIVIVEL090F010"
        Me.lik016BRIVIVEL090F010.Location = New System.Drawing.Point(387, 103)
        Me.lik016BRIVIVEL090F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik016BRIVIVEL090F010.Name = "lik016BRIVIVEL090F010"
        Me.lik016BRIVIVEL090F010.Size = New System.Drawing.Size(193, 22)
        Me.lik016BRIVIVEL090F010.TabIndex = 11
        Me.lik016BRIVIVEL090F010.TabStop = False
        '
        'btn020BRIVIVEL090F010
        '
        Me.btn020BRIVIVEL090F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn020BRIVIVEL090F010.Location = New System.Drawing.Point(313, 173)
        Me.btn020BRIVIVEL090F010.Name = "btn020BRIVIVEL090F010"
        Me.btn020BRIVIVEL090F010.Size = New System.Drawing.Size(85, 40)
        Me.btn020BRIVIVEL090F010.TabIndex = 15
        Me.btn020BRIVIVEL090F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn020BRIVIVEL090F010.UseVisualStyleBackColor = True
        '
        'txt018BRIVIVEL090F010
        '
        Me.txt018BRIVIVEL090F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt018BRIVIVEL090F010.Location = New System.Drawing.Point(213, 131)
        Me.txt018BRIVIVEL090F010.MaxLength = 60
        Me.txt018BRIVIVEL090F010.Name = "txt018BRIVIVEL090F010"
        Me.txt018BRIVIVEL090F010.Size = New System.Drawing.Size(171, 22)
        Me.txt018BRIVIVEL090F010.TabIndex = 13
        '
        'chk017BRIVIVEL090F010
        '
        Me.chk017BRIVIVEL090F010.LinkControls = New String() {"txt018BRIVIVEL090F010", "lik019BRIVIVEL090F010"}
        Me.chk017BRIVIVEL090F010.Location = New System.Drawing.Point(26, 133)
        Me.chk017BRIVIVEL090F010.Name = "chk017BRIVIVEL090F010"
        Me.chk017BRIVIVEL090F010.Size = New System.Drawing.Size(186, 19)
        Me.chk017BRIVIVEL090F010.TabIndex = 12
        Me.chk017BRIVIVEL090F010.Text = "地区"
        Me.chk017BRIVIVEL090F010.UseVisualStyleBackColor = True
        '
        'txt015BRIVIVEL090F010
        '
        Me.txt015BRIVIVEL090F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt015BRIVIVEL090F010.Location = New System.Drawing.Point(213, 103)
        Me.txt015BRIVIVEL090F010.MaxLength = 40
        Me.txt015BRIVIVEL090F010.Name = "txt015BRIVIVEL090F010"
        Me.txt015BRIVIVEL090F010.Size = New System.Drawing.Size(171, 22)
        Me.txt015BRIVIVEL090F010.TabIndex = 10
        '
        'chk014BRIVIVEL090F010
        '
        Me.chk014BRIVIVEL090F010.LinkControls = New String() {"txt015BRIVIVEL090F010", "lik016BRIVIVEL090F010"}
        Me.chk014BRIVIVEL090F010.Location = New System.Drawing.Point(26, 105)
        Me.chk014BRIVIVEL090F010.Name = "chk014BRIVIVEL090F010"
        Me.chk014BRIVIVEL090F010.Size = New System.Drawing.Size(186, 19)
        Me.chk014BRIVIVEL090F010.TabIndex = 9
        Me.chk014BRIVIVEL090F010.Text = "市区町村"
        Me.chk014BRIVIVEL090F010.UseVisualStyleBackColor = True
        '
        'chk011BRIVIVEL090F010
        '
        Me.chk011BRIVIVEL090F010.LinkControls = New String() {"cmb012BRIVIVEL090F010"}
        Me.chk011BRIVIVEL090F010.Location = New System.Drawing.Point(26, 77)
        Me.chk011BRIVIVEL090F010.Name = "chk011BRIVIVEL090F010"
        Me.chk011BRIVIVEL090F010.Size = New System.Drawing.Size(186, 19)
        Me.chk011BRIVIVEL090F010.TabIndex = 6
        Me.chk011BRIVIVEL090F010.Text = "都道府県"
        Me.chk011BRIVIVEL090F010.UseVisualStyleBackColor = True
        '
        'chk008BRIVIVEL090F010
        '
        Me.chk008BRIVIVEL090F010.LinkControls = New String() {"cmb009BRIVIVEL090F010"}
        Me.chk008BRIVIVEL090F010.Location = New System.Drawing.Point(26, 49)
        Me.chk008BRIVIVEL090F010.Name = "chk008BRIVIVEL090F010"
        Me.chk008BRIVIVEL090F010.Size = New System.Drawing.Size(186, 19)
        Me.chk008BRIVIVEL090F010.TabIndex = 3
        Me.chk008BRIVIVEL090F010.Text = "診療圏"
        Me.chk008BRIVIVEL090F010.UseVisualStyleBackColor = True
        '
        'lbl007BRIVIVEL090F010
        '
        Me.lbl007BRIVIVEL090F010.Location = New System.Drawing.Point(387, 23)
        Me.lbl007BRIVIVEL090F010.Name = "lbl007BRIVIVEL090F010"
        Me.lbl007BRIVIVEL090F010.Size = New System.Drawing.Size(287, 15)
        Me.lbl007BRIVIVEL090F010.TabIndex = 2
        Me.lbl007BRIVIVEL090F010.Text = "'-'(ハイフン)無しで入力してください"
        '
        'txt006BRIVIVEL090F010
        '
        Me.txt006BRIVIVEL090F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt006BRIVIVEL090F010.Location = New System.Drawing.Point(213, 19)
        Me.txt006BRIVIVEL090F010.MaxLength = 7
        Me.txt006BRIVIVEL090F010.Name = "txt006BRIVIVEL090F010"
        Me.txt006BRIVIVEL090F010.Size = New System.Drawing.Size(171, 22)
        Me.txt006BRIVIVEL090F010.TabIndex = 1
        '
        'chk005BRIVIVEL090F010
        '
        Me.chk005BRIVIVEL090F010.LinkControls = New String() {"txt006BRIVIVEL090F010"}
        Me.chk005BRIVIVEL090F010.Location = New System.Drawing.Point(26, 21)
        Me.chk005BRIVIVEL090F010.Name = "chk005BRIVIVEL090F010"
        Me.chk005BRIVIVEL090F010.Size = New System.Drawing.Size(186, 19)
        Me.chk005BRIVIVEL090F010.TabIndex = 0
        Me.chk005BRIVIVEL090F010.Text = "郵便番号（前方一致）"
        Me.chk005BRIVIVEL090F010.UseVisualStyleBackColor = True
        '
        'tpg021BRIVIVEL090F010
        '
        Me.tpg021BRIVIVEL090F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg021BRIVIVEL090F010.Controls.Add(Me.dgv023BRIVIVEL090F010)
        Me.tpg021BRIVIVEL090F010.Controls.Add(Me.dgv022BRIVIVEL090F010)
        Me.tpg021BRIVIVEL090F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg021BRIVIVEL090F010.Name = "tpg021BRIVIVEL090F010"
        Me.tpg021BRIVIVEL090F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg021BRIVIVEL090F010.Size = New System.Drawing.Size(709, 235)
        Me.tpg021BRIVIVEL090F010.TabIndex = 1
        Me.tpg021BRIVIVEL090F010.Text = "住所コード"
        '
        'dgv023BRIVIVEL090F010
        '
        Me.dgv023BRIVIVEL090F010.AllowUserToAddRows = False
        Me.dgv023BRIVIVEL090F010.AllowUserToDeleteRows = False
        Me.dgv023BRIVIVEL090F010.AllowUserToResizeColumns = False
        Me.dgv023BRIVIVEL090F010.AllowUserToResizeRows = False
        Me.dgv023BRIVIVEL090F010.ColumnHeadersHeight = 21
        Me.dgv023BRIVIVEL090F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv023BRIVIVEL090F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01023BRIVIVEL090F010, Me.c02023BRIVIVEL090F010, Me.c03023BRIVIVEL090F010})
        Me.dgv023BRIVIVEL090F010.EnableHeadersVisualStyles = False
        Me.dgv023BRIVIVEL090F010.Location = New System.Drawing.Point(243, 8)
        Me.dgv023BRIVIVEL090F010.MultiSelect = False
        Me.dgv023BRIVIVEL090F010.Name = "dgv023BRIVIVEL090F010"
        Me.dgv023BRIVIVEL090F010.ReadOnly = True
        Me.dgv023BRIVIVEL090F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv023BRIVIVEL090F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv023BRIVIVEL090F010.RowTemplate.Height = 21
        Me.dgv023BRIVIVEL090F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv023BRIVIVEL090F010.Size = New System.Drawing.Size(272, 221)
        Me.dgv023BRIVIVEL090F010.TabIndex = 1
        '
        'c01023BRIVIVEL090F010
        '
        Me.c01023BRIVIVEL090F010.DataPropertyName = "MUNICIPALITY_CD"
        Me.c01023BRIVIVEL090F010.FillWeight = 80.0!
        Me.c01023BRIVIVEL090F010.HeaderText = "コード"
        Me.c01023BRIVIVEL090F010.Name = "c01023BRIVIVEL090F010"
        Me.c01023BRIVIVEL090F010.ReadOnly = True
        Me.c01023BRIVIVEL090F010.Width = 80
        '
        'c02023BRIVIVEL090F010
        '
        Me.c02023BRIVIVEL090F010.DataPropertyName = "MUNICIPALITY_NM"
        Me.c02023BRIVIVEL090F010.FillWeight = 170.0!
        Me.c02023BRIVIVEL090F010.HeaderText = "市区町村"
        Me.c02023BRIVIVEL090F010.Name = "c02023BRIVIVEL090F010"
        Me.c02023BRIVIVEL090F010.ReadOnly = True
        Me.c02023BRIVIVEL090F010.Width = 172
        '
        'c03023BRIVIVEL090F010
        '
        Me.c03023BRIVIVEL090F010.DataPropertyName = "PREFECTURE_CD"
        Me.c03023BRIVIVEL090F010.HeaderText = "都道府県コード"
        Me.c03023BRIVIVEL090F010.Name = "c03023BRIVIVEL090F010"
        Me.c03023BRIVIVEL090F010.ReadOnly = True
        Me.c03023BRIVIVEL090F010.Visible = False
        '
        'dgv022BRIVIVEL090F010
        '
        Me.dgv022BRIVIVEL090F010.AllowUserToAddRows = False
        Me.dgv022BRIVIVEL090F010.AllowUserToDeleteRows = False
        Me.dgv022BRIVIVEL090F010.AllowUserToResizeColumns = False
        Me.dgv022BRIVIVEL090F010.AllowUserToResizeRows = False
        Me.dgv022BRIVIVEL090F010.ColumnHeadersHeight = 21
        Me.dgv022BRIVIVEL090F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv022BRIVIVEL090F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01022BRIVIVEL090F010, Me.c02022BRIVIVEL090F010})
        Me.dgv022BRIVIVEL090F010.EnableHeadersVisualStyles = False
        Me.dgv022BRIVIVEL090F010.Location = New System.Drawing.Point(7, 8)
        Me.dgv022BRIVIVEL090F010.MultiSelect = False
        Me.dgv022BRIVIVEL090F010.Name = "dgv022BRIVIVEL090F010"
        Me.dgv022BRIVIVEL090F010.ReadOnly = True
        Me.dgv022BRIVIVEL090F010.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv022BRIVIVEL090F010.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv022BRIVIVEL090F010.RowTemplate.Height = 21
        Me.dgv022BRIVIVEL090F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv022BRIVIVEL090F010.Size = New System.Drawing.Size(233, 221)
        Me.dgv022BRIVIVEL090F010.TabIndex = 0
        '
        'c01022BRIVIVEL090F010
        '
        Me.c01022BRIVIVEL090F010.DataPropertyName = "PREFECTURE_CD"
        Me.c01022BRIVIVEL090F010.FillWeight = 80.0!
        Me.c01022BRIVIVEL090F010.HeaderText = "コード"
        Me.c01022BRIVIVEL090F010.Name = "c01022BRIVIVEL090F010"
        Me.c01022BRIVIVEL090F010.ReadOnly = True
        Me.c01022BRIVIVEL090F010.Width = 80
        '
        'c02022BRIVIVEL090F010
        '
        Me.c02022BRIVIVEL090F010.DataPropertyName = "PREFECTURE_NM"
        Me.c02022BRIVIVEL090F010.FillWeight = 132.0!
        Me.c02022BRIVIVEL090F010.HeaderText = "都道府県"
        Me.c02022BRIVIVEL090F010.Name = "c02022BRIVIVEL090F010"
        Me.c02022BRIVIVEL090F010.ReadOnly = True
        Me.c02022BRIVIVEL090F010.Width = 133
        '
        'lbl026BRIVIVEL090F010
        '
        Me.lbl026BRIVIVEL090F010.Location = New System.Drawing.Point(867, 551)
        Me.lbl026BRIVIVEL090F010.Name = "lbl026BRIVIVEL090F010"
        Me.lbl026BRIVIVEL090F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl026BRIVIVEL090F010.TabIndex = 4
        Me.lbl026BRIVIVEL090F010.Text = "件"
        '
        'lbl025BRIVIVEL090F010
        '
        Me.lbl025BRIVIVEL090F010.Location = New System.Drawing.Point(754, 551)
        Me.lbl025BRIVIVEL090F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl025BRIVIVEL090F010.Name = "lbl025BRIVIVEL090F010"
        Me.lbl025BRIVIVEL090F010.Size = New System.Drawing.Size(114, 15)
        Me.lbl025BRIVIVEL090F010.TabIndex = 3
        Me.lbl025BRIVIVEL090F010.Text = "0"
        Me.lbl025BRIVIVEL090F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgv024BRIVIVEL090F010
        '
        Me.dgv024BRIVIVEL090F010.AllowUserToAddRows = False
        Me.dgv024BRIVIVEL090F010.AllowUserToDeleteRows = False
        Me.dgv024BRIVIVEL090F010.AllowUserToResizeRows = False
        Me.dgv024BRIVIVEL090F010.ColumnHeadersHeight = 21
        Me.dgv024BRIVIVEL090F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv024BRIVIVEL090F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01024BRIVIVEL090F010, Me.c02024BRIVIVEL090F010, Me.c03024BRIVIVEL090F010, Me.c04024BRIVIVEL090F010, Me.c05024BRIVIVEL090F010, Me.c06024BRIVIVEL090F010, Me.c07024BRIVIVEL090F010, Me.c08024BRIVIVEL090F010, Me.c09024BRIVIVEL090F010})
        Me.dgv024BRIVIVEL090F010.EnableHeadersVisualStyles = False
        Me.dgv024BRIVIVEL090F010.Location = New System.Drawing.Point(14, 327)
        Me.dgv024BRIVIVEL090F010.MultiSelect = False
        Me.dgv024BRIVIVEL090F010.Name = "dgv024BRIVIVEL090F010"
        Me.dgv024BRIVIVEL090F010.ReadOnly = True
        Me.dgv024BRIVIVEL090F010.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv024BRIVIVEL090F010.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv024BRIVIVEL090F010.RowTemplate.Height = 21
        Me.dgv024BRIVIVEL090F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv024BRIVIVEL090F010.Size = New System.Drawing.Size(877, 222)
        Me.dgv024BRIVIVEL090F010.TabIndex = 2
        '
        'c01024BRIVIVEL090F010
        '
        Me.c01024BRIVIVEL090F010.DataPropertyName = "PREFECTURE_CD"
        Me.c01024BRIVIVEL090F010.HeaderText = "県"
        Me.c01024BRIVIVEL090F010.Name = "c01024BRIVIVEL090F010"
        Me.c01024BRIVIVEL090F010.ReadOnly = True
        Me.c01024BRIVIVEL090F010.Width = 30
        '
        'c02024BRIVIVEL090F010
        '
        Me.c02024BRIVIVEL090F010.DataPropertyName = "MUNICIPALITY_CD"
        Me.c02024BRIVIVEL090F010.HeaderText = "市"
        Me.c02024BRIVIVEL090F010.Name = "c02024BRIVIVEL090F010"
        Me.c02024BRIVIVEL090F010.ReadOnly = True
        Me.c02024BRIVIVEL090F010.Width = 40
        '
        'c03024BRIVIVEL090F010
        '
        Me.c03024BRIVIVEL090F010.DataPropertyName = "DISTRICT_CD"
        Me.c03024BRIVIVEL090F010.HeaderText = "地"
        Me.c03024BRIVIVEL090F010.Name = "c03024BRIVIVEL090F010"
        Me.c03024BRIVIVEL090F010.ReadOnly = True
        Me.c03024BRIVIVEL090F010.Width = 40
        '
        'c04024BRIVIVEL090F010
        '
        Me.c04024BRIVIVEL090F010.DataPropertyName = "PREFECTURE_NM"
        Me.c04024BRIVIVEL090F010.FillWeight = 90.0!
        Me.c04024BRIVIVEL090F010.HeaderText = "都道府県"
        Me.c04024BRIVIVEL090F010.Name = "c04024BRIVIVEL090F010"
        Me.c04024BRIVIVEL090F010.ReadOnly = True
        Me.c04024BRIVIVEL090F010.Width = 90
        '
        'c05024BRIVIVEL090F010
        '
        Me.c05024BRIVIVEL090F010.DataPropertyName = "MUNICIPALITY_NM"
        Me.c05024BRIVIVEL090F010.FillWeight = 170.0!
        Me.c05024BRIVIVEL090F010.HeaderText = "市区町村"
        Me.c05024BRIVIVEL090F010.Name = "c05024BRIVIVEL090F010"
        Me.c05024BRIVIVEL090F010.ReadOnly = True
        Me.c05024BRIVIVEL090F010.Width = 170
        '
        'c06024BRIVIVEL090F010
        '
        Me.c06024BRIVIVEL090F010.DataPropertyName = "DISTRICT_NM"
        Me.c06024BRIVIVEL090F010.HeaderText = "地区"
        Me.c06024BRIVIVEL090F010.Name = "c06024BRIVIVEL090F010"
        Me.c06024BRIVIVEL090F010.ReadOnly = True
        Me.c06024BRIVIVEL090F010.Width = 190
        '
        'c07024BRIVIVEL090F010
        '
        Me.c07024BRIVIVEL090F010.DataPropertyName = "ZIP_CD"
        Me.c07024BRIVIVEL090F010.FillWeight = 80.0!
        Me.c07024BRIVIVEL090F010.HeaderText = "郵便番号"
        Me.c07024BRIVIVEL090F010.Name = "c07024BRIVIVEL090F010"
        Me.c07024BRIVIVEL090F010.ReadOnly = True
        Me.c07024BRIVIVEL090F010.Width = 80
        '
        'c08024BRIVIVEL090F010
        '
        Me.c08024BRIVIVEL090F010.DataPropertyName = "AREA_CD"
        Me.c08024BRIVIVEL090F010.FillWeight = 95.0!
        Me.c08024BRIVIVEL090F010.HeaderText = "診療圏"
        Me.c08024BRIVIVEL090F010.Name = "c08024BRIVIVEL090F010"
        Me.c08024BRIVIVEL090F010.ReadOnly = True
        Me.c08024BRIVIVEL090F010.Width = 95
        '
        'c09024BRIVIVEL090F010
        '
        Me.c09024BRIVIVEL090F010.DataPropertyName = "AREA_NM"
        Me.c09024BRIVIVEL090F010.FillWeight = 130.0!
        Me.c09024BRIVIVEL090F010.HeaderText = "診療圏名"
        Me.c09024BRIVIVEL090F010.Name = "c09024BRIVIVEL090F010"
        Me.c09024BRIVIVEL090F010.ReadOnly = True
        Me.c09024BRIVIVEL090F010.Width = 122
        '
        'lbl001BRIVIVEL090F010
        '
        Me.lbl001BRIVIVEL090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001BRIVIVEL090F010.ForeColor = System.Drawing.Color.Transparent
        Me.lbl001BRIVIVEL090F010.Location = New System.Drawing.Point(535, 12)
        Me.lbl001BRIVIVEL090F010.Name = "lbl001BRIVIVEL090F010"
        Me.lbl001BRIVIVEL090F010.Size = New System.Drawing.Size(59, 15)
        Me.lbl001BRIVIVEL090F010.TabIndex = 0
        Me.lbl001BRIVIVEL090F010.Text = "住所を"
        '
        'cmb002BRIVIVEL090F010
        '
        Me.cmb002BRIVIVEL090F010.BackColor = System.Drawing.Color.White
        Me.cmb002BRIVIVEL090F010.DisplayMember = "OVERWRITE_NM"
        Me.cmb002BRIVIVEL090F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb002BRIVIVEL090F010.FormattingEnabled = True
        Me.cmb002BRIVIVEL090F010.Location = New System.Drawing.Point(595, 8)
        Me.cmb002BRIVIVEL090F010.Name = "cmb002BRIVIVEL090F010"
        Me.cmb002BRIVIVEL090F010.Size = New System.Drawing.Size(120, 23)
        Me.cmb002BRIVIVEL090F010.TabIndex = 0
        Me.cmb002BRIVIVEL090F010.ValueMember = "OVERWRITE_CD"
        '
        'BRIVIVEL090F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(904, 598)
        Me.Controls.Add(Me.tab003BRIVIVEL090F010)
        Me.Controls.Add(Me.lbl026BRIVIVEL090F010)
        Me.Controls.Add(Me.lbl025BRIVIVEL090F010)
        Me.Controls.Add(Me.dgv024BRIVIVEL090F010)
        Me.Name = "BRIVIVEL090F010"
        Me.Text = "住所検索"
        Me.Title = "住 所 検 索"
        Me.Controls.SetChildIndex(Me.dgv024BRIVIVEL090F010, 0)
        Me.Controls.SetChildIndex(Me.lbl025BRIVIVEL090F010, 0)
        Me.Controls.SetChildIndex(Me.lbl026BRIVIVEL090F010, 0)
        Me.Controls.SetChildIndex(Me.tab003BRIVIVEL090F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.tab003BRIVIVEL090F010.ResumeLayout(False)
        Me.tpg004BRIVIVEL090F010.ResumeLayout(False)
        Me.tpg004BRIVIVEL090F010.PerformLayout()
        Me.tpg021BRIVIVEL090F010.ResumeLayout(False)
        CType(Me.dgv023BRIVIVEL090F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv022BRIVIVEL090F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv024BRIVIVEL090F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tab003BRIVIVEL090F010 As System.Windows.Forms.TabControl
    Friend WithEvents tpg004BRIVIVEL090F010 As System.Windows.Forms.TabPage
    Friend WithEvents chk005BRIVIVEL090F010 As TELREMEX.BT_CheckBox
    Friend WithEvents tpg021BRIVIVEL090F010 As System.Windows.Forms.TabPage
    Friend WithEvents txt006BRIVIVEL090F010 As TELREMEX.BT_TextBox
    Friend WithEvents chk008BRIVIVEL090F010 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl007BRIVIVEL090F010 As System.Windows.Forms.Label
    Friend WithEvents chk011BRIVIVEL090F010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt015BRIVIVEL090F010 As TELREMEX.BT_TextBox
    Friend WithEvents chk014BRIVIVEL090F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk017BRIVIVEL090F010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt018BRIVIVEL090F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl026BRIVIVEL090F010 As System.Windows.Forms.Label
    Friend WithEvents lbl025BRIVIVEL090F010 As System.Windows.Forms.Label
    Friend WithEvents dgv024BRIVIVEL090F010 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv023BRIVIVEL090F010 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv022BRIVIVEL090F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl001BRIVIVEL090F010 As System.Windows.Forms.Label
    Friend WithEvents btn020BRIVIVEL090F010 As System.Windows.Forms.Button
    Friend WithEvents cmb002BRIVIVEL090F010 As System.Windows.Forms.ComboBox
    Friend WithEvents lik019BRIVIVEL090F010 As TELREMEX.BT_Like
    Friend WithEvents lik016BRIVIVEL090F010 As TELREMEX.BT_Like
    Friend WithEvents cmb012BRIVIVEL090F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl013BRIVIVEL090F010 As System.Windows.Forms.Label
    Friend WithEvents cmb009BRIVIVEL090F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl010BRIVIVEL090F010 As System.Windows.Forms.Label
    Friend WithEvents c01022BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02022BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01023BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02023BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03023BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01024BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02024BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03024BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04024BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05024BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06024BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07024BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08024BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09024BRIVIVEL090F010 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
