<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL080F060
    Inherits BRIVIVEL.BRIVIVEL000F020

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl005BRIVIVEL080F060 = New System.Windows.Forms.Label()
        Me.cmb006BRIVIVEL080F060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl007BRIVIVEL080F060 = New System.Windows.Forms.Label()
        Me.dgv008BRIVIVEL080F060 = New System.Windows.Forms.DataGridView()
        Me.lbl009BRIVIVEL080F060 = New System.Windows.Forms.Label()
        Me.dte010BRIVIVEL080F060 = New TELREMEX.BT_Date()
        Me.lbl012BRIVIVEL080F060 = New System.Windows.Forms.Label()
        Me.lbl011BRIVIVEL080F060 = New System.Windows.Forms.Label()
        Me.lbl013BRIVIVEL080F060 = New System.Windows.Forms.Label()
        Me.btn001BRIVIVEL080F060 = New System.Windows.Forms.Button()
        Me.btn003BRIVIVEL080F060 = New System.Windows.Forms.Button()
        Me.btn002BRIVIVEL080F060 = New System.Windows.Forms.Button()
        Me.btn004BRIVIVEL080F060 = New System.Windows.Forms.Button()
        Me.c01008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13008BRIVIVEL080F060 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001BRIVIVEL000F020.SuspendLayout()
        CType(Me.dgv008BRIVIVEL080F060, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F020
        '
        Me.btn005BRIVIVEL000F020.CausesValidation = False
        Me.btn005BRIVIVEL000F020.TabIndex = 6
        '
        'btn004BRIVIVEL000F020
        '
        Me.btn004BRIVIVEL000F020.TabIndex = 5
        Me.btn004BRIVIVEL000F020.Text = "取消" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        '
        'lbl002BRIVIVEL000F020
        '
        Me.lbl002BRIVIVEL000F020.Size = New System.Drawing.Size(193, 35)
        Me.lbl002BRIVIVEL000F020.Text = "貸 出 情 報"
        '
        'pnl001BRIVIVEL000F020
        '
        Me.pnl001BRIVIVEL000F020.Controls.Add(Me.btn004BRIVIVEL080F060)
        Me.pnl001BRIVIVEL000F020.Controls.Add(Me.btn002BRIVIVEL080F060)
        Me.pnl001BRIVIVEL000F020.Controls.Add(Me.btn003BRIVIVEL080F060)
        Me.pnl001BRIVIVEL000F020.Controls.Add(Me.btn001BRIVIVEL080F060)
        Me.pnl001BRIVIVEL000F020.Size = New System.Drawing.Size(1078, 55)
        Me.pnl001BRIVIVEL000F020.Controls.SetChildIndex(Me.btn005BRIVIVEL000F020, 0)
        Me.pnl001BRIVIVEL000F020.Controls.SetChildIndex(Me.btn004BRIVIVEL000F020, 0)
        Me.pnl001BRIVIVEL000F020.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F020, 0)
        Me.pnl001BRIVIVEL000F020.Controls.SetChildIndex(Me.btn001BRIVIVEL080F060, 0)
        Me.pnl001BRIVIVEL000F020.Controls.SetChildIndex(Me.btn003BRIVIVEL080F060, 0)
        Me.pnl001BRIVIVEL000F020.Controls.SetChildIndex(Me.btn002BRIVIVEL080F060, 0)
        Me.pnl001BRIVIVEL000F020.Controls.SetChildIndex(Me.btn004BRIVIVEL080F060, 0)
        '
        'lbl005BRIVIVEL080F060
        '
        Me.lbl005BRIVIVEL080F060.ForeColor = System.Drawing.Color.Blue
        Me.lbl005BRIVIVEL080F060.Location = New System.Drawing.Point(7, 119)
        Me.lbl005BRIVIVEL080F060.Name = "lbl005BRIVIVEL080F060"
        Me.lbl005BRIVIVEL080F060.Size = New System.Drawing.Size(55, 15)
        Me.lbl005BRIVIVEL080F060.TabIndex = 2
        Me.lbl005BRIVIVEL080F060.Text = "貸出物"
        '
        'cmb006BRIVIVEL080F060
        '
        Me.cmb006BRIVIVEL080F060.ColWidths = New String() {"1", "40"}
        Me.cmb006BRIVIVEL080F060.DisplayMember = "LENDITEM_CD"
        Me.cmb006BRIVIVEL080F060.DisplayMemberEx = "LENDITEM_NM"
        Me.cmb006BRIVIVEL080F060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb006BRIVIVEL080F060.DropDownWidth = 180
        Me.cmb006BRIVIVEL080F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb006BRIVIVEL080F060.FormattingEnabled = True
        Me.cmb006BRIVIVEL080F060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb006BRIVIVEL080F060.LinkControl = "lbl007BRIVIVEL080F060"
        Me.cmb006BRIVIVEL080F060.Location = New System.Drawing.Point(69, 114)
        Me.cmb006BRIVIVEL080F060.MaxLength = 1
        Me.cmb006BRIVIVEL080F060.Name = "cmb006BRIVIVEL080F060"
        Me.cmb006BRIVIVEL080F060.Size = New System.Drawing.Size(43, 23)
        Me.cmb006BRIVIVEL080F060.TabIndex = 3
        Me.cmb006BRIVIVEL080F060.ValueMember = "LENDITEM_CD"
        '
        'lbl007BRIVIVEL080F060
        '
        Me.lbl007BRIVIVEL080F060.AutoEllipsis = True
        Me.lbl007BRIVIVEL080F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007BRIVIVEL080F060.Location = New System.Drawing.Point(115, 115)
        Me.lbl007BRIVIVEL080F060.Name = "lbl007BRIVIVEL080F060"
        Me.lbl007BRIVIVEL080F060.Size = New System.Drawing.Size(127, 20)
        Me.lbl007BRIVIVEL080F060.TabIndex = 4
        Me.lbl007BRIVIVEL080F060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgv008BRIVIVEL080F060
        '
        Me.dgv008BRIVIVEL080F060.AllowUserToAddRows = False
        Me.dgv008BRIVIVEL080F060.AllowUserToDeleteRows = False
        Me.dgv008BRIVIVEL080F060.AllowUserToResizeRows = False
        Me.dgv008BRIVIVEL080F060.ColumnHeadersHeight = 21
        Me.dgv008BRIVIVEL080F060.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv008BRIVIVEL080F060.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01008BRIVIVEL080F060, Me.c02008BRIVIVEL080F060, Me.c03008BRIVIVEL080F060, Me.c04008BRIVIVEL080F060, Me.c05008BRIVIVEL080F060, Me.c06008BRIVIVEL080F060, Me.c07008BRIVIVEL080F060, Me.c08008BRIVIVEL080F060, Me.c09008BRIVIVEL080F060, Me.c10008BRIVIVEL080F060, Me.c11008BRIVIVEL080F060, Me.c12008BRIVIVEL080F060, Me.c13008BRIVIVEL080F060})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgv008BRIVIVEL080F060.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv008BRIVIVEL080F060.EnableHeadersVisualStyles = False
        Me.dgv008BRIVIVEL080F060.Location = New System.Drawing.Point(1, 140)
        Me.dgv008BRIVIVEL080F060.MultiSelect = False
        Me.dgv008BRIVIVEL080F060.Name = "dgv008BRIVIVEL080F060"
        Me.dgv008BRIVIVEL080F060.ReadOnly = True
        Me.dgv008BRIVIVEL080F060.RowHeadersVisible = False
        Me.dgv008BRIVIVEL080F060.RowTemplate.Height = 21
        Me.dgv008BRIVIVEL080F060.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv008BRIVIVEL080F060.Size = New System.Drawing.Size(1076, 282)
        Me.dgv008BRIVIVEL080F060.StandardTab = True
        Me.dgv008BRIVIVEL080F060.TabIndex = 5
        '
        'lbl009BRIVIVEL080F060
        '
        Me.lbl009BRIVIVEL080F060.ForeColor = System.Drawing.Color.Blue
        Me.lbl009BRIVIVEL080F060.Location = New System.Drawing.Point(8, 432)
        Me.lbl009BRIVIVEL080F060.Name = "lbl009BRIVIVEL080F060"
        Me.lbl009BRIVIVEL080F060.Size = New System.Drawing.Size(55, 15)
        Me.lbl009BRIVIVEL080F060.TabIndex = 6
        Me.lbl009BRIVIVEL080F060.Text = "返却日"
        '
        'dte010BRIVIVEL080F060
        '
        Me.dte010BRIVIVEL080F060.DateValue = New Date(CType(0, Long))
        Me.dte010BRIVIVEL080F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte010BRIVIVEL080F060.Location = New System.Drawing.Point(64, 428)
        Me.dte010BRIVIVEL080F060.Name = "dte010BRIVIVEL080F060"
        Me.dte010BRIVIVEL080F060.Size = New System.Drawing.Size(110, 23)
        Me.dte010BRIVIVEL080F060.TabIndex = 7
        '
        'lbl012BRIVIVEL080F060
        '
        Me.lbl012BRIVIVEL080F060.AutoEllipsis = True
        Me.lbl012BRIVIVEL080F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012BRIVIVEL080F060.Location = New System.Drawing.Point(303, 429)
        Me.lbl012BRIVIVEL080F060.Name = "lbl012BRIVIVEL080F060"
        Me.lbl012BRIVIVEL080F060.Size = New System.Drawing.Size(72, 20)
        Me.lbl012BRIVIVEL080F060.TabIndex = 12
        Me.lbl012BRIVIVEL080F060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl011BRIVIVEL080F060
        '
        Me.lbl011BRIVIVEL080F060.Location = New System.Drawing.Point(214, 432)
        Me.lbl011BRIVIVEL080F060.Name = "lbl011BRIVIVEL080F060"
        Me.lbl011BRIVIVEL080F060.Size = New System.Drawing.Size(87, 15)
        Me.lbl011BRIVIVEL080F060.TabIndex = 11
        Me.lbl011BRIVIVEL080F060.Text = "返却取扱者"
        '
        'lbl013BRIVIVEL080F060
        '
        Me.lbl013BRIVIVEL080F060.AutoEllipsis = True
        Me.lbl013BRIVIVEL080F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013BRIVIVEL080F060.Location = New System.Drawing.Point(379, 429)
        Me.lbl013BRIVIVEL080F060.Name = "lbl013BRIVIVEL080F060"
        Me.lbl013BRIVIVEL080F060.Size = New System.Drawing.Size(135, 20)
        Me.lbl013BRIVIVEL080F060.TabIndex = 13
        Me.lbl013BRIVIVEL080F060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn001BRIVIVEL080F060
        '
        Me.btn001BRIVIVEL080F060.BackColor = System.Drawing.SystemColors.Control
        Me.btn001BRIVIVEL080F060.Location = New System.Drawing.Point(531, 7)
        Me.btn001BRIVIVEL080F060.Name = "btn001BRIVIVEL080F060"
        Me.btn001BRIVIVEL080F060.Size = New System.Drawing.Size(85, 40)
        Me.btn001BRIVIVEL080F060.TabIndex = 1
        Me.btn001BRIVIVEL080F060.TabStop = False
        Me.btn001BRIVIVEL080F060.Text = "返却取消" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btn001BRIVIVEL080F060.UseVisualStyleBackColor = True
        '
        'btn003BRIVIVEL080F060
        '
        Me.btn003BRIVIVEL080F060.BackColor = System.Drawing.SystemColors.Control
        Me.btn003BRIVIVEL080F060.Location = New System.Drawing.Point(713, 7)
        Me.btn003BRIVIVEL080F060.Name = "btn003BRIVIVEL080F060"
        Me.btn003BRIVIVEL080F060.Size = New System.Drawing.Size(85, 40)
        Me.btn003BRIVIVEL080F060.TabIndex = 3
        Me.btn003BRIVIVEL080F060.TabStop = False
        Me.btn003BRIVIVEL080F060.Text = "削除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btn003BRIVIVEL080F060.UseVisualStyleBackColor = True
        '
        'btn002BRIVIVEL080F060
        '
        Me.btn002BRIVIVEL080F060.BackColor = System.Drawing.SystemColors.Control
        Me.btn002BRIVIVEL080F060.Location = New System.Drawing.Point(622, 7)
        Me.btn002BRIVIVEL080F060.Name = "btn002BRIVIVEL080F060"
        Me.btn002BRIVIVEL080F060.Size = New System.Drawing.Size(85, 40)
        Me.btn002BRIVIVEL080F060.TabIndex = 2
        Me.btn002BRIVIVEL080F060.TabStop = False
        Me.btn002BRIVIVEL080F060.Text = "修正" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F4)"
        Me.btn002BRIVIVEL080F060.UseVisualStyleBackColor = True
        '
        'btn004BRIVIVEL080F060
        '
        Me.btn004BRIVIVEL080F060.BackColor = System.Drawing.SystemColors.Control
        Me.btn004BRIVIVEL080F060.Location = New System.Drawing.Point(804, 7)
        Me.btn004BRIVIVEL080F060.Name = "btn004BRIVIVEL080F060"
        Me.btn004BRIVIVEL080F060.Size = New System.Drawing.Size(85, 40)
        Me.btn004BRIVIVEL080F060.TabIndex = 4
        Me.btn004BRIVIVEL080F060.TabStop = False
        Me.btn004BRIVIVEL080F060.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn004BRIVIVEL080F060.UseVisualStyleBackColor = True
        '
        'c01008BRIVIVEL080F060
        '
        Me.c01008BRIVIVEL080F060.DataPropertyName = "SLIP_CD"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c01008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle5
        Me.c01008BRIVIVEL080F060.FillWeight = 95.0!
        Me.c01008BRIVIVEL080F060.HeaderText = "伝票番号"
        Me.c01008BRIVIVEL080F060.Name = "c01008BRIVIVEL080F060"
        Me.c01008BRIVIVEL080F060.ReadOnly = True
        Me.c01008BRIVIVEL080F060.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c01008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01008BRIVIVEL080F060.ToolTipText = "伝票番号"
        Me.c01008BRIVIVEL080F060.Width = 95
        '
        'c02008BRIVIVEL080F060
        '
        Me.c02008BRIVIVEL080F060.DataPropertyName = "LENDAIM_RNM"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c02008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle6
        Me.c02008BRIVIVEL080F060.FillWeight = 65.0!
        Me.c02008BRIVIVEL080F060.HeaderText = "目的"
        Me.c02008BRIVIVEL080F060.Name = "c02008BRIVIVEL080F060"
        Me.c02008BRIVIVEL080F060.ReadOnly = True
        Me.c02008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02008BRIVIVEL080F060.ToolTipText = "貸出目的"
        Me.c02008BRIVIVEL080F060.Width = 65
        '
        'c03008BRIVIVEL080F060
        '
        Me.c03008BRIVIVEL080F060.DataPropertyName = "LCT_RNM"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c03008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle7
        Me.c03008BRIVIVEL080F060.FillWeight = 65.0!
        Me.c03008BRIVIVEL080F060.HeaderText = "貸場"
        Me.c03008BRIVIVEL080F060.Name = "c03008BRIVIVEL080F060"
        Me.c03008BRIVIVEL080F060.ReadOnly = True
        Me.c03008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03008BRIVIVEL080F060.ToolTipText = "所在場所"
        Me.c03008BRIVIVEL080F060.Width = 65
        '
        'c04008BRIVIVEL080F060
        '
        Me.c04008BRIVIVEL080F060.DataPropertyName = "ISSUE_DT"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.c04008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle8
        Me.c04008BRIVIVEL080F060.FillWeight = 95.0!
        Me.c04008BRIVIVEL080F060.HeaderText = "貸出日"
        Me.c04008BRIVIVEL080F060.Name = "c04008BRIVIVEL080F060"
        Me.c04008BRIVIVEL080F060.ReadOnly = True
        Me.c04008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04008BRIVIVEL080F060.ToolTipText = "貸出日"
        Me.c04008BRIVIVEL080F060.Width = 95
        '
        'c05008BRIVIVEL080F060
        '
        Me.c05008BRIVIVEL080F060.DataPropertyName = "EXPECTBACK_DT"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.c05008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle9
        Me.c05008BRIVIVEL080F060.FillWeight = 95.0!
        Me.c05008BRIVIVEL080F060.HeaderText = "返却予定日"
        Me.c05008BRIVIVEL080F060.Name = "c05008BRIVIVEL080F060"
        Me.c05008BRIVIVEL080F060.ReadOnly = True
        Me.c05008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05008BRIVIVEL080F060.ToolTipText = "返却予定日"
        Me.c05008BRIVIVEL080F060.Width = 95
        '
        'c06008BRIVIVEL080F060
        '
        Me.c06008BRIVIVEL080F060.DataPropertyName = "URGEDBACK_DT"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.c06008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle10
        Me.c06008BRIVIVEL080F060.FillWeight = 95.0!
        Me.c06008BRIVIVEL080F060.HeaderText = "返却督促日"
        Me.c06008BRIVIVEL080F060.Name = "c06008BRIVIVEL080F060"
        Me.c06008BRIVIVEL080F060.ReadOnly = True
        Me.c06008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06008BRIVIVEL080F060.ToolTipText = "返却督促日"
        Me.c06008BRIVIVEL080F060.Width = 95
        '
        'c07008BRIVIVEL080F060
        '
        Me.c07008BRIVIVEL080F060.DataPropertyName = "BACK_DT"
        Me.c07008BRIVIVEL080F060.FillWeight = 95.0!
        Me.c07008BRIVIVEL080F060.HeaderText = "返却日"
        Me.c07008BRIVIVEL080F060.Name = "c07008BRIVIVEL080F060"
        Me.c07008BRIVIVEL080F060.ReadOnly = True
        Me.c07008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07008BRIVIVEL080F060.ToolTipText = "返却日"
        Me.c07008BRIVIVEL080F060.Width = 95
        '
        'c08008BRIVIVEL080F060
        '
        Me.c08008BRIVIVEL080F060.DataPropertyName = "BORROWER_DIV_RNM"
        Me.c08008BRIVIVEL080F060.FillWeight = 65.0!
        Me.c08008BRIVIVEL080F060.HeaderText = "借部門"
        Me.c08008BRIVIVEL080F060.Name = "c08008BRIVIVEL080F060"
        Me.c08008BRIVIVEL080F060.ReadOnly = True
        Me.c08008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08008BRIVIVEL080F060.ToolTipText = "借用者部門"
        Me.c08008BRIVIVEL080F060.Width = 65
        '
        'c09008BRIVIVEL080F060
        '
        Me.c09008BRIVIVEL080F060.DataPropertyName = "BORROWER_NM"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c09008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle11
        Me.c09008BRIVIVEL080F060.FillWeight = 130.0!
        Me.c09008BRIVIVEL080F060.HeaderText = "借用者"
        Me.c09008BRIVIVEL080F060.Name = "c09008BRIVIVEL080F060"
        Me.c09008BRIVIVEL080F060.ReadOnly = True
        Me.c09008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09008BRIVIVEL080F060.ToolTipText = "借用者"
        Me.c09008BRIVIVEL080F060.Width = 130
        '
        'c10008BRIVIVEL080F060
        '
        Me.c10008BRIVIVEL080F060.DataPropertyName = "TAKER_DIV_RNM"
        Me.c10008BRIVIVEL080F060.FillWeight = 65.0!
        Me.c10008BRIVIVEL080F060.HeaderText = "帯部門"
        Me.c10008BRIVIVEL080F060.Name = "c10008BRIVIVEL080F060"
        Me.c10008BRIVIVEL080F060.ReadOnly = True
        Me.c10008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10008BRIVIVEL080F060.ToolTipText = "帯出者部門"
        Me.c10008BRIVIVEL080F060.Width = 65
        '
        'c11008BRIVIVEL080F060
        '
        Me.c11008BRIVIVEL080F060.DataPropertyName = "TAKER_NM"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c11008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle12
        Me.c11008BRIVIVEL080F060.FillWeight = 130.0!
        Me.c11008BRIVIVEL080F060.HeaderText = "帯出者"
        Me.c11008BRIVIVEL080F060.Name = "c11008BRIVIVEL080F060"
        Me.c11008BRIVIVEL080F060.ReadOnly = True
        Me.c11008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11008BRIVIVEL080F060.ToolTipText = "帯出者"
        Me.c11008BRIVIVEL080F060.Width = 130
        '
        'c12008BRIVIVEL080F060
        '
        Me.c12008BRIVIVEL080F060.DataPropertyName = "LENDCLERK_NM"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c12008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle13
        Me.c12008BRIVIVEL080F060.FillWeight = 130.0!
        Me.c12008BRIVIVEL080F060.HeaderText = "貸出取扱者"
        Me.c12008BRIVIVEL080F060.Name = "c12008BRIVIVEL080F060"
        Me.c12008BRIVIVEL080F060.ReadOnly = True
        Me.c12008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12008BRIVIVEL080F060.ToolTipText = "貸出取扱者"
        Me.c12008BRIVIVEL080F060.Width = 130
        '
        'c13008BRIVIVEL080F060
        '
        Me.c13008BRIVIVEL080F060.DataPropertyName = "BACKCLERK_NM"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c13008BRIVIVEL080F060.DefaultCellStyle = DataGridViewCellStyle14
        Me.c13008BRIVIVEL080F060.FillWeight = 130.0!
        Me.c13008BRIVIVEL080F060.HeaderText = "返却取扱者"
        Me.c13008BRIVIVEL080F060.Name = "c13008BRIVIVEL080F060"
        Me.c13008BRIVIVEL080F060.ReadOnly = True
        Me.c13008BRIVIVEL080F060.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13008BRIVIVEL080F060.ToolTipText = "返却取扱者"
        Me.c13008BRIVIVEL080F060.Width = 130
        '
        'BRIVIVEL080F060
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1078, 480)
        Me.Controls.Add(Me.lbl012BRIVIVEL080F060)
        Me.Controls.Add(Me.cmb006BRIVIVEL080F060)
        Me.Controls.Add(Me.lbl011BRIVIVEL080F060)
        Me.Controls.Add(Me.lbl007BRIVIVEL080F060)
        Me.Controls.Add(Me.dgv008BRIVIVEL080F060)
        Me.Controls.Add(Me.lbl013BRIVIVEL080F060)
        Me.Controls.Add(Me.lbl009BRIVIVEL080F060)
        Me.Controls.Add(Me.dte010BRIVIVEL080F060)
        Me.Controls.Add(Me.lbl005BRIVIVEL080F060)
        Me.Name = "BRIVIVEL080F060"
        Me.Text = "貸出情報"
        Me.Title = "貸 出 情 報"
        Me.Controls.SetChildIndex(Me.lbl005BRIVIVEL080F060, 0)
        Me.Controls.SetChildIndex(Me.dte010BRIVIVEL080F060, 0)
        Me.Controls.SetChildIndex(Me.lbl009BRIVIVEL080F060, 0)
        Me.Controls.SetChildIndex(Me.lbl013BRIVIVEL080F060, 0)
        Me.Controls.SetChildIndex(Me.dgv008BRIVIVEL080F060, 0)
        Me.Controls.SetChildIndex(Me.lbl007BRIVIVEL080F060, 0)
        Me.Controls.SetChildIndex(Me.lbl011BRIVIVEL080F060, 0)
        Me.Controls.SetChildIndex(Me.cmb006BRIVIVEL080F060, 0)
        Me.Controls.SetChildIndex(Me.lbl012BRIVIVEL080F060, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F020, 0)
        Me.pnl001BRIVIVEL000F020.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F020.PerformLayout()
        CType(Me.dgv008BRIVIVEL080F060, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl005BRIVIVEL080F060 As System.Windows.Forms.Label
    Friend WithEvents cmb006BRIVIVEL080F060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl007BRIVIVEL080F060 As System.Windows.Forms.Label
    Friend WithEvents dgv008BRIVIVEL080F060 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl009BRIVIVEL080F060 As System.Windows.Forms.Label
    Friend WithEvents dte010BRIVIVEL080F060 As TELREMEX.BT_Date
    Friend WithEvents lbl012BRIVIVEL080F060 As System.Windows.Forms.Label
    Friend WithEvents lbl011BRIVIVEL080F060 As System.Windows.Forms.Label
    Friend WithEvents lbl013BRIVIVEL080F060 As System.Windows.Forms.Label
    Friend WithEvents btn003BRIVIVEL080F060 As System.Windows.Forms.Button
    Friend WithEvents btn001BRIVIVEL080F060 As System.Windows.Forms.Button
    Friend WithEvents btn004BRIVIVEL080F060 As System.Windows.Forms.Button
    Friend WithEvents btn002BRIVIVEL080F060 As System.Windows.Forms.Button
    Friend WithEvents c01008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13008BRIVIVEL080F060 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
