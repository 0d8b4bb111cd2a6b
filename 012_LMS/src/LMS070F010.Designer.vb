<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LMS070F010
#Region "Windows フォーム デザイナにより生成されたコード "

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
        Me.lbl011LMS070F010 = New System.Windows.Forms.Label
        Me.lbl015LMS070F010 = New System.Windows.Forms.Label
        Me.lbl013LMS070F010 = New System.Windows.Forms.Label
        Me.lbl009LMS070F010 = New System.Windows.Forms.Label
        Me.dgv017LMS070F010 = New System.Windows.Forms.DataGridView
        Me.c01017LMS070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02017LMS070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03017LMS070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04017LMS070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05017LMS070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06017LMS070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07017LMS070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08017LMS070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnl018LMS070F010 = New System.Windows.Forms.Panel
        Me.btn024LMS070F010 = New TELREMEX.BT_Button
        Me.lbl023LMS070F010 = New System.Windows.Forms.Label
        Me.cmb021LMS070F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl022LMS070F010 = New System.Windows.Forms.Label
        Me.lbl020LMS070F010 = New System.Windows.Forms.Label
        Me.cmb003LMS070F010 = New TELREMEX.BT_MultiComboBox
        Me.cmb007LMS070F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl008LMS070F010 = New System.Windows.Forms.Label
        Me.grp001LMS070F010 = New System.Windows.Forms.GroupBox
        Me.btn019LMS070F010 = New TELREMEX.BT_Button
        Me.rdo005LMS070F010 = New System.Windows.Forms.RadioButton
        Me.rdo002LMS070F010 = New TELREMEX.BT_RadioButton
        Me.lbl006LMS070F010 = New System.Windows.Forms.Label
        Me.lbl004LMS070F010 = New System.Windows.Forms.Label
        Me.txt010LMS070F010 = New TELREMEX.BT_TextBox
        Me.txt012LMS070F010 = New TELREMEX.BT_TextBox
        Me.txt014LMS070F010 = New TELREMEX.BT_TextBox
        Me.num016LMS070F010 = New TELREMEX.BT_Number
        CType(Me.pct003LMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl001LMS000F010.SuspendLayout()
        CType(Me.dgv017LMS070F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl018LMS070F010.SuspendLayout()
        Me.grp001LMS070F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl002LMS000F010
        '
        Me.lbl002LMS000F010.Size = New System.Drawing.Size(180, 26)
        Me.lbl002LMS000F010.Text = "貸 出 コ ン ボ"
        '
        'btn004LMS000F010
        '
        Me.btn004LMS000F010.Location = New System.Drawing.Point(223, 2)
        '
        'btn006LMS000F010
        '
        Me.btn006LMS000F010.Location = New System.Drawing.Point(459, 2)
        '
        'btn007LMS000F010
        '
        Me.btn007LMS000F010.Location = New System.Drawing.Point(577, 2)
        '
        'btn008LMS000F010
        '
        Me.btn008LMS000F010.CausesValidation = False
        Me.btn008LMS000F010.Location = New System.Drawing.Point(695, 2)
        '
        'btn005LMS000F010
        '
        Me.btn005LMS000F010.Location = New System.Drawing.Point(341, 2)
        '
        'pct003LMS000F010
        '
        Me.pct003LMS000F010.Size = New System.Drawing.Size(180, 26)
        '
        'pnl001LMS000F010
        '
        Me.pnl001LMS000F010.Size = New System.Drawing.Size(813, 35)
        '
        'lbl011LMS070F010
        '
        Me.lbl011LMS070F010.AutoSize = True
        Me.lbl011LMS070F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl011LMS070F010.Location = New System.Drawing.Point(59, 185)
        Me.lbl011LMS070F010.Name = "lbl011LMS070F010"
        Me.lbl011LMS070F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl011LMS070F010.TabIndex = 10
        Me.lbl011LMS070F010.Text = "内容"
        '
        'lbl015LMS070F010
        '
        Me.lbl015LMS070F010.AutoSize = True
        Me.lbl015LMS070F010.Location = New System.Drawing.Point(452, 156)
        Me.lbl015LMS070F010.Name = "lbl015LMS070F010"
        Me.lbl015LMS070F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl015LMS070F010.TabIndex = 14
        Me.lbl015LMS070F010.Text = "表示順"
        '
        'lbl013LMS070F010
        '
        Me.lbl013LMS070F010.AutoSize = True
        Me.lbl013LMS070F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl013LMS070F010.Location = New System.Drawing.Point(59, 213)
        Me.lbl013LMS070F010.Name = "lbl013LMS070F010"
        Me.lbl013LMS070F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl013LMS070F010.TabIndex = 12
        Me.lbl013LMS070F010.Text = "略称"
        '
        'lbl009LMS070F010
        '
        Me.lbl009LMS070F010.AutoSize = True
        Me.lbl009LMS070F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl009LMS070F010.Location = New System.Drawing.Point(59, 156)
        Me.lbl009LMS070F010.Name = "lbl009LMS070F010"
        Me.lbl009LMS070F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl009LMS070F010.TabIndex = 8
        Me.lbl009LMS070F010.Text = "コード"
        '
        'dgv017LMS070F010
        '
        Me.dgv017LMS070F010.AllowUserToAddRows = False
        Me.dgv017LMS070F010.AllowUserToDeleteRows = False
        Me.dgv017LMS070F010.AllowUserToResizeRows = False
        Me.dgv017LMS070F010.ColumnHeadersHeight = 21
        Me.dgv017LMS070F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv017LMS070F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01017LMS070F010, Me.c02017LMS070F010, Me.c03017LMS070F010, Me.c04017LMS070F010, Me.c05017LMS070F010, Me.c06017LMS070F010, Me.c07017LMS070F010, Me.c08017LMS070F010})
        Me.dgv017LMS070F010.EnableHeadersVisualStyles = False
        Me.dgv017LMS070F010.Location = New System.Drawing.Point(26, 240)
        Me.dgv017LMS070F010.MultiSelect = False
        Me.dgv017LMS070F010.Name = "dgv017LMS070F010"
        Me.dgv017LMS070F010.ReadOnly = True
        Me.dgv017LMS070F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv017LMS070F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv017LMS070F010.RowTemplate.Height = 21
        Me.dgv017LMS070F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv017LMS070F010.Size = New System.Drawing.Size(764, 331)
        Me.dgv017LMS070F010.TabIndex = 16
        Me.dgv017LMS070F010.TabStop = False
        '
        'c01017LMS070F010
        '
        Me.c01017LMS070F010.DataPropertyName = "MNGITEM_CD"
        Me.c01017LMS070F010.HeaderText = "管理物コード"
        Me.c01017LMS070F010.Name = "c01017LMS070F010"
        Me.c01017LMS070F010.ReadOnly = True
        Me.c01017LMS070F010.ToolTipText = "管理物コード"
        Me.c01017LMS070F010.Visible = False
        '
        'c02017LMS070F010
        '
        Me.c02017LMS070F010.DataPropertyName = "MNGITEM_RNM"
        Me.c02017LMS070F010.HeaderText = "管理物"
        Me.c02017LMS070F010.Name = "c02017LMS070F010"
        Me.c02017LMS070F010.ReadOnly = True
        Me.c02017LMS070F010.ToolTipText = "管理物"
        Me.c02017LMS070F010.Width = 170
        '
        'c03017LMS070F010
        '
        Me.c03017LMS070F010.DataPropertyName = "DIV_CD"
        Me.c03017LMS070F010.HeaderText = "区分コード"
        Me.c03017LMS070F010.Name = "c03017LMS070F010"
        Me.c03017LMS070F010.ReadOnly = True
        Me.c03017LMS070F010.ToolTipText = "区分コード"
        Me.c03017LMS070F010.Visible = False
        '
        'c04017LMS070F010
        '
        Me.c04017LMS070F010.DataPropertyName = "DIV_NM"
        Me.c04017LMS070F010.HeaderText = "項目"
        Me.c04017LMS070F010.Name = "c04017LMS070F010"
        Me.c04017LMS070F010.ReadOnly = True
        Me.c04017LMS070F010.ToolTipText = "コンボ項目"
        Me.c04017LMS070F010.Width = 120
        '
        'c05017LMS070F010
        '
        Me.c05017LMS070F010.DataPropertyName = "CMB_CD"
        Me.c05017LMS070F010.HeaderText = "コード"
        Me.c05017LMS070F010.Name = "c05017LMS070F010"
        Me.c05017LMS070F010.ReadOnly = True
        Me.c05017LMS070F010.ToolTipText = "コンボコード"
        Me.c05017LMS070F010.Width = 89
        '
        'c06017LMS070F010
        '
        Me.c06017LMS070F010.DataPropertyName = "CMBCNT_NM"
        Me.c06017LMS070F010.HeaderText = "内容"
        Me.c06017LMS070F010.Name = "c06017LMS070F010"
        Me.c06017LMS070F010.ReadOnly = True
        Me.c06017LMS070F010.ToolTipText = "コンボ内容"
        Me.c06017LMS070F010.Width = 170
        '
        'c07017LMS070F010
        '
        Me.c07017LMS070F010.DataPropertyName = "CMBCNT_RNM"
        Me.c07017LMS070F010.HeaderText = "略称"
        Me.c07017LMS070F010.Name = "c07017LMS070F010"
        Me.c07017LMS070F010.ReadOnly = True
        Me.c07017LMS070F010.ToolTipText = "コンボ内容略称"
        Me.c07017LMS070F010.Width = 90
        '
        'c08017LMS070F010
        '
        Me.c08017LMS070F010.DataPropertyName = "DSPORDER"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.c08017LMS070F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.c08017LMS070F010.HeaderText = "表示順"
        Me.c08017LMS070F010.Name = "c08017LMS070F010"
        Me.c08017LMS070F010.ReadOnly = True
        Me.c08017LMS070F010.ToolTipText = "表示順"
        Me.c08017LMS070F010.Width = 105
        '
        'pnl018LMS070F010
        '
        Me.pnl018LMS070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnl018LMS070F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl018LMS070F010.Controls.Add(Me.btn024LMS070F010)
        Me.pnl018LMS070F010.Controls.Add(Me.lbl023LMS070F010)
        Me.pnl018LMS070F010.Controls.Add(Me.cmb021LMS070F010)
        Me.pnl018LMS070F010.Controls.Add(Me.lbl022LMS070F010)
        Me.pnl018LMS070F010.Controls.Add(Me.lbl020LMS070F010)
        Me.pnl018LMS070F010.Controls.Add(Me.cmb003LMS070F010)
        Me.pnl018LMS070F010.Controls.Add(Me.cmb007LMS070F010)
        Me.pnl018LMS070F010.Controls.Add(Me.lbl008LMS070F010)
        Me.pnl018LMS070F010.Controls.Add(Me.grp001LMS070F010)
        Me.pnl018LMS070F010.Controls.Add(Me.lbl006LMS070F010)
        Me.pnl018LMS070F010.Controls.Add(Me.lbl004LMS070F010)
        Me.pnl018LMS070F010.Location = New System.Drawing.Point(26, 49)
        Me.pnl018LMS070F010.Name = "pnl018LMS070F010"
        Me.pnl018LMS070F010.Size = New System.Drawing.Size(765, 96)
        Me.pnl018LMS070F010.TabIndex = 1
        '
        'btn024LMS070F010
        '
        Me.btn024LMS070F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn024LMS070F010.ButtonText = "複写"
        Me.btn024LMS070F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn024LMS070F010.Location = New System.Drawing.Point(425, 64)
        Me.btn024LMS070F010.Name = "btn024LMS070F010"
        Me.btn024LMS070F010.Size = New System.Drawing.Size(85, 23)
        Me.btn024LMS070F010.TabIndex = 0
        Me.btn024LMS070F010.TabStop = False
        '
        'lbl023LMS070F010
        '
        Me.lbl023LMS070F010.AutoSize = True
        Me.lbl023LMS070F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl023LMS070F010.Location = New System.Drawing.Point(380, 68)
        Me.lbl023LMS070F010.Name = "lbl023LMS070F010"
        Me.lbl023LMS070F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl023LMS070F010.TabIndex = 11
        Me.lbl023LMS070F010.Text = "より"
        '
        'cmb021LMS070F010
        '
        Me.cmb021LMS070F010.ColWidths = New String() {"6", "20"}
        Me.cmb021LMS070F010.DisplayMemberEx = Nothing
        Me.cmb021LMS070F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb021LMS070F010.DropDownWidth = 157
        Me.cmb021LMS070F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb021LMS070F010.LinkControl = "lbl022LMS070F010"
        Me.cmb021LMS070F010.Location = New System.Drawing.Point(157, 64)
        Me.cmb021LMS070F010.MaxLength = 1
        Me.cmb021LMS070F010.Name = "cmb021LMS070F010"
        Me.cmb021LMS070F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb021LMS070F010.TabIndex = 12
        '
        'lbl022LMS070F010
        '
        Me.lbl022LMS070F010.AutoEllipsis = True
        Me.lbl022LMS070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022LMS070F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl022LMS070F010.Location = New System.Drawing.Point(206, 64)
        Me.lbl022LMS070F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl022LMS070F010.Name = "lbl022LMS070F010"
        Me.lbl022LMS070F010.Size = New System.Drawing.Size(168, 23)
        Me.lbl022LMS070F010.TabIndex = 9
        Me.lbl022LMS070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl020LMS070F010
        '
        Me.lbl020LMS070F010.AutoSize = True
        Me.lbl020LMS070F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl020LMS070F010.Location = New System.Drawing.Point(32, 67)
        Me.lbl020LMS070F010.Name = "lbl020LMS070F010"
        Me.lbl020LMS070F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl020LMS070F010.TabIndex = 8
        Me.lbl020LMS070F010.Text = "診療情報管理の"
        '
        'cmb003LMS070F010
        '
        Me.cmb003LMS070F010.ColWidths = New String() {"6", "20"}
        Me.cmb003LMS070F010.DisplayMemberEx = Nothing
        Me.cmb003LMS070F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003LMS070F010.DropDownWidth = 177
        Me.cmb003LMS070F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003LMS070F010.LinkControl = "lbl004LMS070F010"
        Me.cmb003LMS070F010.Location = New System.Drawing.Point(157, 8)
        Me.cmb003LMS070F010.MaxLength = 3
        Me.cmb003LMS070F010.Name = "cmb003LMS070F010"
        Me.cmb003LMS070F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb003LMS070F010.TabIndex = 2
        '
        'cmb007LMS070F010
        '
        Me.cmb007LMS070F010.ColWidths = New String() {"0", "2", "10"}
        Me.cmb007LMS070F010.DisplayMemberEx = Nothing
        Me.cmb007LMS070F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb007LMS070F010.DropDownWidth = 130
        Me.cmb007LMS070F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb007LMS070F010.LinkControl = "lbl008LMS070F010"
        Me.cmb007LMS070F010.Location = New System.Drawing.Point(550, 8)
        Me.cmb007LMS070F010.MaxLength = 2
        Me.cmb007LMS070F010.Name = "cmb007LMS070F010"
        Me.cmb007LMS070F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb007LMS070F010.TabIndex = 6
        '
        'lbl008LMS070F010
        '
        Me.lbl008LMS070F010.AutoEllipsis = True
        Me.lbl008LMS070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008LMS070F010.Location = New System.Drawing.Point(592, 8)
        Me.lbl008LMS070F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl008LMS070F010.Name = "lbl008LMS070F010"
        Me.lbl008LMS070F010.Size = New System.Drawing.Size(100, 24)
        Me.lbl008LMS070F010.TabIndex = 7
        Me.lbl008LMS070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grp001LMS070F010
        '
        Me.grp001LMS070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grp001LMS070F010.Controls.Add(Me.btn019LMS070F010)
        Me.grp001LMS070F010.Controls.Add(Me.rdo005LMS070F010)
        Me.grp001LMS070F010.Controls.Add(Me.rdo002LMS070F010)
        Me.grp001LMS070F010.Location = New System.Drawing.Point(27, -2)
        Me.grp001LMS070F010.Name = "grp001LMS070F010"
        Me.grp001LMS070F010.Size = New System.Drawing.Size(110, 63)
        Me.grp001LMS070F010.TabIndex = 1
        Me.grp001LMS070F010.TabStop = False
        '
        'btn019LMS070F010
        '
        Me.btn019LMS070F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn019LMS070F010.ButtonText = "管理物"
        Me.btn019LMS070F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn019LMS070F010.ForeColor = System.Drawing.Color.Blue
        Me.btn019LMS070F010.Location = New System.Drawing.Point(29, 13)
        Me.btn019LMS070F010.Name = "btn019LMS070F010"
        Me.btn019LMS070F010.Size = New System.Drawing.Size(63, 23)
        Me.btn019LMS070F010.TabIndex = 0
        Me.btn019LMS070F010.TabStop = False
        '
        'rdo005LMS070F010
        '
        Me.rdo005LMS070F010.ForeColor = System.Drawing.Color.Blue
        Me.rdo005LMS070F010.Location = New System.Drawing.Point(9, 37)
        Me.rdo005LMS070F010.Name = "rdo005LMS070F010"
        Me.rdo005LMS070F010.Size = New System.Drawing.Size(68, 20)
        Me.rdo005LMS070F010.TabIndex = 4
        Me.rdo005LMS070F010.TabStop = True
        Me.rdo005LMS070F010.Text = " 貸出"
        Me.rdo005LMS070F010.UseVisualStyleBackColor = True
        '
        'rdo002LMS070F010
        '
        Me.rdo002LMS070F010.BackColorLinkControls = New String(-1) {}
        Me.rdo002LMS070F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo002LMS070F010.LinkControls = New String(-1) {}
        Me.rdo002LMS070F010.Location = New System.Drawing.Point(9, 15)
        Me.rdo002LMS070F010.Name = "rdo002LMS070F010"
        Me.rdo002LMS070F010.Size = New System.Drawing.Size(83, 19)
        Me.rdo002LMS070F010.TabIndex = 1
        Me.rdo002LMS070F010.TabStop = True
        Me.rdo002LMS070F010.UseVisualStyleBackColor = True
        '
        'lbl006LMS070F010
        '
        Me.lbl006LMS070F010.AutoSize = True
        Me.lbl006LMS070F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl006LMS070F010.Location = New System.Drawing.Point(425, 11)
        Me.lbl006LMS070F010.Name = "lbl006LMS070F010"
        Me.lbl006LMS070F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl006LMS070F010.TabIndex = 5
        Me.lbl006LMS070F010.Text = "項目"
        '
        'lbl004LMS070F010
        '
        Me.lbl004LMS070F010.AutoEllipsis = True
        Me.lbl004LMS070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004LMS070F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl004LMS070F010.Location = New System.Drawing.Point(206, 8)
        Me.lbl004LMS070F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl004LMS070F010.Name = "lbl004LMS070F010"
        Me.lbl004LMS070F010.Size = New System.Drawing.Size(168, 23)
        Me.lbl004LMS070F010.TabIndex = 3
        Me.lbl004LMS070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt010LMS070F010
        '
        Me.txt010LMS070F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt010LMS070F010.Location = New System.Drawing.Point(184, 153)
        Me.txt010LMS070F010.MaxLength = 2
        Me.txt010LMS070F010.Name = "txt010LMS070F010"
        Me.txt010LMS070F010.Size = New System.Drawing.Size(30, 22)
        Me.txt010LMS070F010.TabIndex = 9
        '
        'txt012LMS070F010
        '
        Me.txt012LMS070F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt012LMS070F010.Location = New System.Drawing.Point(184, 182)
        Me.txt012LMS070F010.MaxLength = 10
        Me.txt012LMS070F010.Name = "txt012LMS070F010"
        Me.txt012LMS070F010.Size = New System.Drawing.Size(171, 22)
        Me.txt012LMS070F010.TabIndex = 11
        '
        'txt014LMS070F010
        '
        Me.txt014LMS070F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt014LMS070F010.Location = New System.Drawing.Point(184, 210)
        Me.txt014LMS070F010.MaxLength = 5
        Me.txt014LMS070F010.Name = "txt014LMS070F010"
        Me.txt014LMS070F010.Size = New System.Drawing.Size(87, 22)
        Me.txt014LMS070F010.TabIndex = 13
        '
        'num016LMS070F010
        '
        Me.num016LMS070F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num016LMS070F010.Location = New System.Drawing.Point(577, 153)
        Me.num016LMS070F010.Maximum = "99"
        Me.num016LMS070F010.MaxLength = 2
        Me.num016LMS070F010.Minimum = "0"
        Me.num016LMS070F010.Name = "num016LMS070F010"
        Me.num016LMS070F010.Size = New System.Drawing.Size(24, 22)
        Me.num016LMS070F010.TabIndex = 15
        Me.num016LMS070F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LMS070F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(813, 602)
        Me.Controls.Add(Me.num016LMS070F010)
        Me.Controls.Add(Me.txt014LMS070F010)
        Me.Controls.Add(Me.txt012LMS070F010)
        Me.Controls.Add(Me.txt010LMS070F010)
        Me.Controls.Add(Me.dgv017LMS070F010)
        Me.Controls.Add(Me.lbl013LMS070F010)
        Me.Controls.Add(Me.lbl009LMS070F010)
        Me.Controls.Add(Me.lbl011LMS070F010)
        Me.Controls.Add(Me.pnl018LMS070F010)
        Me.Controls.Add(Me.lbl015LMS070F010)
        Me.Name = "LMS070F010"
        Me.Text = "貸出コンボ"
        Me.Title = "貸 出 コ ン ボ"
        Me.Controls.SetChildIndex(Me.lbl015LMS070F010, 0)
        Me.Controls.SetChildIndex(Me.pnl018LMS070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011LMS070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl009LMS070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013LMS070F010, 0)
        Me.Controls.SetChildIndex(Me.dgv017LMS070F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001LMS000F010, 0)
        Me.Controls.SetChildIndex(Me.txt010LMS070F010, 0)
        Me.Controls.SetChildIndex(Me.txt012LMS070F010, 0)
        Me.Controls.SetChildIndex(Me.txt014LMS070F010, 0)
        Me.Controls.SetChildIndex(Me.num016LMS070F010, 0)
        CType(Me.pct003LMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl001LMS000F010.ResumeLayout(False)
        Me.pnl001LMS000F010.PerformLayout()
        CType(Me.dgv017LMS070F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl018LMS070F010.ResumeLayout(False)
        Me.pnl018LMS070F010.PerformLayout()
        Me.grp001LMS070F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

    Friend WithEvents lbl011LMS070F010 As System.Windows.Forms.Label
    Friend WithEvents lbl015LMS070F010 As System.Windows.Forms.Label
    Friend WithEvents lbl013LMS070F010 As System.Windows.Forms.Label
    Friend WithEvents lbl009LMS070F010 As System.Windows.Forms.Label
    Friend WithEvents dgv017LMS070F010 As System.Windows.Forms.DataGridView
    Friend WithEvents pnl018LMS070F010 As System.Windows.Forms.Panel
    Friend WithEvents cmb003LMS070F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb007LMS070F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl008LMS070F010 As System.Windows.Forms.Label
    Friend WithEvents lbl006LMS070F010 As System.Windows.Forms.Label
    Friend WithEvents lbl004LMS070F010 As System.Windows.Forms.Label
    Friend WithEvents rdo005LMS070F010 As System.Windows.Forms.RadioButton
    Friend WithEvents grp001LMS070F010 As System.Windows.Forms.GroupBox
    Friend WithEvents txt010LMS070F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt012LMS070F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt014LMS070F010 As TELREMEX.BT_TextBox
    Friend WithEvents num016LMS070F010 As TELREMEX.BT_Number
    Friend WithEvents c01017LMS070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02017LMS070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03017LMS070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04017LMS070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05017LMS070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06017LMS070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07017LMS070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08017LMS070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn024LMS070F010 As TELREMEX.BT_Button
    Friend WithEvents lbl023LMS070F010 As System.Windows.Forms.Label
    Friend WithEvents cmb021LMS070F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl022LMS070F010 As System.Windows.Forms.Label
    Friend WithEvents lbl020LMS070F010 As System.Windows.Forms.Label
    Friend WithEvents btn019LMS070F010 As TELREMEX.BT_Button
    Friend WithEvents rdo002LMS070F010 As TELREMEX.BT_RadioButton

End Class
