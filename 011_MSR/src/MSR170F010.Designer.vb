<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR170F010
    Inherits  MSR000F020

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001MSR170F010 = New System.Windows.Forms.DataGridView()
        Me.c01001MSR170F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02001MSR170F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c03001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c64001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c18001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c19001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c20001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c21001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c22001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c23001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c24001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c25001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c26001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c27001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c28001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c29001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c30001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c31001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c32001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c33001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c34001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c35001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c36001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c37001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c38001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c39001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c40001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c41001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c42001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c43001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c44001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c45001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c46001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c47001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c48001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c49001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c50001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c51001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c52001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c53001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c54001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c55001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c56001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c57001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c58001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c59001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c60001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c61001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c62001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c63001MSR170F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MSR000F020.SuspendLayout()
        CType(Me.dgv001MSR170F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005MSR000F020
        '
        Me.btn005MSR000F020.Location = New System.Drawing.Point(925, 8)
        '
        'btn008MSR000F020
        '
        Me.btn008MSR000F020.Location = New System.Drawing.Point(655, 8)
        '
        'btn007MSR000F020
        '
        Me.btn007MSR000F020.Location = New System.Drawing.Point(745, 8)
        '
        'btn006MSR000F020
        '
        Me.btn006MSR000F020.Location = New System.Drawing.Point(835, 8)
        '
        'btn004MSR000F020
        '
        Me.btn004MSR000F020.Location = New System.Drawing.Point(1015, 8)
        '
        'lbl002MSR000F020
        '
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F020.Text = "貸 出 情 報 一 覧"
        '
        'pnl001MSR000F020
        '
        Me.pnl001MSR000F020.Size = New System.Drawing.Size(1105, 80)
        '
        'lbl021MSR000F020
        '
        Me.lbl021MSR000F020.Location = New System.Drawing.Point(931, 60)
        '
        'lbl020MSR000F020
        '
        Me.lbl020MSR000F020.Location = New System.Drawing.Point(824, 56)
        '
        'lbl022MSR000F020
        '
        Me.lbl022MSR000F020.Location = New System.Drawing.Point(960, 56)
        '
        'lbl023MSR000F020
        '
        Me.lbl023MSR000F020.Location = New System.Drawing.Point(1068, 60)
        '
        'grp017MSR000F020
        '
        Me.grp017MSR000F020.Location = New System.Drawing.Point(479, 2)
        '
        'dgv001MSR170F010
        '
        Me.dgv001MSR170F010.AllowUserToAddRows = False
        Me.dgv001MSR170F010.AllowUserToDeleteRows = False
        Me.dgv001MSR170F010.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR170F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001MSR170F010.ColumnHeadersHeight = 21
        Me.dgv001MSR170F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MSR170F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MSR170F010, Me.c02001MSR170F010, Me.c03001MSR170F010, Me.c04001MSR170F010, Me.c05001MSR170F010, Me.c64001MSR170F010, Me.c06001MSR170F010, Me.c07001MSR170F010, Me.c08001MSR170F010, Me.c09001MSR170F010, Me.c10001MSR170F010, Me.c11001MSR170F010, Me.c12001MSR170F010, Me.c13001MSR170F010, Me.c14001MSR170F010, Me.c15001MSR170F010, Me.c16001MSR170F010, Me.c17001MSR170F010, Me.c18001MSR170F010, Me.c19001MSR170F010, Me.c20001MSR170F010, Me.c21001MSR170F010, Me.c22001MSR170F010, Me.c23001MSR170F010, Me.c24001MSR170F010, Me.c25001MSR170F010, Me.c26001MSR170F010, Me.c27001MSR170F010, Me.c28001MSR170F010, Me.c29001MSR170F010, Me.c30001MSR170F010, Me.c31001MSR170F010, Me.c32001MSR170F010, Me.c33001MSR170F010, Me.c34001MSR170F010, Me.c35001MSR170F010, Me.c36001MSR170F010, Me.c37001MSR170F010, Me.c38001MSR170F010, Me.c39001MSR170F010, Me.c40001MSR170F010, Me.c41001MSR170F010, Me.c42001MSR170F010, Me.c43001MSR170F010, Me.c44001MSR170F010, Me.c45001MSR170F010, Me.c46001MSR170F010, Me.c47001MSR170F010, Me.c48001MSR170F010, Me.c49001MSR170F010, Me.c50001MSR170F010, Me.c51001MSR170F010, Me.c52001MSR170F010, Me.c53001MSR170F010, Me.c54001MSR170F010, Me.c55001MSR170F010, Me.c56001MSR170F010, Me.c57001MSR170F010, Me.c58001MSR170F010, Me.c59001MSR170F010, Me.c60001MSR170F010, Me.c61001MSR170F010, Me.c62001MSR170F010, Me.c63001MSR170F010})
        Me.dgv001MSR170F010.EnableHeadersVisualStyles = False
        Me.dgv001MSR170F010.Location = New System.Drawing.Point(2, 82)
        Me.dgv001MSR170F010.MultiSelect = False
        Me.dgv001MSR170F010.Name = "dgv001MSR170F010"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle59.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR170F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle59
        Me.dgv001MSR170F010.RowHeadersVisible = False
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle60.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR170F010.RowsDefaultCellStyle = DataGridViewCellStyle60
        Me.dgv001MSR170F010.RowTemplate.Height = 21
        Me.dgv001MSR170F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MSR170F010.Size = New System.Drawing.Size(1105, 573)
        Me.dgv001MSR170F010.TabIndex = 2
        '
        'c01001MSR170F010
        '
        Me.c01001MSR170F010.DataPropertyName = "SELECTED"
        Me.c01001MSR170F010.FalseValue = "0"
        Me.c01001MSR170F010.Frozen = True
        Me.c01001MSR170F010.HeaderText = ""
        Me.c01001MSR170F010.Name = "c01001MSR170F010"
        Me.c01001MSR170F010.TrueValue = "1"
        Me.c01001MSR170F010.Width = 25
        '
        'c02001MSR170F010
        '
        Me.c02001MSR170F010.DataPropertyName = "PATIENT_NO"
        Me.c02001MSR170F010.Frozen = True
        Me.c02001MSR170F010.HeaderText = "患者番号"
        Me.c02001MSR170F010.Name = "c02001MSR170F010"
        Me.c02001MSR170F010.ReadOnly = True
        Me.c02001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02001MSR170F010.ToolTipText = "患者番号"
        Me.c02001MSR170F010.Width = 95
        '
        'c03001MSR170F010
        '
        Me.c03001MSR170F010.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle61.Format = "N0"
        DataGridViewCellStyle61.NullValue = Nothing
        Me.c03001MSR170F010.DefaultCellStyle = DataGridViewCellStyle61
        Me.c03001MSR170F010.HeaderText = "入番"
        Me.c03001MSR170F010.Name = "c03001MSR170F010"
        Me.c03001MSR170F010.ReadOnly = True
        Me.c03001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03001MSR170F010.ToolTipText = "入番"
        Me.c03001MSR170F010.Width = 50
        '
        'c04001MSR170F010
        '
        Me.c04001MSR170F010.DataPropertyName = "CH_NO"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle62.Format = "N0"
        Me.c04001MSR170F010.DefaultCellStyle = DataGridViewCellStyle62
        Me.c04001MSR170F010.HeaderText = "科番"
        Me.c04001MSR170F010.Name = "c04001MSR170F010"
        Me.c04001MSR170F010.ReadOnly = True
        Me.c04001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04001MSR170F010.ToolTipText = "科番"
        Me.c04001MSR170F010.Width = 50
        '
        'c05001MSR170F010
        '
        Me.c05001MSR170F010.DataPropertyName = "PATIENT_NM"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c05001MSR170F010.DefaultCellStyle = DataGridViewCellStyle63
        Me.c05001MSR170F010.HeaderText = "氏名"
        Me.c05001MSR170F010.Name = "c05001MSR170F010"
        Me.c05001MSR170F010.ReadOnly = True
        Me.c05001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05001MSR170F010.ToolTipText = "氏名"
        Me.c05001MSR170F010.Width = 145
        '
        'c64001MSR170F010
        '
        Me.c64001MSR170F010.DataPropertyName = "PATIENT_KNM"
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c64001MSR170F010.DefaultCellStyle = DataGridViewCellStyle64
        Me.c64001MSR170F010.HeaderText = "カナ"
        Me.c64001MSR170F010.Name = "c64001MSR170F010"
        Me.c64001MSR170F010.ReadOnly = True
        Me.c64001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c64001MSR170F010.ToolTipText = "氏名カナ"
        Me.c64001MSR170F010.Visible = False
        Me.c64001MSR170F010.Width = 145
        '
        'c06001MSR170F010
        '
        Me.c06001MSR170F010.DataPropertyName = "GENDER_NM"
        Me.c06001MSR170F010.HeaderText = "性"
        Me.c06001MSR170F010.Name = "c06001MSR170F010"
        Me.c06001MSR170F010.ReadOnly = True
        Me.c06001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06001MSR170F010.ToolTipText = "性"
        Me.c06001MSR170F010.Visible = False
        Me.c06001MSR170F010.Width = 30
        '
        'c07001MSR170F010
        '
        Me.c07001MSR170F010.DataPropertyName = "BIRTH_DT"
        Me.c07001MSR170F010.HeaderText = "生年月日"
        Me.c07001MSR170F010.Name = "c07001MSR170F010"
        Me.c07001MSR170F010.ReadOnly = True
        Me.c07001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07001MSR170F010.ToolTipText = "生年月日"
        Me.c07001MSR170F010.Visible = False
        Me.c07001MSR170F010.Width = 95
        '
        'c08001MSR170F010
        '
        Me.c08001MSR170F010.DataPropertyName = "FIRSTHSPVST_DT"
        Me.c08001MSR170F010.HeaderText = "初回来院日"
        Me.c08001MSR170F010.Name = "c08001MSR170F010"
        Me.c08001MSR170F010.ReadOnly = True
        Me.c08001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08001MSR170F010.ToolTipText = "初回来院日"
        Me.c08001MSR170F010.Visible = False
        Me.c08001MSR170F010.Width = 95
        '
        'c09001MSR170F010
        '
        Me.c09001MSR170F010.DataPropertyName = "LASTHSPVST_DT"
        Me.c09001MSR170F010.HeaderText = "最終来院日"
        Me.c09001MSR170F010.Name = "c09001MSR170F010"
        Me.c09001MSR170F010.ReadOnly = True
        Me.c09001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09001MSR170F010.ToolTipText = "最終来院日"
        Me.c09001MSR170F010.Visible = False
        Me.c09001MSR170F010.Width = 95
        '
        'c10001MSR170F010
        '
        Me.c10001MSR170F010.DataPropertyName = "LASTLEFTHSP_DT"
        Me.c10001MSR170F010.HeaderText = "最終退院日"
        Me.c10001MSR170F010.Name = "c10001MSR170F010"
        Me.c10001MSR170F010.ReadOnly = True
        Me.c10001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10001MSR170F010.ToolTipText = "最終退院日"
        Me.c10001MSR170F010.Visible = False
        Me.c10001MSR170F010.Width = 95
        '
        'c11001MSR170F010
        '
        Me.c11001MSR170F010.DataPropertyName = "NEW_AREA_RNM"
        Me.c11001MSR170F010.HeaderText = "診療圏"
        Me.c11001MSR170F010.Name = "c11001MSR170F010"
        Me.c11001MSR170F010.ReadOnly = True
        Me.c11001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11001MSR170F010.ToolTipText = "診療圏"
        Me.c11001MSR170F010.Visible = False
        Me.c11001MSR170F010.Width = 65
        '
        'c12001MSR170F010
        '
        Me.c12001MSR170F010.DataPropertyName = "HSP_DT"
        Me.c12001MSR170F010.HeaderText = "入院日"
        Me.c12001MSR170F010.Name = "c12001MSR170F010"
        Me.c12001MSR170F010.ReadOnly = True
        Me.c12001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12001MSR170F010.ToolTipText = "入院日"
        Me.c12001MSR170F010.Visible = False
        Me.c12001MSR170F010.Width = 95
        '
        'c13001MSR170F010
        '
        Me.c13001MSR170F010.DataPropertyName = "OUT_HSP_DT"
        Me.c13001MSR170F010.HeaderText = "退院日"
        Me.c13001MSR170F010.Name = "c13001MSR170F010"
        Me.c13001MSR170F010.ReadOnly = True
        Me.c13001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13001MSR170F010.ToolTipText = "退院日"
        Me.c13001MSR170F010.Visible = False
        Me.c13001MSR170F010.Width = 95
        '
        'c14001MSR170F010
        '
        Me.c14001MSR170F010.DataPropertyName = "BYOREKI_NO"
        Me.c14001MSR170F010.HeaderText = "病歴番号"
        Me.c14001MSR170F010.Name = "c14001MSR170F010"
        Me.c14001MSR170F010.ReadOnly = True
        Me.c14001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14001MSR170F010.ToolTipText = "病歴番号"
        Me.c14001MSR170F010.Width = 95
        '
        'c15001MSR170F010
        '
        Me.c15001MSR170F010.DataPropertyName = "DEPT_RNM"
        Me.c15001MSR170F010.HeaderText = "診療科"
        Me.c15001MSR170F010.Name = "c15001MSR170F010"
        Me.c15001MSR170F010.ReadOnly = True
        Me.c15001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15001MSR170F010.ToolTipText = "診療科"
        Me.c15001MSR170F010.Width = 65
        '
        'c16001MSR170F010
        '
        Me.c16001MSR170F010.DataPropertyName = "WARD_RNM"
        Me.c16001MSR170F010.HeaderText = "病棟"
        Me.c16001MSR170F010.Name = "c16001MSR170F010"
        Me.c16001MSR170F010.ReadOnly = True
        Me.c16001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c16001MSR170F010.ToolTipText = "病棟"
        Me.c16001MSR170F010.Visible = False
        Me.c16001MSR170F010.Width = 65
        '
        'c17001MSR170F010
        '
        Me.c17001MSR170F010.DataPropertyName = "C_STAFF_NM"
        Me.c17001MSR170F010.HeaderText = "医師"
        Me.c17001MSR170F010.Name = "c17001MSR170F010"
        Me.c17001MSR170F010.ReadOnly = True
        Me.c17001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c17001MSR170F010.ToolTipText = "医師"
        Me.c17001MSR170F010.Visible = False
        Me.c17001MSR170F010.Width = 145
        '
        'c18001MSR170F010
        '
        Me.c18001MSR170F010.DataPropertyName = "START_DT"
        Me.c18001MSR170F010.HeaderText = "開始日"
        Me.c18001MSR170F010.Name = "c18001MSR170F010"
        Me.c18001MSR170F010.ReadOnly = True
        Me.c18001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c18001MSR170F010.ToolTipText = "開始日"
        Me.c18001MSR170F010.Visible = False
        Me.c18001MSR170F010.Width = 95
        '
        'c19001MSR170F010
        '
        Me.c19001MSR170F010.DataPropertyName = "HSP_CNL_RNM"
        Me.c19001MSR170F010.HeaderText = "始経路"
        Me.c19001MSR170F010.Name = "c19001MSR170F010"
        Me.c19001MSR170F010.ReadOnly = True
        Me.c19001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c19001MSR170F010.ToolTipText = "始経路"
        Me.c19001MSR170F010.Visible = False
        Me.c19001MSR170F010.Width = 65
        '
        'c20001MSR170F010
        '
        Me.c20001MSR170F010.DataPropertyName = "END_DT"
        Me.c20001MSR170F010.HeaderText = "終了日"
        Me.c20001MSR170F010.Name = "c20001MSR170F010"
        Me.c20001MSR170F010.ReadOnly = True
        Me.c20001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c20001MSR170F010.ToolTipText = "終了日"
        Me.c20001MSR170F010.Width = 95
        '
        'c21001MSR170F010
        '
        Me.c21001MSR170F010.DataPropertyName = "END_AGE"
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c21001MSR170F010.DefaultCellStyle = DataGridViewCellStyle65
        Me.c21001MSR170F010.HeaderText = "終年齢"
        Me.c21001MSR170F010.Name = "c21001MSR170F010"
        Me.c21001MSR170F010.ReadOnly = True
        Me.c21001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c21001MSR170F010.ToolTipText = "終年齢"
        Me.c21001MSR170F010.Visible = False
        Me.c21001MSR170F010.Width = 65
        '
        'c22001MSR170F010
        '
        Me.c22001MSR170F010.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c22001MSR170F010.HeaderText = "終経路"
        Me.c22001MSR170F010.Name = "c22001MSR170F010"
        Me.c22001MSR170F010.ReadOnly = True
        Me.c22001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c22001MSR170F010.ToolTipText = "終経路"
        Me.c22001MSR170F010.Visible = False
        Me.c22001MSR170F010.Width = 65
        '
        'c23001MSR170F010
        '
        Me.c23001MSR170F010.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c23001MSR170F010.HeaderText = "終転帰"
        Me.c23001MSR170F010.Name = "c23001MSR170F010"
        Me.c23001MSR170F010.ReadOnly = True
        Me.c23001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c23001MSR170F010.ToolTipText = "終転帰"
        Me.c23001MSR170F010.Visible = False
        Me.c23001MSR170F010.Width = 65
        '
        'c24001MSR170F010
        '
        Me.c24001MSR170F010.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.c24001MSR170F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.c24001MSR170F010.HeaderText = "科日数"
        Me.c24001MSR170F010.Name = "c24001MSR170F010"
        Me.c24001MSR170F010.ReadOnly = True
        Me.c24001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c24001MSR170F010.ToolTipText = "科日数"
        Me.c24001MSR170F010.Visible = False
        Me.c24001MSR170F010.Width = 65
        '
        'c25001MSR170F010
        '
        Me.c25001MSR170F010.DataPropertyName = "RECORD_COUNT"
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle66.Format = "N0"
        Me.c25001MSR170F010.DefaultCellStyle = DataGridViewCellStyle66
        Me.c25001MSR170F010.HeaderText = "カ数"
        Me.c25001MSR170F010.Name = "c25001MSR170F010"
        Me.c25001MSR170F010.ReadOnly = True
        Me.c25001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c25001MSR170F010.ToolTipText = "カ数"
        Me.c25001MSR170F010.Visible = False
        Me.c25001MSR170F010.Width = 65
        '
        'c26001MSR170F010
        '
        Me.c26001MSR170F010.DataPropertyName = "RECORD_RECEIPT_DT"
        Me.c26001MSR170F010.HeaderText = "カ受領日"
        Me.c26001MSR170F010.Name = "c26001MSR170F010"
        Me.c26001MSR170F010.ReadOnly = True
        Me.c26001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c26001MSR170F010.ToolTipText = "カ受領日"
        Me.c26001MSR170F010.Visible = False
        Me.c26001MSR170F010.Width = 95
        '
        'c27001MSR170F010
        '
        Me.c27001MSR170F010.DataPropertyName = "RECORD_RECIPIENT_NM"
        Me.c27001MSR170F010.HeaderText = "カ受領者"
        Me.c27001MSR170F010.Name = "c27001MSR170F010"
        Me.c27001MSR170F010.ReadOnly = True
        Me.c27001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c27001MSR170F010.ToolTipText = "カ受領者"
        Me.c27001MSR170F010.Visible = False
        Me.c27001MSR170F010.Width = 145
        '
        'c28001MSR170F010
        '
        Me.c28001MSR170F010.DataPropertyName = "RECORD_MNGSTATUS_NM"
        Me.c28001MSR170F010.HeaderText = "カ管理"
        Me.c28001MSR170F010.Name = "c28001MSR170F010"
        Me.c28001MSR170F010.ReadOnly = True
        Me.c28001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c28001MSR170F010.ToolTipText = "カ管理"
        Me.c28001MSR170F010.Visible = False
        Me.c28001MSR170F010.Width = 65
        '
        'c29001MSR170F010
        '
        Me.c29001MSR170F010.DataPropertyName = "KEEPLCT_RNM_NM"
        Me.c29001MSR170F010.HeaderText = "カ保場所"
        Me.c29001MSR170F010.Name = "c29001MSR170F010"
        Me.c29001MSR170F010.ReadOnly = True
        Me.c29001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c29001MSR170F010.ToolTipText = "カ保場所"
        Me.c29001MSR170F010.Visible = False
        Me.c29001MSR170F010.Width = 80
        '
        'c30001MSR170F010
        '
        Me.c30001MSR170F010.DataPropertyName = "ARG_STATUS_RNM"
        Me.c30001MSR170F010.HeaderText = "カ整理"
        Me.c30001MSR170F010.Name = "c30001MSR170F010"
        Me.c30001MSR170F010.ReadOnly = True
        Me.c30001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c30001MSR170F010.ToolTipText = "カ整理"
        Me.c30001MSR170F010.Visible = False
        Me.c30001MSR170F010.Width = 65
        '
        'c31001MSR170F010
        '
        Me.c31001MSR170F010.DataPropertyName = "SUMMARY_COUNT"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        Me.c31001MSR170F010.DefaultCellStyle = DataGridViewCellStyle4
        Me.c31001MSR170F010.HeaderText = "サ数"
        Me.c31001MSR170F010.Name = "c31001MSR170F010"
        Me.c31001MSR170F010.ReadOnly = True
        Me.c31001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c31001MSR170F010.ToolTipText = "サ数"
        Me.c31001MSR170F010.Visible = False
        Me.c31001MSR170F010.Width = 65
        '
        'c32001MSR170F010
        '
        Me.c32001MSR170F010.DataPropertyName = "SUMMARY_RECEIPT_DT"
        Me.c32001MSR170F010.HeaderText = "サ受領日"
        Me.c32001MSR170F010.Name = "c32001MSR170F010"
        Me.c32001MSR170F010.ReadOnly = True
        Me.c32001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c32001MSR170F010.ToolTipText = "サ受領日"
        Me.c32001MSR170F010.Visible = False
        Me.c32001MSR170F010.Width = 95
        '
        'c33001MSR170F010
        '
        Me.c33001MSR170F010.DataPropertyName = "SUMMARY_MNGSTATUS_NM"
        Me.c33001MSR170F010.HeaderText = "サ管理"
        Me.c33001MSR170F010.Name = "c33001MSR170F010"
        Me.c33001MSR170F010.ReadOnly = True
        Me.c33001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c33001MSR170F010.ToolTipText = "サ管理"
        Me.c33001MSR170F010.Visible = False
        Me.c33001MSR170F010.Width = 65
        '
        'c34001MSR170F010
        '
        Me.c34001MSR170F010.DataPropertyName = "SUMMARY_KEEPLCT_NM"
        Me.c34001MSR170F010.HeaderText = "サ保場所"
        Me.c34001MSR170F010.Name = "c34001MSR170F010"
        Me.c34001MSR170F010.ReadOnly = True
        Me.c34001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c34001MSR170F010.ToolTipText = "サ保場所"
        Me.c34001MSR170F010.Visible = False
        Me.c34001MSR170F010.Width = 80
        '
        'c35001MSR170F010
        '
        Me.c35001MSR170F010.DataPropertyName = "SUMMARY_MAKER_NM"
        Me.c35001MSR170F010.HeaderText = "サ作成者"
        Me.c35001MSR170F010.Name = "c35001MSR170F010"
        Me.c35001MSR170F010.ReadOnly = True
        Me.c35001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c35001MSR170F010.ToolTipText = "サ作成者"
        Me.c35001MSR170F010.Visible = False
        Me.c35001MSR170F010.Width = 145
        '
        'c36001MSR170F010
        '
        Me.c36001MSR170F010.DataPropertyName = "SUMMARY_APPROVAL_DT"
        Me.c36001MSR170F010.HeaderText = "サ承認日"
        Me.c36001MSR170F010.Name = "c36001MSR170F010"
        Me.c36001MSR170F010.ReadOnly = True
        Me.c36001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c36001MSR170F010.ToolTipText = "サ承認日"
        Me.c36001MSR170F010.Visible = False
        Me.c36001MSR170F010.Width = 95
        '
        'c37001MSR170F010
        '
        Me.c37001MSR170F010.DataPropertyName = "OTHER1_COUNT"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        Me.c37001MSR170F010.DefaultCellStyle = DataGridViewCellStyle3
        Me.c37001MSR170F010.HeaderText = "１数"
        Me.c37001MSR170F010.Name = "c37001MSR170F010"
        Me.c37001MSR170F010.ReadOnly = True
        Me.c37001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c37001MSR170F010.ToolTipText = "１数"
        Me.c37001MSR170F010.Visible = False
        Me.c37001MSR170F010.Width = 65
        '
        'c38001MSR170F010
        '
        Me.c38001MSR170F010.DataPropertyName = "OTHER1_RECEIPT_DT"
        Me.c38001MSR170F010.HeaderText = "１受領日"
        Me.c38001MSR170F010.Name = "c38001MSR170F010"
        Me.c38001MSR170F010.ReadOnly = True
        Me.c38001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c38001MSR170F010.ToolTipText = "１受領日"
        Me.c38001MSR170F010.Visible = False
        Me.c38001MSR170F010.Width = 95
        '
        'c39001MSR170F010
        '
        Me.c39001MSR170F010.DataPropertyName = "OTHER1_MNGSTATUS_NM"
        Me.c39001MSR170F010.HeaderText = "１管理"
        Me.c39001MSR170F010.Name = "c39001MSR170F010"
        Me.c39001MSR170F010.ReadOnly = True
        Me.c39001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c39001MSR170F010.ToolTipText = "１管理"
        Me.c39001MSR170F010.Visible = False
        Me.c39001MSR170F010.Width = 65
        '
        'c40001MSR170F010
        '
        Me.c40001MSR170F010.DataPropertyName = "OTHER1_KEEPLCT_NM"
        Me.c40001MSR170F010.HeaderText = "１保場所"
        Me.c40001MSR170F010.Name = "c40001MSR170F010"
        Me.c40001MSR170F010.ReadOnly = True
        Me.c40001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c40001MSR170F010.ToolTipText = "１保場所"
        Me.c40001MSR170F010.Visible = False
        Me.c40001MSR170F010.Width = 80
        '
        'c41001MSR170F010
        '
        Me.c41001MSR170F010.DataPropertyName = "OTHER2_COUNT"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        Me.c41001MSR170F010.DefaultCellStyle = DataGridViewCellStyle5
        Me.c41001MSR170F010.HeaderText = "２数"
        Me.c41001MSR170F010.Name = "c41001MSR170F010"
        Me.c41001MSR170F010.ReadOnly = True
        Me.c41001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c41001MSR170F010.ToolTipText = "２数"
        Me.c41001MSR170F010.Visible = False
        Me.c41001MSR170F010.Width = 65
        '
        'c42001MSR170F010
        '
        Me.c42001MSR170F010.DataPropertyName = "OTHER2_RECEIPT_DT"
        Me.c42001MSR170F010.HeaderText = "２受領日"
        Me.c42001MSR170F010.Name = "c42001MSR170F010"
        Me.c42001MSR170F010.ReadOnly = True
        Me.c42001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c42001MSR170F010.ToolTipText = "２受領日"
        Me.c42001MSR170F010.Visible = False
        Me.c42001MSR170F010.Width = 95
        '
        'c43001MSR170F010
        '
        Me.c43001MSR170F010.DataPropertyName = "OTHER2_MNGSTATUS_NM"
        Me.c43001MSR170F010.HeaderText = "２管理"
        Me.c43001MSR170F010.Name = "c43001MSR170F010"
        Me.c43001MSR170F010.ReadOnly = True
        Me.c43001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c43001MSR170F010.ToolTipText = "２管理"
        Me.c43001MSR170F010.Visible = False
        Me.c43001MSR170F010.Width = 65
        '
        'c44001MSR170F010
        '
        Me.c44001MSR170F010.DataPropertyName = "OTHER2_KEEPLCT_NM"
        Me.c44001MSR170F010.HeaderText = "２保場所"
        Me.c44001MSR170F010.Name = "c44001MSR170F010"
        Me.c44001MSR170F010.ReadOnly = True
        Me.c44001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c44001MSR170F010.ToolTipText = "２保場所"
        Me.c44001MSR170F010.Visible = False
        Me.c44001MSR170F010.Width = 80
        '
        'c45001MSR170F010
        '
        Me.c45001MSR170F010.DataPropertyName = "OTHER3_COUNT"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N0"
        Me.c45001MSR170F010.DefaultCellStyle = DataGridViewCellStyle6
        Me.c45001MSR170F010.HeaderText = "３数"
        Me.c45001MSR170F010.Name = "c45001MSR170F010"
        Me.c45001MSR170F010.ReadOnly = True
        Me.c45001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c45001MSR170F010.ToolTipText = "３数"
        Me.c45001MSR170F010.Visible = False
        Me.c45001MSR170F010.Width = 65
        '
        'c46001MSR170F010
        '
        Me.c46001MSR170F010.DataPropertyName = "OTHER3_RECEIPT_DT"
        Me.c46001MSR170F010.HeaderText = "３受領日"
        Me.c46001MSR170F010.Name = "c46001MSR170F010"
        Me.c46001MSR170F010.ReadOnly = True
        Me.c46001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c46001MSR170F010.ToolTipText = "３受領日"
        Me.c46001MSR170F010.Visible = False
        Me.c46001MSR170F010.Width = 95
        '
        'c47001MSR170F010
        '
        Me.c47001MSR170F010.DataPropertyName = "OTHER3_MNGSTATUS_NM"
        Me.c47001MSR170F010.HeaderText = "３管理"
        Me.c47001MSR170F010.Name = "c47001MSR170F010"
        Me.c47001MSR170F010.ReadOnly = True
        Me.c47001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c47001MSR170F010.ToolTipText = "３管理"
        Me.c47001MSR170F010.Visible = False
        Me.c47001MSR170F010.Width = 65
        '
        'c48001MSR170F010
        '
        Me.c48001MSR170F010.DataPropertyName = "OTHER3_KEEPLCT_NM"
        Me.c48001MSR170F010.HeaderText = "３保場所"
        Me.c48001MSR170F010.Name = "c48001MSR170F010"
        Me.c48001MSR170F010.ReadOnly = True
        Me.c48001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c48001MSR170F010.ToolTipText = "３保場所"
        Me.c48001MSR170F010.Visible = False
        Me.c48001MSR170F010.Width = 80
        '
        'c49001MSR170F010
        '
        Me.c49001MSR170F010.DataPropertyName = "LENDITEM_RNM"
        Me.c49001MSR170F010.HeaderText = "管理物"
        Me.c49001MSR170F010.Name = "c49001MSR170F010"
        Me.c49001MSR170F010.ReadOnly = True
        Me.c49001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c49001MSR170F010.ToolTipText = "管理物"
        Me.c49001MSR170F010.Width = 65
        '
        'c50001MSR170F010
        '
        Me.c50001MSR170F010.DataPropertyName = "SLIP_CD"
        Me.c50001MSR170F010.HeaderText = "伝票コード"
        Me.c50001MSR170F010.Name = "c50001MSR170F010"
        Me.c50001MSR170F010.ReadOnly = True
        Me.c50001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c50001MSR170F010.ToolTipText = "伝票コード"
        Me.c50001MSR170F010.Visible = False
        Me.c50001MSR170F010.Width = 95
        '
        'c51001MSR170F010
        '
        Me.c51001MSR170F010.DataPropertyName = "LENDAIM_RNM"
        Me.c51001MSR170F010.HeaderText = "貸目的"
        Me.c51001MSR170F010.Name = "c51001MSR170F010"
        Me.c51001MSR170F010.ReadOnly = True
        Me.c51001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c51001MSR170F010.ToolTipText = "貸目的"
        Me.c51001MSR170F010.Visible = False
        Me.c51001MSR170F010.Width = 65
        '
        'c52001MSR170F010
        '
        Me.c52001MSR170F010.DataPropertyName = "LCT_RNM"
        Me.c52001MSR170F010.HeaderText = "在場所"
        Me.c52001MSR170F010.Name = "c52001MSR170F010"
        Me.c52001MSR170F010.ReadOnly = True
        Me.c52001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c52001MSR170F010.ToolTipText = "在場所"
        Me.c52001MSR170F010.Visible = False
        Me.c52001MSR170F010.Width = 65
        '
        'c53001MSR170F010
        '
        Me.c53001MSR170F010.DataPropertyName = "ISSUE_DT"
        Me.c53001MSR170F010.HeaderText = "貸出日"
        Me.c53001MSR170F010.Name = "c53001MSR170F010"
        Me.c53001MSR170F010.ReadOnly = True
        Me.c53001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c53001MSR170F010.ToolTipText = "貸出日"
        Me.c53001MSR170F010.Width = 95
        '
        'c54001MSR170F010
        '
        Me.c54001MSR170F010.DataPropertyName = "EXPECTBACK_DT"
        Me.c54001MSR170F010.HeaderText = "返却予定日"
        Me.c54001MSR170F010.Name = "c54001MSR170F010"
        Me.c54001MSR170F010.ReadOnly = True
        Me.c54001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c54001MSR170F010.ToolTipText = "返却予定日"
        Me.c54001MSR170F010.Visible = False
        Me.c54001MSR170F010.Width = 95
        '
        'c55001MSR170F010
        '
        Me.c55001MSR170F010.DataPropertyName = "URGEDBACK_DT"
        Me.c55001MSR170F010.HeaderText = "返却督促日"
        Me.c55001MSR170F010.Name = "c55001MSR170F010"
        Me.c55001MSR170F010.ReadOnly = True
        Me.c55001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c55001MSR170F010.ToolTipText = "返却督促日"
        Me.c55001MSR170F010.Visible = False
        Me.c55001MSR170F010.Width = 95
        '
        'c56001MSR170F010
        '
        Me.c56001MSR170F010.DataPropertyName = "BACK_DT"
        Me.c56001MSR170F010.HeaderText = "返却日"
        Me.c56001MSR170F010.Name = "c56001MSR170F010"
        Me.c56001MSR170F010.ReadOnly = True
        Me.c56001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c56001MSR170F010.ToolTipText = "返却日"
        Me.c56001MSR170F010.Width = 95
        '
        'c57001MSR170F010
        '
        Me.c57001MSR170F010.DataPropertyName = "BORROWER_DIV_NM"
        Me.c57001MSR170F010.HeaderText = "借部門"
        Me.c57001MSR170F010.Name = "c57001MSR170F010"
        Me.c57001MSR170F010.ReadOnly = True
        Me.c57001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c57001MSR170F010.ToolTipText = "借部門"
        Me.c57001MSR170F010.Width = 65
        '
        'c58001MSR170F010
        '
        Me.c58001MSR170F010.DataPropertyName = "BORROWER_NM"
        Me.c58001MSR170F010.HeaderText = "借用者名"
        Me.c58001MSR170F010.Name = "c58001MSR170F010"
        Me.c58001MSR170F010.ReadOnly = True
        Me.c58001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c58001MSR170F010.ToolTipText = "借用者名"
        Me.c58001MSR170F010.Width = 145
        '
        'c59001MSR170F010
        '
        Me.c59001MSR170F010.DataPropertyName = "TAKER_DIV_NM"
        Me.c59001MSR170F010.HeaderText = "帯部門"
        Me.c59001MSR170F010.Name = "c59001MSR170F010"
        Me.c59001MSR170F010.ReadOnly = True
        Me.c59001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c59001MSR170F010.ToolTipText = "帯部門"
        Me.c59001MSR170F010.Visible = False
        Me.c59001MSR170F010.Width = 65
        '
        'c60001MSR170F010
        '
        Me.c60001MSR170F010.DataPropertyName = "TAKER_NM"
        Me.c60001MSR170F010.HeaderText = "帯出者名"
        Me.c60001MSR170F010.Name = "c60001MSR170F010"
        Me.c60001MSR170F010.ReadOnly = True
        Me.c60001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c60001MSR170F010.ToolTipText = "帯出者名"
        Me.c60001MSR170F010.Visible = False
        Me.c60001MSR170F010.Width = 145
        '
        'c61001MSR170F010
        '
        Me.c61001MSR170F010.DataPropertyName = "LENDCLERK_NM"
        Me.c61001MSR170F010.HeaderText = "貸出取扱者"
        Me.c61001MSR170F010.Name = "c61001MSR170F010"
        Me.c61001MSR170F010.ReadOnly = True
        Me.c61001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c61001MSR170F010.ToolTipText = "貸出取扱者"
        Me.c61001MSR170F010.Visible = False
        Me.c61001MSR170F010.Width = 145
        '
        'c62001MSR170F010
        '
        Me.c62001MSR170F010.DataPropertyName = "BACKCLERK_NM"
        Me.c62001MSR170F010.HeaderText = "返却取扱者"
        Me.c62001MSR170F010.Name = "c62001MSR170F010"
        Me.c62001MSR170F010.ReadOnly = True
        Me.c62001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c62001MSR170F010.ToolTipText = "返却取扱者"
        Me.c62001MSR170F010.Visible = False
        Me.c62001MSR170F010.Width = 145
        '
        'c63001MSR170F010
        '
        Me.c63001MSR170F010.DataPropertyName = "REMARKS"
        Me.c63001MSR170F010.HeaderText = "備考"
        Me.c63001MSR170F010.Name = "c63001MSR170F010"
        Me.c63001MSR170F010.ReadOnly = True
        Me.c63001MSR170F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c63001MSR170F010.ToolTipText = "備考"
        Me.c63001MSR170F010.Visible = False
        '
        'MSR170F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1109, 683)
        Me.Controls.Add(Me.dgv001MSR170F010)
        Me.Name = "MSR170F010"
        Me.Text = "貸出情報一覧"
        Me.Title = "貸 出 情 報 一 覧"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F020, 0)
        Me.Controls.SetChildIndex(Me.dgv001MSR170F010, 0)
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        CType(Me.dgv001MSR170F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv001MSR170F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01001MSR170F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c02001MSR170F010 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents c03001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c64001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c17001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c18001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c19001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c20001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c21001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c22001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c23001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c24001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c25001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c26001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c27001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c28001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c29001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c30001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c31001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c32001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c33001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c34001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c35001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c36001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c37001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c38001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c39001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c40001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c41001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c42001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c43001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c44001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c45001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c46001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c47001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c48001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c49001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c50001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c51001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c52001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c53001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c54001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c55001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c56001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c57001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c58001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c59001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c60001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c61001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c62001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c63001MSR170F010 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
