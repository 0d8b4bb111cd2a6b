<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LMS080F010
    Inherits LMS000F010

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
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lbl004LMS080F010 = New System.Windows.Forms.Label
        Me.lbl008LMS080F010 = New System.Windows.Forms.Label
        Me.lbl006LMS080F010 = New System.Windows.Forms.Label
        Me.lbl013LMS080F010 = New System.Windows.Forms.Label
        Me.lbl010LMS080F010 = New System.Windows.Forms.Label
        Me.dgv016LMS080F010 = New System.Windows.Forms.DataGridView
        Me.c01016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c11016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08016LMS080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmb002LMS080F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl003LMS080F010 = New System.Windows.Forms.Label
        Me.cmb014LMS080F010 = New TELREMEX.BT_MultiComboBox
        Me.pnl017LMS080F010 = New System.Windows.Forms.Panel
        Me.btn001LMS080F010 = New System.Windows.Forms.Button
        Me.btn026LMS080F010 = New System.Windows.Forms.Button
        Me.lbl025LMS080F010 = New System.Windows.Forms.Label
        Me.cmb023LMS080F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl024LMS080F010 = New System.Windows.Forms.Label
        Me.lbl022LMS080F010 = New System.Windows.Forms.Label
        Me.cmb019LMS080F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl020LMS080F010 = New System.Windows.Forms.Label
        Me.lbl018LMS080F010 = New System.Windows.Forms.Label
        Me.grp012LMS080F010 = New System.Windows.Forms.GroupBox
        Me.txt005LMS080F010 = New TELREMEX.BT_TextBox
        Me.txt007LMS080F010 = New TELREMEX.BT_TextBox
        Me.txt009LMS080F010 = New TELREMEX.BT_TextBox
        Me.num011LMS080F010 = New TELREMEX.BT_Number
        Me.btn027LMS080F010 = New System.Windows.Forms.Button
        Me.cmb028LMS080F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl029LMS080F010 = New System.Windows.Forms.Label
        Me.btn121LMS020F010 = New System.Windows.Forms.Button
        CType(Me.pct003LMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl001LMS000F010.SuspendLayout()
        CType(Me.dgv016LMS080F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl017LMS080F010.SuspendLayout()
        Me.grp012LMS080F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl002LMS000F010
        '
        Me.lbl002LMS000F010.Size = New System.Drawing.Size(180, 26)
        Me.lbl002LMS000F010.Text = "区 分 コ ン ボ"
        '
        'btn004LMS000F010
        '
        Me.btn004LMS000F010.Location = New System.Drawing.Point(222, 2)
        '
        'btn006LMS000F010
        '
        Me.btn006LMS000F010.Location = New System.Drawing.Point(458, 2)
        '
        'btn007LMS000F010
        '
        Me.btn007LMS000F010.Location = New System.Drawing.Point(576, 2)
        '
        'btn008LMS000F010
        '
        Me.btn008LMS000F010.CausesValidation = False
        Me.btn008LMS000F010.Location = New System.Drawing.Point(694, 2)
        '
        'btn005LMS000F010
        '
        Me.btn005LMS000F010.Location = New System.Drawing.Point(340, 2)
        '
        'pct003LMS000F010
        '
        Me.pct003LMS000F010.Size = New System.Drawing.Size(180, 26)
        '
        'pnl001LMS000F010
        '
        Me.pnl001LMS000F010.Size = New System.Drawing.Size(812, 35)
        '
        'lbl004LMS080F010
        '
        Me.lbl004LMS080F010.AutoSize = True
        Me.lbl004LMS080F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl004LMS080F010.Location = New System.Drawing.Point(50, 131)
        Me.lbl004LMS080F010.Name = "lbl004LMS080F010"
        Me.lbl004LMS080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl004LMS080F010.TabIndex = 0
        Me.lbl004LMS080F010.Text = "コード"
        '
        'lbl008LMS080F010
        '
        Me.lbl008LMS080F010.AutoSize = True
        Me.lbl008LMS080F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl008LMS080F010.Location = New System.Drawing.Point(50, 178)
        Me.lbl008LMS080F010.Name = "lbl008LMS080F010"
        Me.lbl008LMS080F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl008LMS080F010.TabIndex = 0
        Me.lbl008LMS080F010.Text = "略称"
        '
        'lbl006LMS080F010
        '
        Me.lbl006LMS080F010.AutoSize = True
        Me.lbl006LMS080F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl006LMS080F010.Location = New System.Drawing.Point(50, 155)
        Me.lbl006LMS080F010.Name = "lbl006LMS080F010"
        Me.lbl006LMS080F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl006LMS080F010.TabIndex = 0
        Me.lbl006LMS080F010.Text = "名称"
        '
        'lbl013LMS080F010
        '
        Me.lbl013LMS080F010.AutoSize = True
        Me.lbl013LMS080F010.Location = New System.Drawing.Point(7, 20)
        Me.lbl013LMS080F010.Name = "lbl013LMS080F010"
        Me.lbl013LMS080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl013LMS080F010.TabIndex = 0
        Me.lbl013LMS080F010.Text = "固定コード１"
        '
        'lbl010LMS080F010
        '
        Me.lbl010LMS080F010.AutoSize = True
        Me.lbl010LMS080F010.Location = New System.Drawing.Point(400, 131)
        Me.lbl010LMS080F010.Name = "lbl010LMS080F010"
        Me.lbl010LMS080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl010LMS080F010.TabIndex = 0
        Me.lbl010LMS080F010.Text = "表示順"
        '
        'dgv016LMS080F010
        '
        Me.dgv016LMS080F010.AllowUserToAddRows = False
        Me.dgv016LMS080F010.AllowUserToDeleteRows = False
        Me.dgv016LMS080F010.AllowUserToResizeRows = False
        Me.dgv016LMS080F010.ColumnHeadersHeight = 21
        Me.dgv016LMS080F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv016LMS080F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01016LMS080F010, Me.c02016LMS080F010, Me.c09016LMS080F010, Me.c03016LMS080F010, Me.c04016LMS080F010, Me.c05016LMS080F010, Me.c10016LMS080F010, Me.c11016LMS080F010, Me.c06016LMS080F010, Me.c07016LMS080F010, Me.c08016LMS080F010})
        Me.dgv016LMS080F010.EnableHeadersVisualStyles = False
        Me.dgv016LMS080F010.Location = New System.Drawing.Point(17, 226)
        Me.dgv016LMS080F010.MultiSelect = False
        Me.dgv016LMS080F010.Name = "dgv016LMS080F010"
        Me.dgv016LMS080F010.ReadOnly = True
        Me.dgv016LMS080F010.RowHeadersVisible = False
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv016LMS080F010.RowsDefaultCellStyle = DataGridViewCellStyle37
        Me.dgv016LMS080F010.RowTemplate.Height = 21
        Me.dgv016LMS080F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv016LMS080F010.Size = New System.Drawing.Size(780, 412)
        Me.dgv016LMS080F010.TabIndex = 11
        Me.dgv016LMS080F010.TabStop = False
        '
        'c01016LMS080F010
        '
        Me.c01016LMS080F010.DataPropertyName = "MNGITEM_CD"
        Me.c01016LMS080F010.HeaderText = "管理物コード"
        Me.c01016LMS080F010.Name = "c01016LMS080F010"
        Me.c01016LMS080F010.ReadOnly = True
        Me.c01016LMS080F010.ToolTipText = "管理物コード"
        Me.c01016LMS080F010.Visible = False
        '
        'c02016LMS080F010
        '
        Me.c02016LMS080F010.DataPropertyName = "MNGITEM_NM"
        Me.c02016LMS080F010.HeaderText = "管理物"
        Me.c02016LMS080F010.Name = "c02016LMS080F010"
        Me.c02016LMS080F010.ReadOnly = True
        Me.c02016LMS080F010.ToolTipText = "管理物"
        Me.c02016LMS080F010.Width = 170
        '
        'c09016LMS080F010
        '
        Me.c09016LMS080F010.DataPropertyName = "DIV1TITLE"
        Me.c09016LMS080F010.HeaderText = "区分"
        Me.c09016LMS080F010.Name = "c09016LMS080F010"
        Me.c09016LMS080F010.ReadOnly = True
        Me.c09016LMS080F010.Width = 90
        '
        'c03016LMS080F010
        '
        Me.c03016LMS080F010.DataPropertyName = "DIV1_CD"
        Me.c03016LMS080F010.HeaderText = "コード"
        Me.c03016LMS080F010.Name = "c03016LMS080F010"
        Me.c03016LMS080F010.ReadOnly = True
        Me.c03016LMS080F010.ToolTipText = "区分１コード"
        Me.c03016LMS080F010.Width = 80
        '
        'c04016LMS080F010
        '
        Me.c04016LMS080F010.DataPropertyName = "DIV1_NM"
        Me.c04016LMS080F010.HeaderText = "名称"
        Me.c04016LMS080F010.Name = "c04016LMS080F010"
        Me.c04016LMS080F010.ReadOnly = True
        Me.c04016LMS080F010.ToolTipText = "名称"
        Me.c04016LMS080F010.Width = 170
        '
        'c05016LMS080F010
        '
        Me.c05016LMS080F010.DataPropertyName = "DIV1_RNM"
        Me.c05016LMS080F010.HeaderText = "略称"
        Me.c05016LMS080F010.Name = "c05016LMS080F010"
        Me.c05016LMS080F010.ReadOnly = True
        Me.c05016LMS080F010.ToolTipText = "区分１略称"
        Me.c05016LMS080F010.Width = 90
        '
        'c10016LMS080F010
        '
        Me.c10016LMS080F010.DataPropertyName = "DIV1_GRP_CD"
        Me.c10016LMS080F010.HeaderText = "グループコード"
        Me.c10016LMS080F010.Name = "c10016LMS080F010"
        Me.c10016LMS080F010.ReadOnly = True
        Me.c10016LMS080F010.Visible = False
        '
        'c11016LMS080F010
        '
        Me.c11016LMS080F010.DataPropertyName = "DIV1_GRP_RNM"
        Me.c11016LMS080F010.HeaderText = "グループ"
        Me.c11016LMS080F010.Name = "c11016LMS080F010"
        Me.c11016LMS080F010.ReadOnly = True
        '
        'c06016LMS080F010
        '
        Me.c06016LMS080F010.DataPropertyName = "DSPORDER"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.c06016LMS080F010.DefaultCellStyle = DataGridViewCellStyle38
        Me.c06016LMS080F010.HeaderText = "表示順"
        Me.c06016LMS080F010.Name = "c06016LMS080F010"
        Me.c06016LMS080F010.ReadOnly = True
        Me.c06016LMS080F010.ToolTipText = "表示順"
        Me.c06016LMS080F010.Width = 80
        '
        'c07016LMS080F010
        '
        Me.c07016LMS080F010.DataPropertyName = "FIXED_CD1"
        Me.c07016LMS080F010.HeaderText = "固定１"
        Me.c07016LMS080F010.Name = "c07016LMS080F010"
        Me.c07016LMS080F010.ReadOnly = True
        Me.c07016LMS080F010.ToolTipText = "固定コード１"
        Me.c07016LMS080F010.Width = 80
        '
        'c08016LMS080F010
        '
        Me.c08016LMS080F010.DataPropertyName = "KBN"
        Me.c08016LMS080F010.HeaderText = "区分コード"
        Me.c08016LMS080F010.Name = "c08016LMS080F010"
        Me.c08016LMS080F010.ReadOnly = True
        Me.c08016LMS080F010.Visible = False
        '
        'cmb002LMS080F010
        '
        Me.cmb002LMS080F010.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmb002LMS080F010.ColWidths = New String() {"3", "20"}
        Me.cmb002LMS080F010.DisplayMemberEx = Nothing
        Me.cmb002LMS080F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb002LMS080F010.DropDownWidth = 196
        Me.cmb002LMS080F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb002LMS080F010.LinkControl = "lbl003LMS080F010"
        Me.cmb002LMS080F010.Location = New System.Drawing.Point(157, 11)
        Me.cmb002LMS080F010.MaxLength = 3
        Me.cmb002LMS080F010.Name = "cmb002LMS080F010"
        Me.cmb002LMS080F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb002LMS080F010.TabIndex = 2
        '
        'lbl003LMS080F010
        '
        Me.lbl003LMS080F010.AutoEllipsis = True
        Me.lbl003LMS080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003LMS080F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl003LMS080F010.Location = New System.Drawing.Point(206, 11)
        Me.lbl003LMS080F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl003LMS080F010.Name = "lbl003LMS080F010"
        Me.lbl003LMS080F010.Size = New System.Drawing.Size(168, 23)
        Me.lbl003LMS080F010.TabIndex = 0
        Me.lbl003LMS080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb014LMS080F010
        '
        Me.cmb014LMS080F010.ColWidths = New String() {"2", "10"}
        Me.cmb014LMS080F010.DisplayMemberEx = Nothing
        Me.cmb014LMS080F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb014LMS080F010.DropDownWidth = 117
        Me.cmb014LMS080F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb014LMS080F010.LinkControl = ""
        Me.cmb014LMS080F010.Location = New System.Drawing.Point(132, 17)
        Me.cmb014LMS080F010.MaxLength = 1
        Me.cmb014LMS080F010.Name = "cmb014LMS080F010"
        Me.cmb014LMS080F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb014LMS080F010.TabIndex = 0
        '
        'pnl017LMS080F010
        '
        Me.pnl017LMS080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnl017LMS080F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl017LMS080F010.Controls.Add(Me.btn001LMS080F010)
        Me.pnl017LMS080F010.Controls.Add(Me.btn026LMS080F010)
        Me.pnl017LMS080F010.Controls.Add(Me.lbl025LMS080F010)
        Me.pnl017LMS080F010.Controls.Add(Me.cmb023LMS080F010)
        Me.pnl017LMS080F010.Controls.Add(Me.lbl024LMS080F010)
        Me.pnl017LMS080F010.Controls.Add(Me.lbl022LMS080F010)
        Me.pnl017LMS080F010.Controls.Add(Me.cmb019LMS080F010)
        Me.pnl017LMS080F010.Controls.Add(Me.lbl020LMS080F010)
        Me.pnl017LMS080F010.Controls.Add(Me.lbl018LMS080F010)
        Me.pnl017LMS080F010.Controls.Add(Me.cmb002LMS080F010)
        Me.pnl017LMS080F010.Controls.Add(Me.lbl003LMS080F010)
        Me.pnl017LMS080F010.Location = New System.Drawing.Point(17, 49)
        Me.pnl017LMS080F010.Name = "pnl017LMS080F010"
        Me.pnl017LMS080F010.Size = New System.Drawing.Size(700, 76)
        Me.pnl017LMS080F010.TabIndex = 1
        '
        'btn001LMS080F010
        '
        Me.btn001LMS080F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001LMS080F010.ForeColor = System.Drawing.Color.Blue
        Me.btn001LMS080F010.Location = New System.Drawing.Point(35, 10)
        Me.btn001LMS080F010.Name = "btn001LMS080F010"
        Me.btn001LMS080F010.Size = New System.Drawing.Size(84, 23)
        Me.btn001LMS080F010.TabIndex = 0
        Me.btn001LMS080F010.TabStop = False
        Me.btn001LMS080F010.Text = "管理物"
        Me.btn001LMS080F010.UseVisualStyleBackColor = True
        '
        'btn026LMS080F010
        '
        Me.btn026LMS080F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn026LMS080F010.Location = New System.Drawing.Point(425, 41)
        Me.btn026LMS080F010.Name = "btn026LMS080F010"
        Me.btn026LMS080F010.Size = New System.Drawing.Size(85, 23)
        Me.btn026LMS080F010.TabIndex = 0
        Me.btn026LMS080F010.TabStop = False
        Me.btn026LMS080F010.Text = "複写"
        Me.btn026LMS080F010.UseVisualStyleBackColor = True
        '
        'lbl025LMS080F010
        '
        Me.lbl025LMS080F010.AutoSize = True
        Me.lbl025LMS080F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl025LMS080F010.Location = New System.Drawing.Point(380, 45)
        Me.lbl025LMS080F010.Name = "lbl025LMS080F010"
        Me.lbl025LMS080F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl025LMS080F010.TabIndex = 0
        Me.lbl025LMS080F010.Text = "より"
        '
        'cmb023LMS080F010
        '
        Me.cmb023LMS080F010.ColWidths = New String() {"6", "20"}
        Me.cmb023LMS080F010.DisplayMemberEx = Nothing
        Me.cmb023LMS080F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023LMS080F010.DropDownWidth = 157
        Me.cmb023LMS080F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb023LMS080F010.LinkControl = "lbl024LMS080F010"
        Me.cmb023LMS080F010.Location = New System.Drawing.Point(157, 41)
        Me.cmb023LMS080F010.MaxLength = 1
        Me.cmb023LMS080F010.Name = "cmb023LMS080F010"
        Me.cmb023LMS080F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb023LMS080F010.TabIndex = 4
        '
        'lbl024LMS080F010
        '
        Me.lbl024LMS080F010.AutoEllipsis = True
        Me.lbl024LMS080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024LMS080F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl024LMS080F010.Location = New System.Drawing.Point(206, 41)
        Me.lbl024LMS080F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl024LMS080F010.Name = "lbl024LMS080F010"
        Me.lbl024LMS080F010.Size = New System.Drawing.Size(168, 23)
        Me.lbl024LMS080F010.TabIndex = 0
        Me.lbl024LMS080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022LMS080F010
        '
        Me.lbl022LMS080F010.AutoSize = True
        Me.lbl022LMS080F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl022LMS080F010.Location = New System.Drawing.Point(32, 44)
        Me.lbl022LMS080F010.Name = "lbl022LMS080F010"
        Me.lbl022LMS080F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl022LMS080F010.TabIndex = 0
        Me.lbl022LMS080F010.Text = "診療情報管理の"
        '
        'cmb019LMS080F010
        '
        Me.cmb019LMS080F010.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmb019LMS080F010.ColWidths = New String() {"0", "2", "10"}
        Me.cmb019LMS080F010.DisplayMemberEx = Nothing
        Me.cmb019LMS080F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb019LMS080F010.DropDownWidth = 130
        Me.cmb019LMS080F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb019LMS080F010.LinkControl = "lbl020LMS080F010"
        Me.cmb019LMS080F010.Location = New System.Drawing.Point(507, 11)
        Me.cmb019LMS080F010.MaxLength = 1
        Me.cmb019LMS080F010.Name = "cmb019LMS080F010"
        Me.cmb019LMS080F010.Size = New System.Drawing.Size(45, 23)
        Me.cmb019LMS080F010.TabIndex = 3
        '
        'lbl020LMS080F010
        '
        Me.lbl020LMS080F010.AutoEllipsis = True
        Me.lbl020LMS080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020LMS080F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl020LMS080F010.Location = New System.Drawing.Point(555, 11)
        Me.lbl020LMS080F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl020LMS080F010.Name = "lbl020LMS080F010"
        Me.lbl020LMS080F010.Size = New System.Drawing.Size(120, 23)
        Me.lbl020LMS080F010.TabIndex = 0
        Me.lbl020LMS080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl018LMS080F010
        '
        Me.lbl018LMS080F010.AutoSize = True
        Me.lbl018LMS080F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl018LMS080F010.Location = New System.Drawing.Point(382, 14)
        Me.lbl018LMS080F010.Name = "lbl018LMS080F010"
        Me.lbl018LMS080F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl018LMS080F010.TabIndex = 0
        Me.lbl018LMS080F010.Text = "区分"
        '
        'grp012LMS080F010
        '
        Me.grp012LMS080F010.Controls.Add(Me.cmb014LMS080F010)
        Me.grp012LMS080F010.Controls.Add(Me.lbl013LMS080F010)
        Me.grp012LMS080F010.Location = New System.Drawing.Point(393, 145)
        Me.grp012LMS080F010.Name = "grp012LMS080F010"
        Me.grp012LMS080F010.Size = New System.Drawing.Size(274, 49)
        Me.grp012LMS080F010.TabIndex = 10
        Me.grp012LMS080F010.TabStop = False
        '
        'txt005LMS080F010
        '
        Me.txt005LMS080F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt005LMS080F010.Location = New System.Drawing.Point(175, 127)
        Me.txt005LMS080F010.MaxLength = 4
        Me.txt005LMS080F010.Name = "txt005LMS080F010"
        Me.txt005LMS080F010.Size = New System.Drawing.Size(45, 22)
        Me.txt005LMS080F010.TabIndex = 5
        '
        'txt007LMS080F010
        '
        Me.txt007LMS080F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt007LMS080F010.Location = New System.Drawing.Point(175, 151)
        Me.txt007LMS080F010.MaxLength = 10
        Me.txt007LMS080F010.Name = "txt007LMS080F010"
        Me.txt007LMS080F010.Size = New System.Drawing.Size(165, 22)
        Me.txt007LMS080F010.TabIndex = 6
        '
        'txt009LMS080F010
        '
        Me.txt009LMS080F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt009LMS080F010.Location = New System.Drawing.Point(175, 175)
        Me.txt009LMS080F010.MaxLength = 5
        Me.txt009LMS080F010.Name = "txt009LMS080F010"
        Me.txt009LMS080F010.Size = New System.Drawing.Size(86, 22)
        Me.txt009LMS080F010.TabIndex = 7
        '
        'num011LMS080F010
        '
        Me.num011LMS080F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num011LMS080F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num011LMS080F010.Location = New System.Drawing.Point(525, 127)
        Me.num011LMS080F010.Maximum = "9999"
        Me.num011LMS080F010.MaxLength = 4
        Me.num011LMS080F010.Minimum = "0"
        Me.num011LMS080F010.Name = "num011LMS080F010"
        Me.num011LMS080F010.Size = New System.Drawing.Size(39, 22)
        Me.num011LMS080F010.TabIndex = 9
        Me.num011LMS080F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn027LMS080F010
        '
        Me.btn027LMS080F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn027LMS080F010.ForeColor = System.Drawing.Color.Black
        Me.btn027LMS080F010.Location = New System.Drawing.Point(53, 200)
        Me.btn027LMS080F010.Name = "btn027LMS080F010"
        Me.btn027LMS080F010.Size = New System.Drawing.Size(84, 23)
        Me.btn027LMS080F010.TabIndex = 0
        Me.btn027LMS080F010.TabStop = False
        Me.btn027LMS080F010.Text = "グループ "
        Me.btn027LMS080F010.UseVisualStyleBackColor = True
        '
        'cmb028LMS080F010
        '
        Me.cmb028LMS080F010.ColWidths = New String() {"3", "20"}
        Me.cmb028LMS080F010.DisplayMemberEx = Nothing
        Me.cmb028LMS080F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb028LMS080F010.DropDownWidth = 196
        Me.cmb028LMS080F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb028LMS080F010.LinkControl = "lbl029LMS080F010"
        Me.cmb028LMS080F010.Location = New System.Drawing.Point(174, 200)
        Me.cmb028LMS080F010.MaxLength = 3
        Me.cmb028LMS080F010.Name = "cmb028LMS080F010"
        Me.cmb028LMS080F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb028LMS080F010.TabIndex = 8
        '
        'lbl029LMS080F010
        '
        Me.lbl029LMS080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl029LMS080F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl029LMS080F010.Location = New System.Drawing.Point(222, 200)
        Me.lbl029LMS080F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl029LMS080F010.Name = "lbl029LMS080F010"
        Me.lbl029LMS080F010.Size = New System.Drawing.Size(167, 23)
        Me.lbl029LMS080F010.TabIndex = 0
        Me.lbl029LMS080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn121LMS020F010
        '
        Me.btn121LMS020F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn121LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.btn121LMS020F010.Location = New System.Drawing.Point(53, 200)
        Me.btn121LMS020F010.Name = "btn121LMS020F010"
        Me.btn121LMS020F010.Size = New System.Drawing.Size(84, 23)
        Me.btn121LMS020F010.TabIndex = 93
        Me.btn121LMS020F010.TabStop = False
        Me.btn121LMS020F010.Text = "グループ "
        Me.btn121LMS020F010.UseVisualStyleBackColor = True
        '
        'LMS080F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(812, 676)
        Me.Controls.Add(Me.lbl029LMS080F010)
        Me.Controls.Add(Me.cmb028LMS080F010)
        Me.Controls.Add(Me.btn027LMS080F010)
        Me.Controls.Add(Me.num011LMS080F010)
        Me.Controls.Add(Me.txt009LMS080F010)
        Me.Controls.Add(Me.txt007LMS080F010)
        Me.Controls.Add(Me.txt005LMS080F010)
        Me.Controls.Add(Me.pnl017LMS080F010)
        Me.Controls.Add(Me.lbl004LMS080F010)
        Me.Controls.Add(Me.dgv016LMS080F010)
        Me.Controls.Add(Me.lbl010LMS080F010)
        Me.Controls.Add(Me.lbl006LMS080F010)
        Me.Controls.Add(Me.lbl008LMS080F010)
        Me.Controls.Add(Me.grp012LMS080F010)
        Me.Name = "LMS080F010"
        Me.Text = "区分コンボ"
        Me.Title = "区 分 コ ン ボ"
        Me.Controls.SetChildIndex(Me.grp012LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001LMS000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl008LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl006LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl010LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.dgv016LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.pnl017LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.txt005LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.txt007LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.txt009LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.num011LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.btn027LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.cmb028LMS080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl029LMS080F010, 0)
        CType(Me.pct003LMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl001LMS000F010.ResumeLayout(False)
        Me.pnl001LMS000F010.PerformLayout()
        CType(Me.dgv016LMS080F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl017LMS080F010.ResumeLayout(False)
        Me.pnl017LMS080F010.PerformLayout()
        Me.grp012LMS080F010.ResumeLayout(False)
        Me.grp012LMS080F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl004LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl008LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl006LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl013LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl010LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents dgv016LMS080F010 As System.Windows.Forms.DataGridView
    Friend WithEvents cmb002LMS080F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl003LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents cmb014LMS080F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents pnl017LMS080F010 As System.Windows.Forms.Panel
    Friend WithEvents grp012LMS080F010 As System.Windows.Forms.GroupBox
    Friend WithEvents txt005LMS080F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt007LMS080F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt009LMS080F010 As TELREMEX.BT_TextBox
    Friend WithEvents num011LMS080F010 As TELREMEX.BT_Number
    Friend WithEvents cmb019LMS080F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl020LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl018LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents btn026LMS080F010 As System.Windows.Forms.Button
    Friend WithEvents lbl025LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents cmb023LMS080F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl024LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl022LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents btn027LMS080F010 As System.Windows.Forms.Button
    Friend WithEvents cmb028LMS080F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl029LMS080F010 As System.Windows.Forms.Label
    Friend WithEvents c01016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08016LMS080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn001LMS080F010 As System.Windows.Forms.Button
    Friend WithEvents btn121LMS020F010 As System.Windows.Forms.Button

End Class
