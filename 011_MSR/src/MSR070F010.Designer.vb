<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR070F010
    Inherits MSR000F020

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
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle21 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle30 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle31 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle32 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle33 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle34 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle35 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle36 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001MSR070F010 = New System.Windows.Forms.DataGridView()
        Me.c01001MSR070F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02001MSR070F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c03001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c58001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c18001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c19001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c20001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c21001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c22001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c23001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c24001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c25001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c26001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c27001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c28001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c29001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c30001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c31001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c32001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c33001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c34001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c35001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c36001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c37001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c38001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c39001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c40001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c41001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c42001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c43001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c44001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c45001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c46001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c47001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c48001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c49001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c50001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c51001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c52001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c53001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c54001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c55001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c56001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c57001MSR070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MSR000F020.SuspendLayout()
        CType(Me.dgv001MSR070F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005MSR000F020
        '
        Me.btn005MSR000F020.Location = New System.Drawing.Point(1090, 8)
        '
        'btn008MSR000F020
        '
        Me.btn008MSR000F020.Location = New System.Drawing.Point(820, 8)
        Me.btn008MSR000F020.Visible = True
        '
        'btn007MSR000F020
        '
        Me.btn007MSR000F020.Location = New System.Drawing.Point(910, 8)
        Me.btn007MSR000F020.Visible = True
        '
        'btn006MSR000F020
        '
        Me.btn006MSR000F020.Location = New System.Drawing.Point(1000, 8)
        '
        'btn004MSR000F020
        '
        Me.btn004MSR000F020.Location = New System.Drawing.Point(1180, 8)
        '
        'lbl002MSR000F020
        '
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F020.Text = "手 術 情 報 一 覧"
        '
        'pnl001MSR000F020
        '
        Me.pnl001MSR000F020.Size = New System.Drawing.Size(1270, 80)
        '
        'lbl021MSR000F020
        '
        Me.lbl021MSR000F020.Location = New System.Drawing.Point(1096, 60)
        '
        'lbl020MSR000F020
        '
        Me.lbl020MSR000F020.Location = New System.Drawing.Point(989, 56)
        '
        'lbl022MSR000F020
        '
        Me.lbl022MSR000F020.Location = New System.Drawing.Point(1125, 56)
        '
        'lbl023MSR000F020
        '
        Me.lbl023MSR000F020.Location = New System.Drawing.Point(1233, 60)
        '
        'grp017MSR000F020
        '
        Me.grp017MSR000F020.Location = New System.Drawing.Point(562, 2)
        '
        'btn015MSR000F020
        '
        Me.btn015MSR000F020.Visible = True
        '
        'btn016MSR000F020
        '
        Me.btn016MSR000F020.Visible = True
        '
        'dgv001MSR070F010
        '
        Me.dgv001MSR070F010.AllowUserToAddRows = False
        Me.dgv001MSR070F010.AllowUserToDeleteRows = False
        Me.dgv001MSR070F010.AllowUserToResizeRows = False
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR070F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgv001MSR070F010.ColumnHeadersHeight = 21
        Me.dgv001MSR070F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MSR070F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MSR070F010, Me.c02001MSR070F010, Me.c03001MSR070F010, Me.c04001MSR070F010, Me.c05001MSR070F010, Me.c58001MSR070F010, Me.c06001MSR070F010, Me.c07001MSR070F010, Me.c08001MSR070F010, Me.c09001MSR070F010, Me.c10001MSR070F010, Me.c11001MSR070F010, Me.c12001MSR070F010, Me.c13001MSR070F010, Me.c14001MSR070F010, Me.c15001MSR070F010, Me.c16001MSR070F010, Me.c17001MSR070F010, Me.c18001MSR070F010, Me.c19001MSR070F010, Me.c20001MSR070F010, Me.c21001MSR070F010, Me.c22001MSR070F010, Me.c23001MSR070F010, Me.c24001MSR070F010, Me.c25001MSR070F010, Me.c26001MSR070F010, Me.c27001MSR070F010, Me.c28001MSR070F010, Me.c29001MSR070F010, Me.c30001MSR070F010, Me.c31001MSR070F010, Me.c32001MSR070F010, Me.c33001MSR070F010, Me.c34001MSR070F010, Me.c35001MSR070F010, Me.c36001MSR070F010, Me.c37001MSR070F010, Me.c38001MSR070F010, Me.c39001MSR070F010, Me.c40001MSR070F010, Me.c41001MSR070F010, Me.c42001MSR070F010, Me.c43001MSR070F010, Me.c44001MSR070F010, Me.c45001MSR070F010, Me.c46001MSR070F010, Me.c47001MSR070F010, Me.c48001MSR070F010, Me.c49001MSR070F010, Me.c50001MSR070F010, Me.c51001MSR070F010, Me.c52001MSR070F010, Me.c53001MSR070F010, Me.c54001MSR070F010, Me.c55001MSR070F010, Me.c56001MSR070F010, Me.c57001MSR070F010})
        Me.dgv001MSR070F010.EnableHeadersVisualStyles = False
        Me.dgv001MSR070F010.Location = New System.Drawing.Point(2, 82)
        Me.dgv001MSR070F010.MultiSelect = False
        Me.dgv001MSR070F010.Name = "dgv001MSR070F010"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR070F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgv001MSR070F010.RowHeadersVisible = False
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR070F010.RowsDefaultCellStyle = DataGridViewCellStyle22
        Me.dgv001MSR070F010.RowTemplate.Height = 21
        Me.dgv001MSR070F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MSR070F010.Size = New System.Drawing.Size(1270, 573)
        Me.dgv001MSR070F010.TabIndex = 3
        '
        'c01001MSR070F010
        '
        Me.c01001MSR070F010.DataPropertyName = "SELECTED"
        Me.c01001MSR070F010.FalseValue = "0"
        Me.c01001MSR070F010.Frozen = True
        Me.c01001MSR070F010.HeaderText = ""
        Me.c01001MSR070F010.Name = "c01001MSR070F010"
        Me.c01001MSR070F010.TrueValue = "1"
        Me.c01001MSR070F010.Width = 25
        '
        'c02001MSR070F010
        '
        Me.c02001MSR070F010.DataPropertyName = "PATIENT_NO"
        Me.c02001MSR070F010.Frozen = True
        Me.c02001MSR070F010.HeaderText = "患者番号"
        Me.c02001MSR070F010.Name = "c02001MSR070F010"
        Me.c02001MSR070F010.ReadOnly = True
        Me.c02001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02001MSR070F010.ToolTipText = "患者番号"
        Me.c02001MSR070F010.Width = 95
        '
        'c03001MSR070F010
        '
        Me.c03001MSR070F010.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N0"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.c03001MSR070F010.DefaultCellStyle = DataGridViewCellStyle23
        Me.c03001MSR070F010.HeaderText = "入番"
        Me.c03001MSR070F010.Name = "c03001MSR070F010"
        Me.c03001MSR070F010.ReadOnly = True
        Me.c03001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03001MSR070F010.ToolTipText = "入番"
        Me.c03001MSR070F010.Width = 45
        '
        'c04001MSR070F010
        '
        Me.c04001MSR070F010.DataPropertyName = "CH_NO"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N0"
        Me.c04001MSR070F010.DefaultCellStyle = DataGridViewCellStyle24
        Me.c04001MSR070F010.HeaderText = "科番"
        Me.c04001MSR070F010.Name = "c04001MSR070F010"
        Me.c04001MSR070F010.ReadOnly = True
        Me.c04001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04001MSR070F010.ToolTipText = "科番"
        Me.c04001MSR070F010.Width = 45
        '
        'c05001MSR070F010
        '
        Me.c05001MSR070F010.DataPropertyName = "PATIENT_NM"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.NullValue = "XXXXXXXXXX"
        Me.c05001MSR070F010.DefaultCellStyle = DataGridViewCellStyle25
        Me.c05001MSR070F010.HeaderText = "氏名"
        Me.c05001MSR070F010.Name = "c05001MSR070F010"
        Me.c05001MSR070F010.ReadOnly = True
        Me.c05001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05001MSR070F010.ToolTipText = "氏名"
        Me.c05001MSR070F010.Width = 145
        '
        'c58001MSR070F010
        '
        Me.c58001MSR070F010.DataPropertyName = "PATIENT_KNM"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c58001MSR070F010.DefaultCellStyle = DataGridViewCellStyle26
        Me.c58001MSR070F010.HeaderText = "カナ"
        Me.c58001MSR070F010.Name = "c58001MSR070F010"
        Me.c58001MSR070F010.ReadOnly = True
        Me.c58001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c58001MSR070F010.ToolTipText = "氏名カナ"
        Me.c58001MSR070F010.Visible = False
        Me.c58001MSR070F010.Width = 145
        '
        'c06001MSR070F010
        '
        Me.c06001MSR070F010.DataPropertyName = "GENDER_NM"
        Me.c06001MSR070F010.HeaderText = "性"
        Me.c06001MSR070F010.Name = "c06001MSR070F010"
        Me.c06001MSR070F010.ReadOnly = True
        Me.c06001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06001MSR070F010.ToolTipText = "性"
        Me.c06001MSR070F010.Visible = False
        Me.c06001MSR070F010.Width = 30
        '
        'c07001MSR070F010
        '
        Me.c07001MSR070F010.DataPropertyName = "BIRTH_DT"
        Me.c07001MSR070F010.HeaderText = "生年月日"
        Me.c07001MSR070F010.Name = "c07001MSR070F010"
        Me.c07001MSR070F010.ReadOnly = True
        Me.c07001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07001MSR070F010.ToolTipText = "生年月日"
        Me.c07001MSR070F010.Visible = False
        Me.c07001MSR070F010.Width = 90
        '
        'c08001MSR070F010
        '
        Me.c08001MSR070F010.DataPropertyName = "FIRSTHSPVST_DT"
        Me.c08001MSR070F010.HeaderText = "初回来院日"
        Me.c08001MSR070F010.Name = "c08001MSR070F010"
        Me.c08001MSR070F010.ReadOnly = True
        Me.c08001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08001MSR070F010.ToolTipText = "初回来院日"
        Me.c08001MSR070F010.Visible = False
        Me.c08001MSR070F010.Width = 95
        '
        'c09001MSR070F010
        '
        Me.c09001MSR070F010.DataPropertyName = "LASTHSPVST_DT"
        Me.c09001MSR070F010.HeaderText = "最終来院日"
        Me.c09001MSR070F010.Name = "c09001MSR070F010"
        Me.c09001MSR070F010.ReadOnly = True
        Me.c09001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09001MSR070F010.ToolTipText = "最終来院日"
        Me.c09001MSR070F010.Visible = False
        Me.c09001MSR070F010.Width = 95
        '
        'c10001MSR070F010
        '
        Me.c10001MSR070F010.DataPropertyName = "LASTLEFTHSP_DT"
        Me.c10001MSR070F010.HeaderText = "最終退院日"
        Me.c10001MSR070F010.Name = "c10001MSR070F010"
        Me.c10001MSR070F010.ReadOnly = True
        Me.c10001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10001MSR070F010.ToolTipText = "最終退院日"
        Me.c10001MSR070F010.Visible = False
        Me.c10001MSR070F010.Width = 95
        '
        'c11001MSR070F010
        '
        Me.c11001MSR070F010.DataPropertyName = "NEW_AREA_RNM"
        Me.c11001MSR070F010.HeaderText = "診療圏"
        Me.c11001MSR070F010.Name = "c11001MSR070F010"
        Me.c11001MSR070F010.ReadOnly = True
        Me.c11001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11001MSR070F010.ToolTipText = "診療圏"
        Me.c11001MSR070F010.Visible = False
        Me.c11001MSR070F010.Width = 65
        '
        'c12001MSR070F010
        '
        Me.c12001MSR070F010.DataPropertyName = "DEATH_LCT_RNM"
        Me.c12001MSR070F010.HeaderText = "死亡場所"
        Me.c12001MSR070F010.Name = "c12001MSR070F010"
        Me.c12001MSR070F010.ReadOnly = True
        Me.c12001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12001MSR070F010.ToolTipText = "死亡場所"
        Me.c12001MSR070F010.Visible = False
        Me.c12001MSR070F010.Width = 80
        '
        'c13001MSR070F010
        '
        Me.c13001MSR070F010.DataPropertyName = "DEATH_DT"
        Me.c13001MSR070F010.HeaderText = "死亡日"
        Me.c13001MSR070F010.Name = "c13001MSR070F010"
        Me.c13001MSR070F010.ReadOnly = True
        Me.c13001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13001MSR070F010.ToolTipText = "死亡日"
        Me.c13001MSR070F010.Visible = False
        Me.c13001MSR070F010.Width = 95
        '
        'c14001MSR070F010
        '
        Me.c14001MSR070F010.DataPropertyName = "DEATH_AGE"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N0"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.c14001MSR070F010.DefaultCellStyle = DataGridViewCellStyle27
        Me.c14001MSR070F010.HeaderText = "死年齢"
        Me.c14001MSR070F010.Name = "c14001MSR070F010"
        Me.c14001MSR070F010.ReadOnly = True
        Me.c14001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14001MSR070F010.ToolTipText = "死年齢"
        Me.c14001MSR070F010.Visible = False
        Me.c14001MSR070F010.Width = 65
        '
        'c15001MSR070F010
        '
        Me.c15001MSR070F010.DataPropertyName = "DEATH_DIV_RNM"
        Me.c15001MSR070F010.HeaderText = "死亡区分"
        Me.c15001MSR070F010.Name = "c15001MSR070F010"
        Me.c15001MSR070F010.ReadOnly = True
        Me.c15001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15001MSR070F010.ToolTipText = "死亡区分"
        Me.c15001MSR070F010.Visible = False
        Me.c15001MSR070F010.Width = 80
        '
        'c16001MSR070F010
        '
        Me.c16001MSR070F010.DataPropertyName = "AFTER_OPE_DEATH_DIV_RNM"
        Me.c16001MSR070F010.HeaderText = "術後死亡"
        Me.c16001MSR070F010.Name = "c16001MSR070F010"
        Me.c16001MSR070F010.ReadOnly = True
        Me.c16001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c16001MSR070F010.ToolTipText = "術後死亡"
        Me.c16001MSR070F010.Visible = False
        Me.c16001MSR070F010.Width = 80
        '
        'c17001MSR070F010
        '
        Me.c17001MSR070F010.DataPropertyName = "AUTOPSY_CHK_NM"
        Me.c17001MSR070F010.HeaderText = "剖検"
        Me.c17001MSR070F010.Name = "c17001MSR070F010"
        Me.c17001MSR070F010.ReadOnly = True
        Me.c17001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c17001MSR070F010.ToolTipText = "剖検"
        Me.c17001MSR070F010.Visible = False
        Me.c17001MSR070F010.Width = 45
        '
        'c18001MSR070F010
        '
        Me.c18001MSR070F010.DataPropertyName = "HSP_DT"
        Me.c18001MSR070F010.HeaderText = "入院日"
        Me.c18001MSR070F010.Name = "c18001MSR070F010"
        Me.c18001MSR070F010.ReadOnly = True
        Me.c18001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c18001MSR070F010.ToolTipText = "入院日"
        Me.c18001MSR070F010.Visible = False
        Me.c18001MSR070F010.Width = 95
        '
        'c19001MSR070F010
        '
        Me.c19001MSR070F010.DataPropertyName = "OUT_HSP_DT"
        Me.c19001MSR070F010.HeaderText = "退院日"
        Me.c19001MSR070F010.Name = "c19001MSR070F010"
        Me.c19001MSR070F010.ReadOnly = True
        Me.c19001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c19001MSR070F010.ToolTipText = "退院日"
        Me.c19001MSR070F010.Visible = False
        Me.c19001MSR070F010.Width = 95
        '
        'c20001MSR070F010
        '
        Me.c20001MSR070F010.DataPropertyName = "BYOREKI_NO"
        Me.c20001MSR070F010.HeaderText = "病歴番号"
        Me.c20001MSR070F010.Name = "c20001MSR070F010"
        Me.c20001MSR070F010.ReadOnly = True
        Me.c20001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c20001MSR070F010.ToolTipText = "病歴番号"
        Me.c20001MSR070F010.Visible = False
        Me.c20001MSR070F010.Width = 95
        '
        'c21001MSR070F010
        '
        Me.c21001MSR070F010.DataPropertyName = "DEPT_RNM"
        Me.c21001MSR070F010.HeaderText = "診療科"
        Me.c21001MSR070F010.Name = "c21001MSR070F010"
        Me.c21001MSR070F010.ReadOnly = True
        Me.c21001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c21001MSR070F010.ToolTipText = "診療科"
        Me.c21001MSR070F010.Visible = False
        Me.c21001MSR070F010.Width = 65
        '
        'c22001MSR070F010
        '
        Me.c22001MSR070F010.DataPropertyName = "WARD_RNM"
        Me.c22001MSR070F010.HeaderText = "病棟"
        Me.c22001MSR070F010.Name = "c22001MSR070F010"
        Me.c22001MSR070F010.ReadOnly = True
        Me.c22001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c22001MSR070F010.ToolTipText = "病棟"
        Me.c22001MSR070F010.Visible = False
        Me.c22001MSR070F010.Width = 65
        '
        'c23001MSR070F010
        '
        Me.c23001MSR070F010.DataPropertyName = "C_STAFF_NM"
        Me.c23001MSR070F010.HeaderText = "医師"
        Me.c23001MSR070F010.Name = "c23001MSR070F010"
        Me.c23001MSR070F010.ReadOnly = True
        Me.c23001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c23001MSR070F010.ToolTipText = "医師"
        Me.c23001MSR070F010.Visible = False
        Me.c23001MSR070F010.Width = 95
        '
        'c24001MSR070F010
        '
        Me.c24001MSR070F010.DataPropertyName = "START_DT"
        Me.c24001MSR070F010.HeaderText = "開始日"
        Me.c24001MSR070F010.Name = "c24001MSR070F010"
        Me.c24001MSR070F010.ReadOnly = True
        Me.c24001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c24001MSR070F010.ToolTipText = "開始日"
        Me.c24001MSR070F010.Visible = False
        Me.c24001MSR070F010.Width = 95
        '
        'c25001MSR070F010
        '
        Me.c25001MSR070F010.DataPropertyName = "HSP_CNL_RNM"
        Me.c25001MSR070F010.HeaderText = "始経路"
        Me.c25001MSR070F010.Name = "c25001MSR070F010"
        Me.c25001MSR070F010.ReadOnly = True
        Me.c25001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c25001MSR070F010.ToolTipText = "始経路"
        Me.c25001MSR070F010.Visible = False
        Me.c25001MSR070F010.Width = 65
        '
        'c26001MSR070F010
        '
        Me.c26001MSR070F010.DataPropertyName = "END_DT"
        Me.c26001MSR070F010.HeaderText = "終了日"
        Me.c26001MSR070F010.Name = "c26001MSR070F010"
        Me.c26001MSR070F010.ReadOnly = True
        Me.c26001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c26001MSR070F010.ToolTipText = "終了日"
        Me.c26001MSR070F010.Visible = False
        Me.c26001MSR070F010.Width = 90
        '
        'c27001MSR070F010
        '
        Me.c27001MSR070F010.DataPropertyName = "END_AGE"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c27001MSR070F010.DefaultCellStyle = DataGridViewCellStyle28
        Me.c27001MSR070F010.HeaderText = "終年齢"
        Me.c27001MSR070F010.Name = "c27001MSR070F010"
        Me.c27001MSR070F010.ReadOnly = True
        Me.c27001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c27001MSR070F010.ToolTipText = "終年齢"
        Me.c27001MSR070F010.Visible = False
        Me.c27001MSR070F010.Width = 65
        '
        'c28001MSR070F010
        '
        Me.c28001MSR070F010.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c28001MSR070F010.HeaderText = "終経路"
        Me.c28001MSR070F010.Name = "c28001MSR070F010"
        Me.c28001MSR070F010.ReadOnly = True
        Me.c28001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c28001MSR070F010.ToolTipText = "終経路"
        Me.c28001MSR070F010.Visible = False
        Me.c28001MSR070F010.Width = 65
        '
        'c29001MSR070F010
        '
        Me.c29001MSR070F010.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c29001MSR070F010.HeaderText = "終転帰"
        Me.c29001MSR070F010.Name = "c29001MSR070F010"
        Me.c29001MSR070F010.ReadOnly = True
        Me.c29001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c29001MSR070F010.ToolTipText = "終転帰"
        Me.c29001MSR070F010.Visible = False
        Me.c29001MSR070F010.Width = 65
        '
        'c30001MSR070F010
        '
        Me.c30001MSR070F010.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N0"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.c30001MSR070F010.DefaultCellStyle = DataGridViewCellStyle29
        Me.c30001MSR070F010.HeaderText = "科日数"
        Me.c30001MSR070F010.Name = "c30001MSR070F010"
        Me.c30001MSR070F010.ReadOnly = True
        Me.c30001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c30001MSR070F010.ToolTipText = "科日数"
        Me.c30001MSR070F010.Visible = False
        Me.c30001MSR070F010.Width = 65
        '
        'c31001MSR070F010
        '
        Me.c31001MSR070F010.DataPropertyName = "OPE_DIV_RNM"
        Me.c31001MSR070F010.HeaderText = "区分"
        Me.c31001MSR070F010.Name = "c31001MSR070F010"
        Me.c31001MSR070F010.ReadOnly = True
        Me.c31001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c31001MSR070F010.ToolTipText = "区分"
        Me.c31001MSR070F010.Width = 75
        '
        'c32001MSR070F010
        '
        Me.c32001MSR070F010.DataPropertyName = "ICD9CM_CD"
        DataGridViewCellStyle30.NullValue = Nothing
        Me.c32001MSR070F010.DefaultCellStyle = DataGridViewCellStyle30
        Me.c32001MSR070F010.HeaderText = "ICD9CM"
        Me.c32001MSR070F010.Name = "c32001MSR070F010"
        Me.c32001MSR070F010.ReadOnly = True
        Me.c32001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c32001MSR070F010.ToolTipText = "ICD9CM"
        Me.c32001MSR070F010.Width = 65
        '
        'c33001MSR070F010
        '
        Me.c33001MSR070F010.DataPropertyName = "SCORE_CD"
        Me.c33001MSR070F010.HeaderText = "点数表"
        Me.c33001MSR070F010.Name = "c33001MSR070F010"
        Me.c33001MSR070F010.ReadOnly = True
        Me.c33001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c33001MSR070F010.ToolTipText = "点数表"
        Me.c33001MSR070F010.Width = 120
        '
        'c34001MSR070F010
        '
        Me.c34001MSR070F010.DataPropertyName = "OPE_NM"
        Me.c34001MSR070F010.HeaderText = "手術名"
        Me.c34001MSR070F010.Name = "c34001MSR070F010"
        Me.c34001MSR070F010.ReadOnly = True
        Me.c34001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c34001MSR070F010.ToolTipText = "手術名"
        Me.c34001MSR070F010.Width = 280
        '
        'c35001MSR070F010
        '
        Me.c35001MSR070F010.DataPropertyName = "OPE_DT"
        Me.c35001MSR070F010.HeaderText = "実施日"
        Me.c35001MSR070F010.Name = "c35001MSR070F010"
        Me.c35001MSR070F010.ReadOnly = True
        Me.c35001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c35001MSR070F010.ToolTipText = "実施日"
        Me.c35001MSR070F010.Width = 95
        '
        'c36001MSR070F010
        '
        Me.c36001MSR070F010.DataPropertyName = "OPE_TIME"
        Me.c36001MSR070F010.HeaderText = "手術開始時刻"
        Me.c36001MSR070F010.Name = "c36001MSR070F010"
        Me.c36001MSR070F010.ReadOnly = True
        Me.c36001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c36001MSR070F010.ToolTipText = "手術開始時刻"
        Me.c36001MSR070F010.Visible = False
        Me.c36001MSR070F010.Width = 115
        '
        'c37001MSR070F010
        '
        Me.c37001MSR070F010.DataPropertyName = "OPE_REQUIRED_TIME"
        Me.c37001MSR070F010.HeaderText = "要時間"
        Me.c37001MSR070F010.Name = "c37001MSR070F010"
        Me.c37001MSR070F010.ReadOnly = True
        Me.c37001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c37001MSR070F010.ToolTipText = "要時間"
        Me.c37001MSR070F010.Width = 65
        '
        'c38001MSR070F010
        '
        Me.c38001MSR070F010.DataPropertyName = "OPE_AGE"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c38001MSR070F010.DefaultCellStyle = DataGridViewCellStyle31
        Me.c38001MSR070F010.HeaderText = "術年齢"
        Me.c38001MSR070F010.Name = "c38001MSR070F010"
        Me.c38001MSR070F010.ReadOnly = True
        Me.c38001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c38001MSR070F010.ToolTipText = "術年齢"
        Me.c38001MSR070F010.Width = 65
        '
        'c39001MSR070F010
        '
        Me.c39001MSR070F010.DataPropertyName = "PLAN_EMERGENCY_NM"
        Me.c39001MSR070F010.HeaderText = "緊急"
        Me.c39001MSR070F010.Name = "c39001MSR070F010"
        Me.c39001MSR070F010.ReadOnly = True
        Me.c39001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c39001MSR070F010.ToolTipText = "緊急"
        Me.c39001MSR070F010.Visible = False
        Me.c39001MSR070F010.Width = 95
        '
        'c40001MSR070F010
        '
        Me.c40001MSR070F010.DataPropertyName = "TIME_OUT_FLG_NM"
        Me.c40001MSR070F010.HeaderText = "外"
        Me.c40001MSR070F010.Name = "c40001MSR070F010"
        Me.c40001MSR070F010.ReadOnly = True
        Me.c40001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c40001MSR070F010.ToolTipText = "時間外"
        Me.c40001MSR070F010.Visible = False
        Me.c40001MSR070F010.Width = 30
        '
        'c41001MSR070F010
        '
        Me.c41001MSR070F010.DataPropertyName = "ASA_PS_GRP_RNM"
        Me.c41001MSR070F010.HeaderText = "ASA-PS"
        Me.c41001MSR070F010.Name = "c41001MSR070F010"
        Me.c41001MSR070F010.ReadOnly = True
        Me.c41001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c41001MSR070F010.ToolTipText = "ASA-PS"
        Me.c41001MSR070F010.Visible = False
        Me.c41001MSR070F010.Width = 95
        '
        'c42001MSR070F010
        '
        Me.c42001MSR070F010.DataPropertyName = "ANESTHESIA_RNM"
        Me.c42001MSR070F010.HeaderText = "麻酔１"
        Me.c42001MSR070F010.Name = "c42001MSR070F010"
        Me.c42001MSR070F010.ReadOnly = True
        Me.c42001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c42001MSR070F010.ToolTipText = "麻酔１"
        Me.c42001MSR070F010.Visible = False
        Me.c42001MSR070F010.Width = 95
        '
        'c43001MSR070F010
        '
        Me.c43001MSR070F010.DataPropertyName = "ANESTHESIA_RNM2"
        Me.c43001MSR070F010.HeaderText = "麻酔２"
        Me.c43001MSR070F010.Name = "c43001MSR070F010"
        Me.c43001MSR070F010.ReadOnly = True
        Me.c43001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c43001MSR070F010.ToolTipText = "麻酔２"
        Me.c43001MSR070F010.Visible = False
        Me.c43001MSR070F010.Width = 95
        '
        'c44001MSR070F010
        '
        Me.c44001MSR070F010.DataPropertyName = "ANESTHESIA_TIME"
        Me.c44001MSR070F010.HeaderText = "麻時間"
        Me.c44001MSR070F010.Name = "c44001MSR070F010"
        Me.c44001MSR070F010.ReadOnly = True
        Me.c44001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c44001MSR070F010.ToolTipText = "麻時間"
        Me.c44001MSR070F010.Visible = False
        Me.c44001MSR070F010.Width = 65
        '
        'c45001MSR070F010
        '
        Me.c45001MSR070F010.DataPropertyName = "BLEEDING_VOLUME"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "N0"
        DataGridViewCellStyle32.NullValue = Nothing
        Me.c45001MSR070F010.DefaultCellStyle = DataGridViewCellStyle32
        Me.c45001MSR070F010.HeaderText = "出血量"
        Me.c45001MSR070F010.Name = "c45001MSR070F010"
        Me.c45001MSR070F010.ReadOnly = True
        Me.c45001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c45001MSR070F010.ToolTipText = "出血量"
        Me.c45001MSR070F010.Visible = False
        Me.c45001MSR070F010.Width = 95
        '
        'c46001MSR070F010
        '
        Me.c46001MSR070F010.DataPropertyName = "BLOOD_TRAN_VOLUME"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "N0"
        Me.c46001MSR070F010.DefaultCellStyle = DataGridViewCellStyle33
        Me.c46001MSR070F010.HeaderText = "輸血量"
        Me.c46001MSR070F010.Name = "c46001MSR070F010"
        Me.c46001MSR070F010.ReadOnly = True
        Me.c46001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c46001MSR070F010.ToolTipText = "輸血量"
        Me.c46001MSR070F010.Visible = False
        Me.c46001MSR070F010.Width = 95
        '
        'c47001MSR070F010
        '
        Me.c47001MSR070F010.DataPropertyName = "AFTER_OPE_CMPC_CHK_NM"
        Me.c47001MSR070F010.HeaderText = "術後合併"
        Me.c47001MSR070F010.Name = "c47001MSR070F010"
        Me.c47001MSR070F010.ReadOnly = True
        Me.c47001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c47001MSR070F010.ToolTipText = "術後合併"
        Me.c47001MSR070F010.Visible = False
        Me.c47001MSR070F010.Width = 80
        '
        'c48001MSR070F010
        '
        Me.c48001MSR070F010.DataPropertyName = "PRE_OPE_DAYS"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "N0"
        Me.c48001MSR070F010.DefaultCellStyle = DataGridViewCellStyle34
        Me.c48001MSR070F010.HeaderText = "前日数"
        Me.c48001MSR070F010.Name = "c48001MSR070F010"
        Me.c48001MSR070F010.ReadOnly = True
        Me.c48001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c48001MSR070F010.ToolTipText = "前日数"
        Me.c48001MSR070F010.Width = 65
        '
        'c49001MSR070F010
        '
        Me.c49001MSR070F010.DataPropertyName = "AFTER_OPE_DAYS"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Format = "N0"
        Me.c49001MSR070F010.DefaultCellStyle = DataGridViewCellStyle35
        Me.c49001MSR070F010.HeaderText = "後日数"
        Me.c49001MSR070F010.Name = "c49001MSR070F010"
        Me.c49001MSR070F010.ReadOnly = True
        Me.c49001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c49001MSR070F010.ToolTipText = "後日数"
        Me.c49001MSR070F010.Width = 65
        '
        'c50001MSR070F010
        '
        Me.c50001MSR070F010.DataPropertyName = "OPE_ASST_DIV_RNM"
        Me.c50001MSR070F010.HeaderText = "補助１"
        Me.c50001MSR070F010.Name = "c50001MSR070F010"
        Me.c50001MSR070F010.ReadOnly = True
        Me.c50001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c50001MSR070F010.ToolTipText = "補助１"
        Me.c50001MSR070F010.Visible = False
        Me.c50001MSR070F010.Width = 200
        '
        'c51001MSR070F010
        '
        Me.c51001MSR070F010.DataPropertyName = "OPE_ASST_DIV_RNM2"
        Me.c51001MSR070F010.HeaderText = "補助２"
        Me.c51001MSR070F010.Name = "c51001MSR070F010"
        Me.c51001MSR070F010.ReadOnly = True
        Me.c51001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c51001MSR070F010.ToolTipText = "補助２"
        Me.c51001MSR070F010.Visible = False
        Me.c51001MSR070F010.Width = 80
        '
        'c52001MSR070F010
        '
        Me.c52001MSR070F010.DataPropertyName = "OPE_COUNT"
        Me.c52001MSR070F010.HeaderText = "回数"
        Me.c52001MSR070F010.Name = "c52001MSR070F010"
        Me.c52001MSR070F010.ReadOnly = True
        Me.c52001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c52001MSR070F010.ToolTipText = "回数"
        Me.c52001MSR070F010.Visible = False
        Me.c52001MSR070F010.Width = 50
        '
        'c53001MSR070F010
        '
        Me.c53001MSR070F010.DataPropertyName = "OPE_PART"
        Me.c53001MSR070F010.HeaderText = "側数"
        Me.c53001MSR070F010.Name = "c53001MSR070F010"
        Me.c53001MSR070F010.ReadOnly = True
        Me.c53001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c53001MSR070F010.ToolTipText = "側数"
        Me.c53001MSR070F010.Visible = False
        Me.c53001MSR070F010.Width = 95
        '
        'c54001MSR070F010
        '
        Me.c54001MSR070F010.DataPropertyName = "REMARKS1"
        Me.c54001MSR070F010.HeaderText = "備考１"
        Me.c54001MSR070F010.Name = "c54001MSR070F010"
        Me.c54001MSR070F010.ReadOnly = True
        Me.c54001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c54001MSR070F010.ToolTipText = "備考１"
        Me.c54001MSR070F010.Visible = False
        Me.c54001MSR070F010.Width = 95
        '
        'c55001MSR070F010
        '
        Me.c55001MSR070F010.DataPropertyName = "REMARKS2"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c55001MSR070F010.DefaultCellStyle = DataGridViewCellStyle36
        Me.c55001MSR070F010.HeaderText = "備考２"
        Me.c55001MSR070F010.Name = "c55001MSR070F010"
        Me.c55001MSR070F010.ReadOnly = True
        Me.c55001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c55001MSR070F010.ToolTipText = "備考２"
        Me.c55001MSR070F010.Visible = False
        Me.c55001MSR070F010.Width = 95
        '
        'c56001MSR070F010
        '
        Me.c56001MSR070F010.DataPropertyName = "SPT_DISEASE_ICD10_CD"
        Me.c56001MSR070F010.HeaderText = "ICD10"
        Me.c56001MSR070F010.Name = "c56001MSR070F010"
        Me.c56001MSR070F010.ReadOnly = True
        Me.c56001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c56001MSR070F010.ToolTipText = "ICD10"
        Me.c56001MSR070F010.Visible = False
        Me.c56001MSR070F010.Width = 95
        '
        'c57001MSR070F010
        '
        Me.c57001MSR070F010.DataPropertyName = "SPT_DISEASE_NM"
        Me.c57001MSR070F010.HeaderText = "対応病名"
        Me.c57001MSR070F010.Name = "c57001MSR070F010"
        Me.c57001MSR070F010.ReadOnly = True
        Me.c57001MSR070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c57001MSR070F010.ToolTipText = "対応病名"
        Me.c57001MSR070F010.Visible = False
        Me.c57001MSR070F010.Width = 355
        '
        'MSR070F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1274, 683)
        Me.Controls.Add(Me.dgv001MSR070F010)
        Me.Name = "MSR070F010"
        Me.Text = "手術情報一覧"
        Me.Title = "手 術 情 報 一 覧"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F020, 0)
        Me.Controls.SetChildIndex(Me.dgv001MSR070F010, 0)
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        CType(Me.dgv001MSR070F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgv001MSR070F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01001MSR070F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c02001MSR070F010 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents c03001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c58001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c17001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c18001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c19001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c20001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c21001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c22001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c23001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c24001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c25001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c26001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c27001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c28001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c29001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c30001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c31001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c32001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c33001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c34001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c35001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c36001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c37001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c38001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c39001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c40001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c41001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c42001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c43001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c44001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c45001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c46001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c47001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c48001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c49001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c50001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c51001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c52001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c53001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c54001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c55001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c56001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c57001MSR070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
