<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LMS030F010
    Inherits LMS.LMS000F010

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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl017LMS030F010 = New System.Windows.Forms.Label()
        Me.lbl015LMS030F010 = New System.Windows.Forms.Label()
        Me.cmb016LMS030F010 = New TELREMEX.BT_MultiComboBox()
        Me.grp014LMS030F010 = New System.Windows.Forms.GroupBox()
        Me.lbl012LMS030F010 = New System.Windows.Forms.Label()
        Me.lbl008LMS030F010 = New System.Windows.Forms.Label()
        Me.lbl006LMS030F010 = New System.Windows.Forms.Label()
        Me.dgv022LMS030F010 = New System.Windows.Forms.DataGridView()
        Me.c01022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14022LMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl011LMS030F010 = New System.Windows.Forms.Label()
        Me.lbl004LMS030F010 = New System.Windows.Forms.Label()
        Me.lbl021LMS030F010 = New System.Windows.Forms.Label()
        Me.lbl019LMS030F010 = New System.Windows.Forms.Label()
        Me.cmb020LMS030F010 = New TELREMEX.BT_MultiComboBox()
        Me.grp018LMS030F010 = New System.Windows.Forms.GroupBox()
        Me.btn010LMS030F010 = New System.Windows.Forms.Button()
        Me.lbl001LMS030F010 = New System.Windows.Forms.Label()
        Me.lbl003LMS030F010 = New System.Windows.Forms.Label()
        Me.cmb002LMS030F010 = New TELREMEX.BT_MultiComboBox()
        Me.pnl023LMS030F010 = New System.Windows.Forms.Panel()
        Me.btn028LMS030F010 = New System.Windows.Forms.Button()
        Me.btn033LMS030F010 = New System.Windows.Forms.Button()
        Me.lbl032LMS030F010 = New System.Windows.Forms.Label()
        Me.cmb030LMS030F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl031LMS030F010 = New System.Windows.Forms.Label()
        Me.lbl029LMS030F010 = New System.Windows.Forms.Label()
        Me.txt005LMS030F010 = New TELREMEX.BT_TextBox()
        Me.txt007LMS030F010 = New TELREMEX.BT_TextBox()
        Me.txt009LMS030F010 = New TELREMEX.BT_TextBox()
        Me.num013LMS030F010 = New TELREMEX.BT_Number()
        Me.lbl027LMS030F010 = New System.Windows.Forms.Label()
        Me.lbl025LMS030F010 = New System.Windows.Forms.Label()
        Me.cmb026LMS030F010 = New TELREMEX.BT_MultiComboBox()
        Me.grp024LMS030F010 = New System.Windows.Forms.GroupBox()
        CType(Me.pct003LMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl001LMS000F010.SuspendLayout()
        Me.grp014LMS030F010.SuspendLayout()
        CType(Me.dgv022LMS030F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp018LMS030F010.SuspendLayout()
        Me.pnl023LMS030F010.SuspendLayout()
        Me.grp024LMS030F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl002LMS000F010
        '
        Me.lbl002LMS000F010.Size = New System.Drawing.Size(144, 26)
        Me.lbl002LMS000F010.Text = "管 理 状 況"
        '
        'btn004LMS000F010
        '
        Me.btn004LMS000F010.Location = New System.Drawing.Point(275, 2)
        '
        'btn006LMS000F010
        '
        Me.btn006LMS000F010.Location = New System.Drawing.Point(511, 2)
        '
        'btn007LMS000F010
        '
        Me.btn007LMS000F010.Location = New System.Drawing.Point(629, 2)
        '
        'btn008LMS000F010
        '
        Me.btn008LMS000F010.CausesValidation = False
        Me.btn008LMS000F010.Location = New System.Drawing.Point(747, 2)
        '
        'btn005LMS000F010
        '
        Me.btn005LMS000F010.Location = New System.Drawing.Point(393, 2)
        '
        'pct003LMS000F010
        '
        Me.pct003LMS000F010.Size = New System.Drawing.Size(144, 26)
        '
        'pnl001LMS000F010
        '
        Me.pnl001LMS000F010.Size = New System.Drawing.Size(865, 35)
        '
        'lbl017LMS030F010
        '
        Me.lbl017LMS030F010.AutoSize = True
        Me.lbl017LMS030F010.Location = New System.Drawing.Point(7, 45)
        Me.lbl017LMS030F010.Name = "lbl017LMS030F010"
        Me.lbl017LMS030F010.Size = New System.Drawing.Size(263, 30)
        Me.lbl017LMS030F010.TabIndex = 16
        Me.lbl017LMS030F010.Text = "明細登録時と返却時が同じ場合は１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（３は設定しないで下さい）"
        '
        'lbl015LMS030F010
        '
        Me.lbl015LMS030F010.AutoSize = True
        Me.lbl015LMS030F010.Location = New System.Drawing.Point(7, 18)
        Me.lbl015LMS030F010.Name = "lbl015LMS030F010"
        Me.lbl015LMS030F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl015LMS030F010.TabIndex = 12
        Me.lbl015LMS030F010.Text = "固定コード１"
        '
        'cmb016LMS030F010
        '
        Me.cmb016LMS030F010.ColWidths = New String() {"2", "10"}
        Me.cmb016LMS030F010.DisplayMemberEx = Nothing
        Me.cmb016LMS030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb016LMS030F010.DropDownWidth = 117
        Me.cmb016LMS030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb016LMS030F010.LinkControl = ""
        Me.cmb016LMS030F010.Location = New System.Drawing.Point(132, 15)
        Me.cmb016LMS030F010.MaxLength = 1
        Me.cmb016LMS030F010.Name = "cmb016LMS030F010"
        Me.cmb016LMS030F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb016LMS030F010.TabIndex = 13
        '
        'grp014LMS030F010
        '
        Me.grp014LMS030F010.Controls.Add(Me.cmb016LMS030F010)
        Me.grp014LMS030F010.Controls.Add(Me.lbl015LMS030F010)
        Me.grp014LMS030F010.Controls.Add(Me.lbl017LMS030F010)
        Me.grp014LMS030F010.Location = New System.Drawing.Point(426, 132)
        Me.grp014LMS030F010.Name = "grp014LMS030F010"
        Me.grp014LMS030F010.Size = New System.Drawing.Size(274, 83)
        Me.grp014LMS030F010.TabIndex = 94
        Me.grp014LMS030F010.TabStop = False
        '
        'lbl012LMS030F010
        '
        Me.lbl012LMS030F010.AutoSize = True
        Me.lbl012LMS030F010.Location = New System.Drawing.Point(82, 265)
        Me.lbl012LMS030F010.Name = "lbl012LMS030F010"
        Me.lbl012LMS030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl012LMS030F010.TabIndex = 10
        Me.lbl012LMS030F010.Text = "表示順"
        '
        'lbl008LMS030F010
        '
        Me.lbl008LMS030F010.AutoSize = True
        Me.lbl008LMS030F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl008LMS030F010.Location = New System.Drawing.Point(82, 207)
        Me.lbl008LMS030F010.Name = "lbl008LMS030F010"
        Me.lbl008LMS030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl008LMS030F010.TabIndex = 8
        Me.lbl008LMS030F010.Text = "略称"
        '
        'lbl006LMS030F010
        '
        Me.lbl006LMS030F010.AutoSize = True
        Me.lbl006LMS030F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl006LMS030F010.Location = New System.Drawing.Point(82, 179)
        Me.lbl006LMS030F010.Name = "lbl006LMS030F010"
        Me.lbl006LMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl006LMS030F010.TabIndex = 6
        Me.lbl006LMS030F010.Text = "管理状況"
        '
        'dgv022LMS030F010
        '
        Me.dgv022LMS030F010.AllowUserToAddRows = False
        Me.dgv022LMS030F010.AllowUserToDeleteRows = False
        Me.dgv022LMS030F010.AllowUserToResizeRows = False
        Me.dgv022LMS030F010.ColumnHeadersHeight = 21
        Me.dgv022LMS030F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv022LMS030F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01022LMS030F010, Me.c02022LMS030F010, Me.c03022LMS030F010, Me.c04022LMS030F010, Me.c05022LMS030F010, Me.c06022LMS030F010, Me.c07022LMS030F010, Me.c08022LMS030F010, Me.c09022LMS030F010, Me.c10022LMS030F010, Me.c11022LMS030F010, Me.c15022LMS030F010, Me.c12022LMS030F010, Me.c13022LMS030F010, Me.c14022LMS030F010})
        Me.dgv022LMS030F010.EnableHeadersVisualStyles = False
        Me.dgv022LMS030F010.Location = New System.Drawing.Point(16, 404)
        Me.dgv022LMS030F010.MultiSelect = False
        Me.dgv022LMS030F010.Name = "dgv022LMS030F010"
        Me.dgv022LMS030F010.ReadOnly = True
        Me.dgv022LMS030F010.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv022LMS030F010.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv022LMS030F010.RowTemplate.Height = 21
        Me.dgv022LMS030F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv022LMS030F010.Size = New System.Drawing.Size(837, 265)
        Me.dgv022LMS030F010.TabIndex = 18
        Me.dgv022LMS030F010.TabStop = False
        '
        'c01022LMS030F010
        '
        Me.c01022LMS030F010.DataPropertyName = "MNGITEM_CD"
        Me.c01022LMS030F010.HeaderText = "管理物コード"
        Me.c01022LMS030F010.Name = "c01022LMS030F010"
        Me.c01022LMS030F010.ReadOnly = True
        Me.c01022LMS030F010.ToolTipText = "管理物コード"
        Me.c01022LMS030F010.Visible = False
        Me.c01022LMS030F010.Width = 5
        '
        'c02022LMS030F010
        '
        Me.c02022LMS030F010.DataPropertyName = "MNGITEM_NM"
        Me.c02022LMS030F010.HeaderText = "管理物"
        Me.c02022LMS030F010.Name = "c02022LMS030F010"
        Me.c02022LMS030F010.ReadOnly = True
        Me.c02022LMS030F010.ToolTipText = "管理物"
        Me.c02022LMS030F010.Width = 170
        '
        'c03022LMS030F010
        '
        Me.c03022LMS030F010.DataPropertyName = "MNGSTATUS_CD"
        Me.c03022LMS030F010.HeaderText = "コード"
        Me.c03022LMS030F010.Name = "c03022LMS030F010"
        Me.c03022LMS030F010.ReadOnly = True
        Me.c03022LMS030F010.ToolTipText = "管理状況コード"
        Me.c03022LMS030F010.Width = 80
        '
        'c04022LMS030F010
        '
        Me.c04022LMS030F010.DataPropertyName = "MNGSTATUS_NM"
        Me.c04022LMS030F010.HeaderText = "管理状況"
        Me.c04022LMS030F010.Name = "c04022LMS030F010"
        Me.c04022LMS030F010.ReadOnly = True
        Me.c04022LMS030F010.ToolTipText = "管理状況"
        Me.c04022LMS030F010.Width = 172
        '
        'c05022LMS030F010
        '
        Me.c05022LMS030F010.DataPropertyName = "MNGSTATUS_RNM"
        Me.c05022LMS030F010.HeaderText = "略称"
        Me.c05022LMS030F010.Name = "c05022LMS030F010"
        Me.c05022LMS030F010.ReadOnly = True
        Me.c05022LMS030F010.ToolTipText = "管理状況略称"
        Me.c05022LMS030F010.Width = 90
        '
        'c06022LMS030F010
        '
        Me.c06022LMS030F010.DataPropertyName = "COLOR_CD_R"
        Me.c06022LMS030F010.HeaderText = "色コード赤"
        Me.c06022LMS030F010.Name = "c06022LMS030F010"
        Me.c06022LMS030F010.ReadOnly = True
        Me.c06022LMS030F010.ToolTipText = "色コード赤"
        Me.c06022LMS030F010.Visible = False
        '
        'c07022LMS030F010
        '
        Me.c07022LMS030F010.DataPropertyName = "COLOR_CD_G"
        Me.c07022LMS030F010.HeaderText = "色コード緑"
        Me.c07022LMS030F010.Name = "c07022LMS030F010"
        Me.c07022LMS030F010.ReadOnly = True
        Me.c07022LMS030F010.ToolTipText = "色コード緑"
        Me.c07022LMS030F010.Visible = False
        '
        'c08022LMS030F010
        '
        Me.c08022LMS030F010.DataPropertyName = "COLOR_CD_B"
        Me.c08022LMS030F010.HeaderText = "色コード青"
        Me.c08022LMS030F010.Name = "c08022LMS030F010"
        Me.c08022LMS030F010.ReadOnly = True
        Me.c08022LMS030F010.ToolTipText = "色コード青"
        Me.c08022LMS030F010.Visible = False
        '
        'c09022LMS030F010
        '
        Me.c09022LMS030F010.DataPropertyName = "DSPORDER"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.c09022LMS030F010.DefaultCellStyle = DataGridViewCellStyle4
        Me.c09022LMS030F010.HeaderText = "表示順"
        Me.c09022LMS030F010.Name = "c09022LMS030F010"
        Me.c09022LMS030F010.ReadOnly = True
        Me.c09022LMS030F010.ToolTipText = "表示順"
        Me.c09022LMS030F010.Width = 80
        '
        'c10022LMS030F010
        '
        Me.c10022LMS030F010.DataPropertyName = "FIXED_CD1"
        Me.c10022LMS030F010.HeaderText = "固定１"
        Me.c10022LMS030F010.Name = "c10022LMS030F010"
        Me.c10022LMS030F010.ReadOnly = True
        Me.c10022LMS030F010.ToolTipText = "固定コード１"
        Me.c10022LMS030F010.Width = 75
        '
        'c11022LMS030F010
        '
        Me.c11022LMS030F010.DataPropertyName = "FIXED_CD2"
        Me.c11022LMS030F010.HeaderText = "固定２"
        Me.c11022LMS030F010.Name = "c11022LMS030F010"
        Me.c11022LMS030F010.ReadOnly = True
        Me.c11022LMS030F010.ToolTipText = "固定コード２"
        Me.c11022LMS030F010.Width = 75
        '
        'c15022LMS030F010
        '
        Me.c15022LMS030F010.DataPropertyName = "FIXED_CD3"
        Me.c15022LMS030F010.HeaderText = "固定３"
        Me.c15022LMS030F010.Name = "c15022LMS030F010"
        Me.c15022LMS030F010.ReadOnly = True
        Me.c15022LMS030F010.ToolTipText = "固定コード３"
        Me.c15022LMS030F010.Width = 75
        '
        'c12022LMS030F010
        '
        Me.c12022LMS030F010.DataPropertyName = "BACKCOLOR_CD_R"
        Me.c12022LMS030F010.HeaderText = "背景色コード赤"
        Me.c12022LMS030F010.Name = "c12022LMS030F010"
        Me.c12022LMS030F010.ReadOnly = True
        Me.c12022LMS030F010.ToolTipText = "背景色コード赤"
        Me.c12022LMS030F010.Visible = False
        '
        'c13022LMS030F010
        '
        Me.c13022LMS030F010.DataPropertyName = "BACKCOLOR_CD_G"
        Me.c13022LMS030F010.HeaderText = "背景色コード緑"
        Me.c13022LMS030F010.Name = "c13022LMS030F010"
        Me.c13022LMS030F010.ReadOnly = True
        Me.c13022LMS030F010.ToolTipText = "背景色コード緑"
        Me.c13022LMS030F010.Visible = False
        '
        'c14022LMS030F010
        '
        Me.c14022LMS030F010.DataPropertyName = "BACKCOLOR_CD_B"
        Me.c14022LMS030F010.HeaderText = "背景色コード青"
        Me.c14022LMS030F010.Name = "c14022LMS030F010"
        Me.c14022LMS030F010.ReadOnly = True
        Me.c14022LMS030F010.ToolTipText = "背景色コード青"
        Me.c14022LMS030F010.Visible = False
        '
        'lbl011LMS030F010
        '
        Me.lbl011LMS030F010.BackColor = System.Drawing.SystemColors.Window
        Me.lbl011LMS030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl011LMS030F010.Location = New System.Drawing.Point(207, 232)
        Me.lbl011LMS030F010.Name = "lbl011LMS030F010"
        Me.lbl011LMS030F010.Size = New System.Drawing.Size(87, 23)
        Me.lbl011LMS030F010.TabIndex = 93
        Me.lbl011LMS030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004LMS030F010
        '
        Me.lbl004LMS030F010.AutoSize = True
        Me.lbl004LMS030F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl004LMS030F010.Location = New System.Drawing.Point(82, 150)
        Me.lbl004LMS030F010.Name = "lbl004LMS030F010"
        Me.lbl004LMS030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl004LMS030F010.TabIndex = 4
        Me.lbl004LMS030F010.Text = "コード"
        '
        'lbl021LMS030F010
        '
        Me.lbl021LMS030F010.AutoSize = True
        Me.lbl021LMS030F010.Location = New System.Drawing.Point(7, 45)
        Me.lbl021LMS030F010.Name = "lbl021LMS030F010"
        Me.lbl021LMS030F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl021LMS030F010.TabIndex = 17
        Me.lbl021LMS030F010.Text = "（複数登録可）"
        '
        'lbl019LMS030F010
        '
        Me.lbl019LMS030F010.AutoSize = True
        Me.lbl019LMS030F010.Location = New System.Drawing.Point(7, 18)
        Me.lbl019LMS030F010.Name = "lbl019LMS030F010"
        Me.lbl019LMS030F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl019LMS030F010.TabIndex = 14
        Me.lbl019LMS030F010.Text = "固定コード２"
        '
        'cmb020LMS030F010
        '
        Me.cmb020LMS030F010.ColWidths = New String() {"2", "12"}
        Me.cmb020LMS030F010.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb020LMS030F010.DisplayMemberEx = Nothing
        Me.cmb020LMS030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020LMS030F010.DropDownWidth = 131
        Me.cmb020LMS030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb020LMS030F010.LinkControl = ""
        Me.cmb020LMS030F010.Location = New System.Drawing.Point(132, 15)
        Me.cmb020LMS030F010.MaxLength = 1
        Me.cmb020LMS030F010.Name = "cmb020LMS030F010"
        Me.cmb020LMS030F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb020LMS030F010.TabIndex = 15
        '
        'grp018LMS030F010
        '
        Me.grp018LMS030F010.Controls.Add(Me.cmb020LMS030F010)
        Me.grp018LMS030F010.Controls.Add(Me.lbl019LMS030F010)
        Me.grp018LMS030F010.Controls.Add(Me.lbl021LMS030F010)
        Me.grp018LMS030F010.Location = New System.Drawing.Point(426, 216)
        Me.grp018LMS030F010.Name = "grp018LMS030F010"
        Me.grp018LMS030F010.Size = New System.Drawing.Size(274, 68)
        Me.grp018LMS030F010.TabIndex = 95
        Me.grp018LMS030F010.TabStop = False
        '
        'btn010LMS030F010
        '
        Me.btn010LMS030F010.Location = New System.Drawing.Point(79, 232)
        Me.btn010LMS030F010.Name = "btn010LMS030F010"
        Me.btn010LMS030F010.Size = New System.Drawing.Size(85, 23)
        Me.btn010LMS030F010.TabIndex = 92
        Me.btn010LMS030F010.TabStop = False
        Me.btn010LMS030F010.Text = "色コード "
        Me.btn010LMS030F010.UseVisualStyleBackColor = True
        '
        'lbl001LMS030F010
        '
        Me.lbl001LMS030F010.AutoSize = True
        Me.lbl001LMS030F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl001LMS030F010.Location = New System.Drawing.Point(32, 14)
        Me.lbl001LMS030F010.Name = "lbl001LMS030F010"
        Me.lbl001LMS030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl001LMS030F010.TabIndex = 1
        Me.lbl001LMS030F010.Text = "管理物"
        '
        'lbl003LMS030F010
        '
        Me.lbl003LMS030F010.AutoEllipsis = True
        Me.lbl003LMS030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003LMS030F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl003LMS030F010.Location = New System.Drawing.Point(206, 11)
        Me.lbl003LMS030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl003LMS030F010.Name = "lbl003LMS030F010"
        Me.lbl003LMS030F010.Size = New System.Drawing.Size(168, 23)
        Me.lbl003LMS030F010.TabIndex = 3
        Me.lbl003LMS030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb002LMS030F010
        '
        Me.cmb002LMS030F010.ColWidths = New String() {"6", "20"}
        Me.cmb002LMS030F010.DisplayMemberEx = Nothing
        Me.cmb002LMS030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb002LMS030F010.DropDownWidth = 157
        Me.cmb002LMS030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb002LMS030F010.LinkControl = "lbl003LMS030F010"
        Me.cmb002LMS030F010.Location = New System.Drawing.Point(157, 11)
        Me.cmb002LMS030F010.MaxLength = 3
        Me.cmb002LMS030F010.Name = "cmb002LMS030F010"
        Me.cmb002LMS030F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb002LMS030F010.TabIndex = 2
        '
        'pnl023LMS030F010
        '
        Me.pnl023LMS030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnl023LMS030F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl023LMS030F010.Controls.Add(Me.btn028LMS030F010)
        Me.pnl023LMS030F010.Controls.Add(Me.btn033LMS030F010)
        Me.pnl023LMS030F010.Controls.Add(Me.lbl032LMS030F010)
        Me.pnl023LMS030F010.Controls.Add(Me.cmb030LMS030F010)
        Me.pnl023LMS030F010.Controls.Add(Me.lbl031LMS030F010)
        Me.pnl023LMS030F010.Controls.Add(Me.lbl029LMS030F010)
        Me.pnl023LMS030F010.Controls.Add(Me.cmb002LMS030F010)
        Me.pnl023LMS030F010.Controls.Add(Me.lbl003LMS030F010)
        Me.pnl023LMS030F010.Controls.Add(Me.lbl001LMS030F010)
        Me.pnl023LMS030F010.Location = New System.Drawing.Point(49, 50)
        Me.pnl023LMS030F010.Name = "pnl023LMS030F010"
        Me.pnl023LMS030F010.Size = New System.Drawing.Size(700, 76)
        Me.pnl023LMS030F010.TabIndex = 1
        '
        'btn028LMS030F010
        '
        Me.btn028LMS030F010.ForeColor = System.Drawing.Color.Blue
        Me.btn028LMS030F010.Location = New System.Drawing.Point(35, 10)
        Me.btn028LMS030F010.Name = "btn028LMS030F010"
        Me.btn028LMS030F010.Size = New System.Drawing.Size(85, 23)
        Me.btn028LMS030F010.TabIndex = 97
        Me.btn028LMS030F010.TabStop = False
        Me.btn028LMS030F010.Text = "管理物"
        Me.btn028LMS030F010.UseVisualStyleBackColor = True
        '
        'btn033LMS030F010
        '
        Me.btn033LMS030F010.Location = New System.Drawing.Point(425, 43)
        Me.btn033LMS030F010.Name = "btn033LMS030F010"
        Me.btn033LMS030F010.Size = New System.Drawing.Size(85, 23)
        Me.btn033LMS030F010.TabIndex = 97
        Me.btn033LMS030F010.TabStop = False
        Me.btn033LMS030F010.Text = "複写"
        Me.btn033LMS030F010.UseVisualStyleBackColor = True
        '
        'lbl032LMS030F010
        '
        Me.lbl032LMS030F010.AutoSize = True
        Me.lbl032LMS030F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl032LMS030F010.Location = New System.Drawing.Point(380, 47)
        Me.lbl032LMS030F010.Name = "lbl032LMS030F010"
        Me.lbl032LMS030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl032LMS030F010.TabIndex = 7
        Me.lbl032LMS030F010.Text = "より"
        '
        'cmb030LMS030F010
        '
        Me.cmb030LMS030F010.ColWidths = New String() {"6", "20"}
        Me.cmb030LMS030F010.DisplayMemberEx = Nothing
        Me.cmb030LMS030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb030LMS030F010.DropDownWidth = 157
        Me.cmb030LMS030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb030LMS030F010.LinkControl = "lbl031LMS030F010"
        Me.cmb030LMS030F010.Location = New System.Drawing.Point(157, 43)
        Me.cmb030LMS030F010.MaxLength = 1
        Me.cmb030LMS030F010.Name = "cmb030LMS030F010"
        Me.cmb030LMS030F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb030LMS030F010.TabIndex = 5
        '
        'lbl031LMS030F010
        '
        Me.lbl031LMS030F010.AutoEllipsis = True
        Me.lbl031LMS030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031LMS030F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl031LMS030F010.Location = New System.Drawing.Point(206, 43)
        Me.lbl031LMS030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl031LMS030F010.Name = "lbl031LMS030F010"
        Me.lbl031LMS030F010.Size = New System.Drawing.Size(168, 23)
        Me.lbl031LMS030F010.TabIndex = 6
        Me.lbl031LMS030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl029LMS030F010
        '
        Me.lbl029LMS030F010.AutoSize = True
        Me.lbl029LMS030F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl029LMS030F010.Location = New System.Drawing.Point(32, 46)
        Me.lbl029LMS030F010.Name = "lbl029LMS030F010"
        Me.lbl029LMS030F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl029LMS030F010.TabIndex = 4
        Me.lbl029LMS030F010.Text = "診療情報管理の"
        '
        'txt005LMS030F010
        '
        Me.txt005LMS030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt005LMS030F010.Location = New System.Drawing.Point(207, 146)
        Me.txt005LMS030F010.MaxLength = 2
        Me.txt005LMS030F010.Name = "txt005LMS030F010"
        Me.txt005LMS030F010.Size = New System.Drawing.Size(30, 22)
        Me.txt005LMS030F010.TabIndex = 5
        '
        'txt007LMS030F010
        '
        Me.txt007LMS030F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt007LMS030F010.Location = New System.Drawing.Point(207, 175)
        Me.txt007LMS030F010.MaxLength = 10
        Me.txt007LMS030F010.Name = "txt007LMS030F010"
        Me.txt007LMS030F010.Size = New System.Drawing.Size(171, 22)
        Me.txt007LMS030F010.TabIndex = 7
        '
        'txt009LMS030F010
        '
        Me.txt009LMS030F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt009LMS030F010.Location = New System.Drawing.Point(207, 204)
        Me.txt009LMS030F010.MaxLength = 5
        Me.txt009LMS030F010.Name = "txt009LMS030F010"
        Me.txt009LMS030F010.Size = New System.Drawing.Size(87, 22)
        Me.txt009LMS030F010.TabIndex = 9
        '
        'num013LMS030F010
        '
        Me.num013LMS030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num013LMS030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num013LMS030F010.Location = New System.Drawing.Point(207, 262)
        Me.num013LMS030F010.Maximum = "99"
        Me.num013LMS030F010.MaxLength = 2
        Me.num013LMS030F010.Minimum = "0"
        Me.num013LMS030F010.Name = "num013LMS030F010"
        Me.num013LMS030F010.Size = New System.Drawing.Size(24, 22)
        Me.num013LMS030F010.TabIndex = 11
        Me.num013LMS030F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl027LMS030F010
        '
        Me.lbl027LMS030F010.AutoSize = True
        Me.lbl027LMS030F010.Location = New System.Drawing.Point(7, 45)
        Me.lbl027LMS030F010.Name = "lbl027LMS030F010"
        Me.lbl027LMS030F010.Size = New System.Drawing.Size(231, 60)
        Me.lbl027LMS030F010.TabIndex = 16
        Me.lbl027LMS030F010.Text = "受領時と連携時が同じ場合は１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（２は設定しないで下さい）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "連携時と未納時が同じ場合は２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（３は設定し" & _
            "ないで下さい）"
        '
        'lbl025LMS030F010
        '
        Me.lbl025LMS030F010.AutoSize = True
        Me.lbl025LMS030F010.Location = New System.Drawing.Point(7, 18)
        Me.lbl025LMS030F010.Name = "lbl025LMS030F010"
        Me.lbl025LMS030F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl025LMS030F010.TabIndex = 12
        Me.lbl025LMS030F010.Text = "固定コード３"
        '
        'cmb026LMS030F010
        '
        Me.cmb026LMS030F010.ColWidths = New String() {"2", "10"}
        Me.cmb026LMS030F010.DisplayMemberEx = Nothing
        Me.cmb026LMS030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb026LMS030F010.DropDownWidth = 117
        Me.cmb026LMS030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb026LMS030F010.LinkControl = ""
        Me.cmb026LMS030F010.Location = New System.Drawing.Point(132, 15)
        Me.cmb026LMS030F010.MaxLength = 1
        Me.cmb026LMS030F010.Name = "cmb026LMS030F010"
        Me.cmb026LMS030F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb026LMS030F010.TabIndex = 13
        '
        'grp024LMS030F010
        '
        Me.grp024LMS030F010.Controls.Add(Me.cmb026LMS030F010)
        Me.grp024LMS030F010.Controls.Add(Me.lbl025LMS030F010)
        Me.grp024LMS030F010.Controls.Add(Me.lbl027LMS030F010)
        Me.grp024LMS030F010.Location = New System.Drawing.Point(426, 284)
        Me.grp024LMS030F010.Name = "grp024LMS030F010"
        Me.grp024LMS030F010.Size = New System.Drawing.Size(274, 114)
        Me.grp024LMS030F010.TabIndex = 96
        Me.grp024LMS030F010.TabStop = False
        '
        'LMS030F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(865, 706)
        Me.Controls.Add(Me.pnl023LMS030F010)
        Me.Controls.Add(Me.grp024LMS030F010)
        Me.Controls.Add(Me.dgv022LMS030F010)
        Me.Controls.Add(Me.txt007LMS030F010)
        Me.Controls.Add(Me.num013LMS030F010)
        Me.Controls.Add(Me.txt009LMS030F010)
        Me.Controls.Add(Me.txt005LMS030F010)
        Me.Controls.Add(Me.grp018LMS030F010)
        Me.Controls.Add(Me.btn010LMS030F010)
        Me.Controls.Add(Me.lbl004LMS030F010)
        Me.Controls.Add(Me.grp014LMS030F010)
        Me.Controls.Add(Me.lbl011LMS030F010)
        Me.Controls.Add(Me.lbl012LMS030F010)
        Me.Controls.Add(Me.lbl006LMS030F010)
        Me.Controls.Add(Me.lbl008LMS030F010)
        Me.Name = "LMS030F010"
        Me.Text = "管理状況"
        Me.Title = "管 理 状 況"
        Me.Controls.SetChildIndex(Me.lbl008LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl006LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl012LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.grp014LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.btn010LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.grp018LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.txt005LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.txt009LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.num013LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.txt007LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.dgv022LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.grp024LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.pnl023LMS030F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001LMS000F010, 0)
        CType(Me.pct003LMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl001LMS000F010.ResumeLayout(False)
        Me.pnl001LMS000F010.PerformLayout()
        Me.grp014LMS030F010.ResumeLayout(False)
        Me.grp014LMS030F010.PerformLayout()
        CType(Me.dgv022LMS030F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp018LMS030F010.ResumeLayout(False)
        Me.grp018LMS030F010.PerformLayout()
        Me.pnl023LMS030F010.ResumeLayout(False)
        Me.pnl023LMS030F010.PerformLayout()
        Me.grp024LMS030F010.ResumeLayout(False)
        Me.grp024LMS030F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl017LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl015LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents cmb016LMS030F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents grp014LMS030F010 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl012LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl008LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl006LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents dgv022LMS030F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl011LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl004LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl021LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl019LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents cmb020LMS030F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents grp018LMS030F010 As System.Windows.Forms.GroupBox
    Friend WithEvents btn010LMS030F010 As System.Windows.Forms.Button
    Friend WithEvents lbl001LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl003LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents cmb002LMS030F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents pnl023LMS030F010 As System.Windows.Forms.Panel
    Friend WithEvents txt005LMS030F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt007LMS030F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt009LMS030F010 As TELREMEX.BT_TextBox
    Friend WithEvents num013LMS030F010 As TELREMEX.BT_Number
    Friend WithEvents lbl027LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl025LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents cmb026LMS030F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents grp024LMS030F010 As System.Windows.Forms.GroupBox
    Friend WithEvents c01022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14022LMS030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl032LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents cmb030LMS030F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl031LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl029LMS030F010 As System.Windows.Forms.Label
    Friend WithEvents btn028LMS030F010 As System.Windows.Forms.Button
    Friend WithEvents btn033LMS030F010 As System.Windows.Forms.Button
End Class
