<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XSY030F020
    Inherits XSY000F010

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
        Me.lbl003XSY030F020 = New System.Windows.Forms.Label()
        Me.btn005XSY030F020 = New System.Windows.Forms.Button()
        Me.dgv046XSY030F020 = New System.Windows.Forms.DataGridView()
        Me.c01046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c18046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c19046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c20046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c21046XSY030F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn001XSY030F020 = New System.Windows.Forms.Button()
        Me.chk006XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk010XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk014XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk018XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk022XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk008XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk012XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk016XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk020XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk024XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk044XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk040XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk036XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk032XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk028XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk042XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk038XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk034XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk030XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.chk026XSY030F020 = New TELREMEX.BT_CheckBox()
        Me.lbl007XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl011XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl019XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl015XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl035XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl031XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl027XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl023XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl043XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl039XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl045XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl041XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl037XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl033XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl029XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl025XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl021XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl017XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl013XSY030F020 = New System.Windows.Forms.Label()
        Me.lbl009XSY030F020 = New System.Windows.Forms.Label()
        Me.btn002XSY030F020 = New System.Windows.Forms.Button()
        Me.cmb004XSY030F020 = New TELREMEX.BT_MultiComboBox()
        Me.pnl001XSY000F010.SuspendLayout()
        CType(Me.dgv046XSY030F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XSY000F010
        '
        Me.btn004XSY000F010.Location = New System.Drawing.Point(606, 7)
        '
        'lbl002XSY000F010
        '
        Me.lbl002XSY000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002XSY000F010.Text = "使 用 端 末 登 録"
        '
        'pnl001XSY000F010
        '
        Me.pnl001XSY000F010.Controls.Add(Me.btn002XSY030F020)
        Me.pnl001XSY000F010.Controls.Add(Me.btn001XSY030F020)
        Me.pnl001XSY000F010.Size = New System.Drawing.Size(698, 55)
        Me.pnl001XSY000F010.TabIndex = 0
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.btn001XSY030F020, 0)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.btn004XSY000F010, 0)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.lbl002XSY000F010, 0)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.btn002XSY030F020, 0)
        '
        'lbl003XSY030F020
        '
        Me.lbl003XSY030F020.AutoEllipsis = True
        Me.lbl003XSY030F020.Location = New System.Drawing.Point(14, 72)
        Me.lbl003XSY030F020.Name = "lbl003XSY030F020"
        Me.lbl003XSY030F020.Size = New System.Drawing.Size(121, 17)
        Me.lbl003XSY030F020.TabIndex = 0
        Me.lbl003XSY030F020.Text = "コンピュータ名"
        Me.lbl003XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn005XSY030F020
        '
        Me.btn005XSY030F020.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn005XSY030F020.Location = New System.Drawing.Point(651, 69)
        Me.btn005XSY030F020.Name = "btn005XSY030F020"
        Me.btn005XSY030F020.Size = New System.Drawing.Size(24, 24)
        Me.btn005XSY030F020.TabIndex = 0
        Me.btn005XSY030F020.TabStop = False
        Me.btn005XSY030F020.UseVisualStyleBackColor = True
        '
        'dgv046XSY030F020
        '
        Me.dgv046XSY030F020.AllowUserToAddRows = False
        Me.dgv046XSY030F020.AllowUserToDeleteRows = False
        Me.dgv046XSY030F020.AllowUserToResizeRows = False
        Me.dgv046XSY030F020.ColumnHeadersHeight = 21
        Me.dgv046XSY030F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv046XSY030F020.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01046XSY030F020, Me.c02046XSY030F020, Me.c03046XSY030F020, Me.c04046XSY030F020, Me.c05046XSY030F020, Me.c06046XSY030F020, Me.c07046XSY030F020, Me.c08046XSY030F020, Me.c09046XSY030F020, Me.c10046XSY030F020, Me.c11046XSY030F020, Me.c12046XSY030F020, Me.c13046XSY030F020, Me.c14046XSY030F020, Me.c15046XSY030F020, Me.c16046XSY030F020, Me.c17046XSY030F020, Me.c18046XSY030F020, Me.c19046XSY030F020, Me.c20046XSY030F020, Me.c21046XSY030F020})
        Me.dgv046XSY030F020.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv046XSY030F020.EnableHeadersVisualStyles = False
        Me.dgv046XSY030F020.Location = New System.Drawing.Point(17, 367)
        Me.dgv046XSY030F020.MultiSelect = False
        Me.dgv046XSY030F020.Name = "dgv046XSY030F020"
        Me.dgv046XSY030F020.ReadOnly = True
        Me.dgv046XSY030F020.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv046XSY030F020.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv046XSY030F020.RowTemplate.Height = 21
        Me.dgv046XSY030F020.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv046XSY030F020.Size = New System.Drawing.Size(656, 178)
        Me.dgv046XSY030F020.StandardTab = True
        Me.dgv046XSY030F020.TabIndex = 0
        Me.dgv046XSY030F020.TabStop = False
        '
        'c01046XSY030F020
        '
        Me.c01046XSY030F020.DataPropertyName = "HOST_NM"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c01046XSY030F020.DefaultCellStyle = DataGridViewCellStyle2
        Me.c01046XSY030F020.HeaderText = "コンピュータ名"
        Me.c01046XSY030F020.Name = "c01046XSY030F020"
        Me.c01046XSY030F020.ReadOnly = True
        Me.c01046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c01046XSY030F020.ToolTipText = "コンピュータ名"
        Me.c01046XSY030F020.Width = 135
        '
        'c02046XSY030F020
        '
        Me.c02046XSY030F020.DataPropertyName = "PRD1_FLG"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c02046XSY030F020.DefaultCellStyle = DataGridViewCellStyle3
        Me.c02046XSY030F020.HeaderText = "1"
        Me.c02046XSY030F020.Name = "c02046XSY030F020"
        Me.c02046XSY030F020.ReadOnly = True
        Me.c02046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02046XSY030F020.ToolTipText = "1"
        Me.c02046XSY030F020.Width = 25
        '
        'c03046XSY030F020
        '
        Me.c03046XSY030F020.DataPropertyName = "PRD2_FLG"
        Me.c03046XSY030F020.HeaderText = "2"
        Me.c03046XSY030F020.Name = "c03046XSY030F020"
        Me.c03046XSY030F020.ReadOnly = True
        Me.c03046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03046XSY030F020.ToolTipText = "2"
        Me.c03046XSY030F020.Width = 25
        '
        'c04046XSY030F020
        '
        Me.c04046XSY030F020.DataPropertyName = "PRD3_FLG"
        Me.c04046XSY030F020.HeaderText = "3"
        Me.c04046XSY030F020.Name = "c04046XSY030F020"
        Me.c04046XSY030F020.ReadOnly = True
        Me.c04046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04046XSY030F020.ToolTipText = "3"
        Me.c04046XSY030F020.Width = 25
        '
        'c05046XSY030F020
        '
        Me.c05046XSY030F020.DataPropertyName = "PRD4_FLG"
        Me.c05046XSY030F020.HeaderText = "4"
        Me.c05046XSY030F020.Name = "c05046XSY030F020"
        Me.c05046XSY030F020.ReadOnly = True
        Me.c05046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05046XSY030F020.ToolTipText = "4"
        Me.c05046XSY030F020.Width = 25
        '
        'c06046XSY030F020
        '
        Me.c06046XSY030F020.DataPropertyName = "PRD5_FLG"
        Me.c06046XSY030F020.HeaderText = "5"
        Me.c06046XSY030F020.Name = "c06046XSY030F020"
        Me.c06046XSY030F020.ReadOnly = True
        Me.c06046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06046XSY030F020.ToolTipText = "5"
        Me.c06046XSY030F020.Width = 25
        '
        'c07046XSY030F020
        '
        Me.c07046XSY030F020.DataPropertyName = "PRD6_FLG"
        Me.c07046XSY030F020.HeaderText = "6"
        Me.c07046XSY030F020.Name = "c07046XSY030F020"
        Me.c07046XSY030F020.ReadOnly = True
        Me.c07046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07046XSY030F020.ToolTipText = "6"
        Me.c07046XSY030F020.Width = 25
        '
        'c08046XSY030F020
        '
        Me.c08046XSY030F020.DataPropertyName = "PRD7_FLG"
        Me.c08046XSY030F020.HeaderText = "7"
        Me.c08046XSY030F020.Name = "c08046XSY030F020"
        Me.c08046XSY030F020.ReadOnly = True
        Me.c08046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08046XSY030F020.ToolTipText = "7"
        Me.c08046XSY030F020.Width = 25
        '
        'c09046XSY030F020
        '
        Me.c09046XSY030F020.DataPropertyName = "PRD8_FLG"
        Me.c09046XSY030F020.HeaderText = "8"
        Me.c09046XSY030F020.Name = "c09046XSY030F020"
        Me.c09046XSY030F020.ReadOnly = True
        Me.c09046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09046XSY030F020.ToolTipText = "8"
        Me.c09046XSY030F020.Width = 25
        '
        'c10046XSY030F020
        '
        Me.c10046XSY030F020.DataPropertyName = "PRD9_FLG"
        Me.c10046XSY030F020.HeaderText = "9"
        Me.c10046XSY030F020.Name = "c10046XSY030F020"
        Me.c10046XSY030F020.ReadOnly = True
        Me.c10046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10046XSY030F020.ToolTipText = "9"
        Me.c10046XSY030F020.Width = 25
        '
        'c11046XSY030F020
        '
        Me.c11046XSY030F020.DataPropertyName = "PRD10_FLG"
        Me.c11046XSY030F020.HeaderText = "10"
        Me.c11046XSY030F020.Name = "c11046XSY030F020"
        Me.c11046XSY030F020.ReadOnly = True
        Me.c11046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11046XSY030F020.ToolTipText = "10"
        Me.c11046XSY030F020.Width = 25
        '
        'c12046XSY030F020
        '
        Me.c12046XSY030F020.DataPropertyName = "PRD11_FLG"
        Me.c12046XSY030F020.HeaderText = "11"
        Me.c12046XSY030F020.Name = "c12046XSY030F020"
        Me.c12046XSY030F020.ReadOnly = True
        Me.c12046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12046XSY030F020.Width = 25
        '
        'c13046XSY030F020
        '
        Me.c13046XSY030F020.DataPropertyName = "PRD12_FLG"
        Me.c13046XSY030F020.HeaderText = "12"
        Me.c13046XSY030F020.Name = "c13046XSY030F020"
        Me.c13046XSY030F020.ReadOnly = True
        Me.c13046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13046XSY030F020.Width = 25
        '
        'c14046XSY030F020
        '
        Me.c14046XSY030F020.DataPropertyName = "PRD13_FLG"
        Me.c14046XSY030F020.HeaderText = "13"
        Me.c14046XSY030F020.Name = "c14046XSY030F020"
        Me.c14046XSY030F020.ReadOnly = True
        Me.c14046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14046XSY030F020.Width = 25
        '
        'c15046XSY030F020
        '
        Me.c15046XSY030F020.DataPropertyName = "PRD14_FLG"
        Me.c15046XSY030F020.HeaderText = "14"
        Me.c15046XSY030F020.Name = "c15046XSY030F020"
        Me.c15046XSY030F020.ReadOnly = True
        Me.c15046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15046XSY030F020.Width = 25
        '
        'c16046XSY030F020
        '
        Me.c16046XSY030F020.DataPropertyName = "PRD15_FLG"
        Me.c16046XSY030F020.HeaderText = "15"
        Me.c16046XSY030F020.Name = "c16046XSY030F020"
        Me.c16046XSY030F020.ReadOnly = True
        Me.c16046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c16046XSY030F020.Width = 25
        '
        'c17046XSY030F020
        '
        Me.c17046XSY030F020.DataPropertyName = "PRD16_FLG"
        Me.c17046XSY030F020.HeaderText = "16"
        Me.c17046XSY030F020.Name = "c17046XSY030F020"
        Me.c17046XSY030F020.ReadOnly = True
        Me.c17046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c17046XSY030F020.Width = 25
        '
        'c18046XSY030F020
        '
        Me.c18046XSY030F020.DataPropertyName = "PRD17_FLG"
        Me.c18046XSY030F020.HeaderText = "17"
        Me.c18046XSY030F020.Name = "c18046XSY030F020"
        Me.c18046XSY030F020.ReadOnly = True
        Me.c18046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c18046XSY030F020.Width = 25
        '
        'c19046XSY030F020
        '
        Me.c19046XSY030F020.DataPropertyName = "PRD18_FLG"
        Me.c19046XSY030F020.HeaderText = "18"
        Me.c19046XSY030F020.Name = "c19046XSY030F020"
        Me.c19046XSY030F020.ReadOnly = True
        Me.c19046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c19046XSY030F020.Width = 25
        '
        'c20046XSY030F020
        '
        Me.c20046XSY030F020.DataPropertyName = "PRD19_FLG"
        Me.c20046XSY030F020.HeaderText = "19"
        Me.c20046XSY030F020.Name = "c20046XSY030F020"
        Me.c20046XSY030F020.ReadOnly = True
        Me.c20046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c20046XSY030F020.Width = 25
        '
        'c21046XSY030F020
        '
        Me.c21046XSY030F020.DataPropertyName = "PRD20_FLG"
        Me.c21046XSY030F020.HeaderText = "20"
        Me.c21046XSY030F020.Name = "c21046XSY030F020"
        Me.c21046XSY030F020.ReadOnly = True
        Me.c21046XSY030F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c21046XSY030F020.Width = 25
        '
        'btn001XSY030F020
        '
        Me.btn001XSY030F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn001XSY030F020.Location = New System.Drawing.Point(424, 7)
        Me.btn001XSY030F020.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn001XSY030F020.Name = "btn001XSY030F020"
        Me.btn001XSY030F020.Size = New System.Drawing.Size(85, 40)
        Me.btn001XSY030F020.TabIndex = 0
        Me.btn001XSY030F020.TabStop = False
        Me.btn001XSY030F020.Text = "削除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btn001XSY030F020.UseVisualStyleBackColor = True
        '
        'chk006XSY030F020
        '
        Me.chk006XSY030F020.Enabled = False
        Me.chk006XSY030F020.LinkControls = New String(-1) {}
        Me.chk006XSY030F020.Location = New System.Drawing.Point(141, 101)
        Me.chk006XSY030F020.Name = "chk006XSY030F020"
        Me.chk006XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk006XSY030F020.TabIndex = 2
        Me.chk006XSY030F020.Text = "1"
        Me.chk006XSY030F020.UseVisualStyleBackColor = True
        '
        'chk010XSY030F020
        '
        Me.chk010XSY030F020.Enabled = False
        Me.chk010XSY030F020.LinkControls = New String(-1) {}
        Me.chk010XSY030F020.Location = New System.Drawing.Point(141, 128)
        Me.chk010XSY030F020.Name = "chk010XSY030F020"
        Me.chk010XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk010XSY030F020.TabIndex = 3
        Me.chk010XSY030F020.Text = "2"
        Me.chk010XSY030F020.UseVisualStyleBackColor = True
        '
        'chk014XSY030F020
        '
        Me.chk014XSY030F020.Enabled = False
        Me.chk014XSY030F020.LinkControls = New String(-1) {}
        Me.chk014XSY030F020.Location = New System.Drawing.Point(141, 154)
        Me.chk014XSY030F020.Name = "chk014XSY030F020"
        Me.chk014XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk014XSY030F020.TabIndex = 4
        Me.chk014XSY030F020.Text = "3"
        Me.chk014XSY030F020.UseVisualStyleBackColor = True
        '
        'chk018XSY030F020
        '
        Me.chk018XSY030F020.Enabled = False
        Me.chk018XSY030F020.LinkControls = New String(-1) {}
        Me.chk018XSY030F020.Location = New System.Drawing.Point(141, 181)
        Me.chk018XSY030F020.Name = "chk018XSY030F020"
        Me.chk018XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk018XSY030F020.TabIndex = 5
        Me.chk018XSY030F020.Text = "4"
        Me.chk018XSY030F020.UseVisualStyleBackColor = True
        '
        'chk022XSY030F020
        '
        Me.chk022XSY030F020.Enabled = False
        Me.chk022XSY030F020.LinkControls = New String(-1) {}
        Me.chk022XSY030F020.Location = New System.Drawing.Point(141, 207)
        Me.chk022XSY030F020.Name = "chk022XSY030F020"
        Me.chk022XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk022XSY030F020.TabIndex = 6
        Me.chk022XSY030F020.Text = "5"
        Me.chk022XSY030F020.UseVisualStyleBackColor = True
        '
        'chk008XSY030F020
        '
        Me.chk008XSY030F020.Enabled = False
        Me.chk008XSY030F020.LinkControls = New String(-1) {}
        Me.chk008XSY030F020.Location = New System.Drawing.Point(365, 101)
        Me.chk008XSY030F020.Name = "chk008XSY030F020"
        Me.chk008XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk008XSY030F020.TabIndex = 12
        Me.chk008XSY030F020.Text = "11"
        Me.chk008XSY030F020.UseVisualStyleBackColor = True
        '
        'chk012XSY030F020
        '
        Me.chk012XSY030F020.Enabled = False
        Me.chk012XSY030F020.LinkControls = New String(-1) {}
        Me.chk012XSY030F020.Location = New System.Drawing.Point(365, 128)
        Me.chk012XSY030F020.Name = "chk012XSY030F020"
        Me.chk012XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk012XSY030F020.TabIndex = 13
        Me.chk012XSY030F020.Text = "12"
        Me.chk012XSY030F020.UseVisualStyleBackColor = True
        '
        'chk016XSY030F020
        '
        Me.chk016XSY030F020.Enabled = False
        Me.chk016XSY030F020.LinkControls = New String(-1) {}
        Me.chk016XSY030F020.Location = New System.Drawing.Point(365, 154)
        Me.chk016XSY030F020.Name = "chk016XSY030F020"
        Me.chk016XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk016XSY030F020.TabIndex = 14
        Me.chk016XSY030F020.Text = "13"
        Me.chk016XSY030F020.UseVisualStyleBackColor = True
        '
        'chk020XSY030F020
        '
        Me.chk020XSY030F020.Enabled = False
        Me.chk020XSY030F020.LinkControls = New String(-1) {}
        Me.chk020XSY030F020.Location = New System.Drawing.Point(365, 181)
        Me.chk020XSY030F020.Name = "chk020XSY030F020"
        Me.chk020XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk020XSY030F020.TabIndex = 15
        Me.chk020XSY030F020.Text = "14"
        Me.chk020XSY030F020.UseVisualStyleBackColor = True
        '
        'chk024XSY030F020
        '
        Me.chk024XSY030F020.Enabled = False
        Me.chk024XSY030F020.LinkControls = New String(-1) {}
        Me.chk024XSY030F020.Location = New System.Drawing.Point(365, 207)
        Me.chk024XSY030F020.Name = "chk024XSY030F020"
        Me.chk024XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk024XSY030F020.TabIndex = 16
        Me.chk024XSY030F020.Text = "15"
        Me.chk024XSY030F020.UseVisualStyleBackColor = True
        '
        'chk044XSY030F020
        '
        Me.chk044XSY030F020.Enabled = False
        Me.chk044XSY030F020.LinkControls = New String(-1) {}
        Me.chk044XSY030F020.Location = New System.Drawing.Point(365, 340)
        Me.chk044XSY030F020.Name = "chk044XSY030F020"
        Me.chk044XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk044XSY030F020.TabIndex = 21
        Me.chk044XSY030F020.Text = "20"
        Me.chk044XSY030F020.UseVisualStyleBackColor = True
        '
        'chk040XSY030F020
        '
        Me.chk040XSY030F020.Enabled = False
        Me.chk040XSY030F020.LinkControls = New String(-1) {}
        Me.chk040XSY030F020.Location = New System.Drawing.Point(365, 314)
        Me.chk040XSY030F020.Name = "chk040XSY030F020"
        Me.chk040XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk040XSY030F020.TabIndex = 20
        Me.chk040XSY030F020.Text = "19"
        Me.chk040XSY030F020.UseVisualStyleBackColor = True
        '
        'chk036XSY030F020
        '
        Me.chk036XSY030F020.Enabled = False
        Me.chk036XSY030F020.LinkControls = New String(-1) {}
        Me.chk036XSY030F020.Location = New System.Drawing.Point(365, 287)
        Me.chk036XSY030F020.Name = "chk036XSY030F020"
        Me.chk036XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk036XSY030F020.TabIndex = 19
        Me.chk036XSY030F020.Text = "18"
        Me.chk036XSY030F020.UseVisualStyleBackColor = True
        '
        'chk032XSY030F020
        '
        Me.chk032XSY030F020.Enabled = False
        Me.chk032XSY030F020.LinkControls = New String(-1) {}
        Me.chk032XSY030F020.Location = New System.Drawing.Point(365, 260)
        Me.chk032XSY030F020.Name = "chk032XSY030F020"
        Me.chk032XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk032XSY030F020.TabIndex = 18
        Me.chk032XSY030F020.Text = "17"
        Me.chk032XSY030F020.UseVisualStyleBackColor = True
        '
        'chk028XSY030F020
        '
        Me.chk028XSY030F020.Enabled = False
        Me.chk028XSY030F020.LinkControls = New String(-1) {}
        Me.chk028XSY030F020.Location = New System.Drawing.Point(365, 234)
        Me.chk028XSY030F020.Name = "chk028XSY030F020"
        Me.chk028XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk028XSY030F020.TabIndex = 17
        Me.chk028XSY030F020.Text = "16"
        Me.chk028XSY030F020.UseVisualStyleBackColor = True
        '
        'chk042XSY030F020
        '
        Me.chk042XSY030F020.Enabled = False
        Me.chk042XSY030F020.LinkControls = New String(-1) {}
        Me.chk042XSY030F020.Location = New System.Drawing.Point(141, 340)
        Me.chk042XSY030F020.Name = "chk042XSY030F020"
        Me.chk042XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk042XSY030F020.TabIndex = 11
        Me.chk042XSY030F020.Text = "10"
        Me.chk042XSY030F020.UseVisualStyleBackColor = True
        '
        'chk038XSY030F020
        '
        Me.chk038XSY030F020.Enabled = False
        Me.chk038XSY030F020.LinkControls = New String(-1) {}
        Me.chk038XSY030F020.Location = New System.Drawing.Point(141, 314)
        Me.chk038XSY030F020.Name = "chk038XSY030F020"
        Me.chk038XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk038XSY030F020.TabIndex = 10
        Me.chk038XSY030F020.Text = "9"
        Me.chk038XSY030F020.UseVisualStyleBackColor = True
        '
        'chk034XSY030F020
        '
        Me.chk034XSY030F020.Enabled = False
        Me.chk034XSY030F020.LinkControls = New String(-1) {}
        Me.chk034XSY030F020.Location = New System.Drawing.Point(141, 287)
        Me.chk034XSY030F020.Name = "chk034XSY030F020"
        Me.chk034XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk034XSY030F020.TabIndex = 9
        Me.chk034XSY030F020.Text = "8"
        Me.chk034XSY030F020.UseVisualStyleBackColor = True
        '
        'chk030XSY030F020
        '
        Me.chk030XSY030F020.Enabled = False
        Me.chk030XSY030F020.LinkControls = New String(-1) {}
        Me.chk030XSY030F020.Location = New System.Drawing.Point(141, 260)
        Me.chk030XSY030F020.Name = "chk030XSY030F020"
        Me.chk030XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk030XSY030F020.TabIndex = 8
        Me.chk030XSY030F020.Text = "7"
        Me.chk030XSY030F020.UseVisualStyleBackColor = True
        '
        'chk026XSY030F020
        '
        Me.chk026XSY030F020.Enabled = False
        Me.chk026XSY030F020.LinkControls = New String(-1) {}
        Me.chk026XSY030F020.Location = New System.Drawing.Point(141, 234)
        Me.chk026XSY030F020.Name = "chk026XSY030F020"
        Me.chk026XSY030F020.Size = New System.Drawing.Size(45, 20)
        Me.chk026XSY030F020.TabIndex = 7
        Me.chk026XSY030F020.Text = "6"
        Me.chk026XSY030F020.UseVisualStyleBackColor = True
        '
        'lbl007XSY030F020
        '
        Me.lbl007XSY030F020.AutoEllipsis = True
        Me.lbl007XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007XSY030F020.Enabled = False
        Me.lbl007XSY030F020.Location = New System.Drawing.Point(190, 99)
        Me.lbl007XSY030F020.Name = "lbl007XSY030F020"
        Me.lbl007XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl007XSY030F020.TabIndex = 0
        Me.lbl007XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl011XSY030F020
        '
        Me.lbl011XSY030F020.AutoEllipsis = True
        Me.lbl011XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011XSY030F020.Enabled = False
        Me.lbl011XSY030F020.Location = New System.Drawing.Point(190, 125)
        Me.lbl011XSY030F020.Name = "lbl011XSY030F020"
        Me.lbl011XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl011XSY030F020.TabIndex = 0
        Me.lbl011XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl019XSY030F020
        '
        Me.lbl019XSY030F020.AutoEllipsis = True
        Me.lbl019XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019XSY030F020.Enabled = False
        Me.lbl019XSY030F020.Location = New System.Drawing.Point(190, 179)
        Me.lbl019XSY030F020.Name = "lbl019XSY030F020"
        Me.lbl019XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl019XSY030F020.TabIndex = 0
        Me.lbl019XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl015XSY030F020
        '
        Me.lbl015XSY030F020.AutoEllipsis = True
        Me.lbl015XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015XSY030F020.Enabled = False
        Me.lbl015XSY030F020.Location = New System.Drawing.Point(190, 152)
        Me.lbl015XSY030F020.Name = "lbl015XSY030F020"
        Me.lbl015XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl015XSY030F020.TabIndex = 0
        Me.lbl015XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl035XSY030F020
        '
        Me.lbl035XSY030F020.AutoEllipsis = True
        Me.lbl035XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl035XSY030F020.Enabled = False
        Me.lbl035XSY030F020.Location = New System.Drawing.Point(190, 285)
        Me.lbl035XSY030F020.Name = "lbl035XSY030F020"
        Me.lbl035XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl035XSY030F020.TabIndex = 0
        Me.lbl035XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl031XSY030F020
        '
        Me.lbl031XSY030F020.AutoEllipsis = True
        Me.lbl031XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031XSY030F020.Enabled = False
        Me.lbl031XSY030F020.Location = New System.Drawing.Point(190, 258)
        Me.lbl031XSY030F020.Name = "lbl031XSY030F020"
        Me.lbl031XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl031XSY030F020.TabIndex = 0
        Me.lbl031XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl027XSY030F020
        '
        Me.lbl027XSY030F020.AutoEllipsis = True
        Me.lbl027XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027XSY030F020.Enabled = False
        Me.lbl027XSY030F020.Location = New System.Drawing.Point(190, 232)
        Me.lbl027XSY030F020.Name = "lbl027XSY030F020"
        Me.lbl027XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl027XSY030F020.TabIndex = 0
        Me.lbl027XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl023XSY030F020
        '
        Me.lbl023XSY030F020.AutoEllipsis = True
        Me.lbl023XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023XSY030F020.Enabled = False
        Me.lbl023XSY030F020.Location = New System.Drawing.Point(190, 205)
        Me.lbl023XSY030F020.Name = "lbl023XSY030F020"
        Me.lbl023XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl023XSY030F020.TabIndex = 0
        Me.lbl023XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl043XSY030F020
        '
        Me.lbl043XSY030F020.AutoEllipsis = True
        Me.lbl043XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl043XSY030F020.Enabled = False
        Me.lbl043XSY030F020.Location = New System.Drawing.Point(190, 338)
        Me.lbl043XSY030F020.Name = "lbl043XSY030F020"
        Me.lbl043XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl043XSY030F020.TabIndex = 0
        Me.lbl043XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl039XSY030F020
        '
        Me.lbl039XSY030F020.AutoEllipsis = True
        Me.lbl039XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl039XSY030F020.Enabled = False
        Me.lbl039XSY030F020.Location = New System.Drawing.Point(190, 311)
        Me.lbl039XSY030F020.Name = "lbl039XSY030F020"
        Me.lbl039XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl039XSY030F020.TabIndex = 0
        Me.lbl039XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl045XSY030F020
        '
        Me.lbl045XSY030F020.AutoEllipsis = True
        Me.lbl045XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl045XSY030F020.Enabled = False
        Me.lbl045XSY030F020.Location = New System.Drawing.Point(413, 338)
        Me.lbl045XSY030F020.Name = "lbl045XSY030F020"
        Me.lbl045XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl045XSY030F020.TabIndex = 0
        Me.lbl045XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl041XSY030F020
        '
        Me.lbl041XSY030F020.AutoEllipsis = True
        Me.lbl041XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl041XSY030F020.Enabled = False
        Me.lbl041XSY030F020.Location = New System.Drawing.Point(413, 311)
        Me.lbl041XSY030F020.Name = "lbl041XSY030F020"
        Me.lbl041XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl041XSY030F020.TabIndex = 0
        Me.lbl041XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl037XSY030F020
        '
        Me.lbl037XSY030F020.AutoEllipsis = True
        Me.lbl037XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037XSY030F020.Enabled = False
        Me.lbl037XSY030F020.Location = New System.Drawing.Point(413, 285)
        Me.lbl037XSY030F020.Name = "lbl037XSY030F020"
        Me.lbl037XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl037XSY030F020.TabIndex = 0
        Me.lbl037XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl033XSY030F020
        '
        Me.lbl033XSY030F020.AutoEllipsis = True
        Me.lbl033XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl033XSY030F020.Enabled = False
        Me.lbl033XSY030F020.Location = New System.Drawing.Point(413, 258)
        Me.lbl033XSY030F020.Name = "lbl033XSY030F020"
        Me.lbl033XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl033XSY030F020.TabIndex = 0
        Me.lbl033XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl029XSY030F020
        '
        Me.lbl029XSY030F020.AutoEllipsis = True
        Me.lbl029XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl029XSY030F020.Enabled = False
        Me.lbl029XSY030F020.Location = New System.Drawing.Point(413, 232)
        Me.lbl029XSY030F020.Name = "lbl029XSY030F020"
        Me.lbl029XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl029XSY030F020.TabIndex = 0
        Me.lbl029XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl025XSY030F020
        '
        Me.lbl025XSY030F020.AutoEllipsis = True
        Me.lbl025XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025XSY030F020.Enabled = False
        Me.lbl025XSY030F020.Location = New System.Drawing.Point(413, 205)
        Me.lbl025XSY030F020.Name = "lbl025XSY030F020"
        Me.lbl025XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl025XSY030F020.TabIndex = 0
        Me.lbl025XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl021XSY030F020
        '
        Me.lbl021XSY030F020.AutoEllipsis = True
        Me.lbl021XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021XSY030F020.Enabled = False
        Me.lbl021XSY030F020.Location = New System.Drawing.Point(413, 179)
        Me.lbl021XSY030F020.Name = "lbl021XSY030F020"
        Me.lbl021XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl021XSY030F020.TabIndex = 0
        Me.lbl021XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl017XSY030F020
        '
        Me.lbl017XSY030F020.AutoEllipsis = True
        Me.lbl017XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017XSY030F020.Enabled = False
        Me.lbl017XSY030F020.Location = New System.Drawing.Point(413, 152)
        Me.lbl017XSY030F020.Name = "lbl017XSY030F020"
        Me.lbl017XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl017XSY030F020.TabIndex = 0
        Me.lbl017XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl013XSY030F020
        '
        Me.lbl013XSY030F020.AutoEllipsis = True
        Me.lbl013XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013XSY030F020.Enabled = False
        Me.lbl013XSY030F020.Location = New System.Drawing.Point(413, 125)
        Me.lbl013XSY030F020.Name = "lbl013XSY030F020"
        Me.lbl013XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl013XSY030F020.TabIndex = 0
        Me.lbl013XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl009XSY030F020
        '
        Me.lbl009XSY030F020.AutoEllipsis = True
        Me.lbl009XSY030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009XSY030F020.Enabled = False
        Me.lbl009XSY030F020.Location = New System.Drawing.Point(413, 99)
        Me.lbl009XSY030F020.Name = "lbl009XSY030F020"
        Me.lbl009XSY030F020.Size = New System.Drawing.Size(167, 23)
        Me.lbl009XSY030F020.TabIndex = 0
        Me.lbl009XSY030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn002XSY030F020
        '
        Me.btn002XSY030F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn002XSY030F020.Location = New System.Drawing.Point(515, 7)
        Me.btn002XSY030F020.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn002XSY030F020.Name = "btn002XSY030F020"
        Me.btn002XSY030F020.Size = New System.Drawing.Size(85, 40)
        Me.btn002XSY030F020.TabIndex = 0
        Me.btn002XSY030F020.TabStop = False
        Me.btn002XSY030F020.Text = "登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn002XSY030F020.UseVisualStyleBackColor = True
        '
        'cmb004XSY030F020
        '
        Me.cmb004XSY030F020.ColWidths = New String() {"64"}
        Me.cmb004XSY030F020.DisplayMember = "HOST_NM"
        Me.cmb004XSY030F020.DisplayMemberEx = Nothing
        Me.cmb004XSY030F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb004XSY030F020.DropDownWidth = 504
        Me.cmb004XSY030F020.FindChk = False
        Me.cmb004XSY030F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb004XSY030F020.FormattingEnabled = True
        Me.cmb004XSY030F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb004XSY030F020.Location = New System.Drawing.Point(136, 70)
        Me.cmb004XSY030F020.MaxLength = 64
        Me.cmb004XSY030F020.Name = "cmb004XSY030F020"
        Me.cmb004XSY030F020.Size = New System.Drawing.Size(514, 23)
        Me.cmb004XSY030F020.TabIndex = 1
        Me.cmb004XSY030F020.ValueMember = "HOST_NM"
        '
        'XSY030F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(698, 573)
        Me.Controls.Add(Me.cmb004XSY030F020)
        Me.Controls.Add(Me.lbl045XSY030F020)
        Me.Controls.Add(Me.lbl041XSY030F020)
        Me.Controls.Add(Me.lbl037XSY030F020)
        Me.Controls.Add(Me.lbl033XSY030F020)
        Me.Controls.Add(Me.lbl029XSY030F020)
        Me.Controls.Add(Me.lbl025XSY030F020)
        Me.Controls.Add(Me.lbl021XSY030F020)
        Me.Controls.Add(Me.lbl017XSY030F020)
        Me.Controls.Add(Me.lbl013XSY030F020)
        Me.Controls.Add(Me.lbl009XSY030F020)
        Me.Controls.Add(Me.lbl043XSY030F020)
        Me.Controls.Add(Me.lbl039XSY030F020)
        Me.Controls.Add(Me.lbl035XSY030F020)
        Me.Controls.Add(Me.lbl031XSY030F020)
        Me.Controls.Add(Me.lbl027XSY030F020)
        Me.Controls.Add(Me.lbl023XSY030F020)
        Me.Controls.Add(Me.lbl019XSY030F020)
        Me.Controls.Add(Me.lbl015XSY030F020)
        Me.Controls.Add(Me.lbl011XSY030F020)
        Me.Controls.Add(Me.lbl007XSY030F020)
        Me.Controls.Add(Me.chk044XSY030F020)
        Me.Controls.Add(Me.chk040XSY030F020)
        Me.Controls.Add(Me.chk036XSY030F020)
        Me.Controls.Add(Me.chk032XSY030F020)
        Me.Controls.Add(Me.chk028XSY030F020)
        Me.Controls.Add(Me.chk042XSY030F020)
        Me.Controls.Add(Me.chk038XSY030F020)
        Me.Controls.Add(Me.chk034XSY030F020)
        Me.Controls.Add(Me.chk030XSY030F020)
        Me.Controls.Add(Me.chk026XSY030F020)
        Me.Controls.Add(Me.lbl003XSY030F020)
        Me.Controls.Add(Me.dgv046XSY030F020)
        Me.Controls.Add(Me.chk024XSY030F020)
        Me.Controls.Add(Me.chk020XSY030F020)
        Me.Controls.Add(Me.btn005XSY030F020)
        Me.Controls.Add(Me.chk016XSY030F020)
        Me.Controls.Add(Me.chk012XSY030F020)
        Me.Controls.Add(Me.chk008XSY030F020)
        Me.Controls.Add(Me.chk022XSY030F020)
        Me.Controls.Add(Me.chk018XSY030F020)
        Me.Controls.Add(Me.chk014XSY030F020)
        Me.Controls.Add(Me.chk010XSY030F020)
        Me.Controls.Add(Me.chk006XSY030F020)
        Me.Name = "XSY030F020"
        Me.Text = "使用端末登録"
        Me.Title = "使 用 端 末 登 録"
        Me.Controls.SetChildIndex(Me.chk006XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk010XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk014XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk018XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk022XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk008XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk012XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk016XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.btn005XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk020XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk024XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.dgv046XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl003XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001XSY000F010, 0)
        Me.Controls.SetChildIndex(Me.chk026XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk030XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk034XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk038XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk042XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk028XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk032XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk036XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk040XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.chk044XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl007XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl011XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl015XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl019XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl023XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl027XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl031XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl035XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl039XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl043XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl009XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl013XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl017XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl021XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl025XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl029XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl033XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl037XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl041XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl045XSY030F020, 0)
        Me.Controls.SetChildIndex(Me.cmb004XSY030F020, 0)
        Me.pnl001XSY000F010.ResumeLayout(False)
        Me.pnl001XSY000F010.PerformLayout()
        CType(Me.dgv046XSY030F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl003XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents btn005XSY030F020 As System.Windows.Forms.Button
    Friend WithEvents btn001XSY030F020 As System.Windows.Forms.Button
    Friend WithEvents dgv046XSY030F020 As System.Windows.Forms.DataGridView
    Friend WithEvents chk006XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk010XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk014XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk018XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk022XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk008XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk012XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk016XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk020XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk024XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk044XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk040XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk036XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk032XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk028XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk042XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk038XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk034XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk030XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk026XSY030F020 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl007XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl011XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl019XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl015XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl035XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl031XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl027XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl023XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl043XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl039XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl045XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl041XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl037XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl033XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl029XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl025XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl021XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl017XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl013XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents lbl009XSY030F020 As System.Windows.Forms.Label
    Friend WithEvents btn002XSY030F020 As System.Windows.Forms.Button
    Friend WithEvents cmb004XSY030F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents c01046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c17046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c18046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c19046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c20046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c21046XSY030F020 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
