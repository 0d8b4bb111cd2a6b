<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR040F010
    Inherits MSR.MSR000F020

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle32 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001MSR040F010 = New System.Windows.Forms.DataGridView()
        Me.c01001MSR040F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02001MSR040F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c03001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c47001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c18001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c19001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c20001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c21001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c22001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c23001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c24001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c25001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c26001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c27001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c28001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c29001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c30001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c31001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c32001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c33001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c34001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c35001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c36001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c37001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c38001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c39001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c40001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c41001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c42001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c43001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c44001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c45001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c46001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c49001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c50001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c51001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c52001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c53001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c54001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c55001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c56001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c48001MSR040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MSR000F020.SuspendLayout()
        CType(Me.dgv001MSR040F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005MSR000F020
        '
        Me.btn005MSR000F020.Location = New System.Drawing.Point(1000, 8)
        '
        'btn008MSR000F020
        '
        Me.btn008MSR000F020.Location = New System.Drawing.Point(730, 8)
        Me.btn008MSR000F020.Text = "DPC更新"
        Me.btn008MSR000F020.Visible = True
        '
        'btn007MSR000F020
        '
        Me.btn007MSR000F020.Location = New System.Drawing.Point(820, 8)
        Me.btn007MSR000F020.Visible = True
        '
        'btn006MSR000F020
        '
        Me.btn006MSR000F020.Location = New System.Drawing.Point(910, 8)
        '
        'btn004MSR000F020
        '
        Me.btn004MSR000F020.Location = New System.Drawing.Point(1090, 8)
        '
        'lbl002MSR000F020
        '
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(337, 35)
        Me.lbl002MSR000F020.Text = "入 退 院 情 報 一 覧"
        '
        'pnl001MSR000F020
        '
        Me.pnl001MSR000F020.Size = New System.Drawing.Size(1180, 80)
        '
        'lbl021MSR000F020
        '
        Me.lbl021MSR000F020.Location = New System.Drawing.Point(1006, 60)
        '
        'lbl020MSR000F020
        '
        Me.lbl020MSR000F020.Location = New System.Drawing.Point(899, 56)
        '
        'lbl022MSR000F020
        '
        Me.lbl022MSR000F020.Location = New System.Drawing.Point(1035, 56)
        '
        'lbl023MSR000F020
        '
        Me.lbl023MSR000F020.Location = New System.Drawing.Point(1143, 60)
        '
        'grp017MSR000F020
        '
        Me.grp017MSR000F020.Location = New System.Drawing.Point(529, 2)
        '
        'dgv001MSR040F010
        '
        Me.dgv001MSR040F010.AllowUserToAddRows = False
        Me.dgv001MSR040F010.AllowUserToDeleteRows = False
        Me.dgv001MSR040F010.AllowUserToResizeRows = False
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR040F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.dgv001MSR040F010.ColumnHeadersHeight = 21
        Me.dgv001MSR040F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MSR040F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MSR040F010, Me.c02001MSR040F010, Me.c03001MSR040F010, Me.c04001MSR040F010, Me.c47001MSR040F010, Me.c05001MSR040F010, Me.c06001MSR040F010, Me.c07001MSR040F010, Me.c08001MSR040F010, Me.c09001MSR040F010, Me.c10001MSR040F010, Me.c11001MSR040F010, Me.c12001MSR040F010, Me.c13001MSR040F010, Me.c14001MSR040F010, Me.c15001MSR040F010, Me.c16001MSR040F010, Me.c17001MSR040F010, Me.c18001MSR040F010, Me.c19001MSR040F010, Me.c20001MSR040F010, Me.c21001MSR040F010, Me.c22001MSR040F010, Me.c23001MSR040F010, Me.c24001MSR040F010, Me.c25001MSR040F010, Me.c26001MSR040F010, Me.c27001MSR040F010, Me.c28001MSR040F010, Me.c29001MSR040F010, Me.c30001MSR040F010, Me.c31001MSR040F010, Me.c32001MSR040F010, Me.c33001MSR040F010, Me.c34001MSR040F010, Me.c35001MSR040F010, Me.c36001MSR040F010, Me.c37001MSR040F010, Me.c38001MSR040F010, Me.c39001MSR040F010, Me.c40001MSR040F010, Me.c41001MSR040F010, Me.c42001MSR040F010, Me.c43001MSR040F010, Me.c44001MSR040F010, Me.c45001MSR040F010, Me.c46001MSR040F010, Me.c49001MSR040F010, Me.c50001MSR040F010, Me.c51001MSR040F010, Me.c52001MSR040F010, Me.c53001MSR040F010, Me.c54001MSR040F010, Me.c55001MSR040F010, Me.c56001MSR040F010, Me.c48001MSR040F010})
        Me.dgv001MSR040F010.EnableHeadersVisualStyles = False
        Me.dgv001MSR040F010.Location = New System.Drawing.Point(2, 82)
        Me.dgv001MSR040F010.MultiSelect = False
        Me.dgv001MSR040F010.Name = "dgv001MSR040F010"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR040F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgv001MSR040F010.RowHeadersVisible = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR040F010.RowsDefaultCellStyle = DataGridViewCellStyle29
        Me.dgv001MSR040F010.RowTemplate.Height = 21
        Me.dgv001MSR040F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MSR040F010.Size = New System.Drawing.Size(1180, 573)
        Me.dgv001MSR040F010.TabIndex = 2
        '
        'c01001MSR040F010
        '
        Me.c01001MSR040F010.DataPropertyName = "SELECTED"
        Me.c01001MSR040F010.FalseValue = "0"
        Me.c01001MSR040F010.Frozen = True
        Me.c01001MSR040F010.HeaderText = ""
        Me.c01001MSR040F010.Name = "c01001MSR040F010"
        Me.c01001MSR040F010.TrueValue = "1"
        Me.c01001MSR040F010.Width = 25
        '
        'c02001MSR040F010
        '
        Me.c02001MSR040F010.DataPropertyName = "PATIENT_NO"
        Me.c02001MSR040F010.Frozen = True
        Me.c02001MSR040F010.HeaderText = "患者番号"
        Me.c02001MSR040F010.Name = "c02001MSR040F010"
        Me.c02001MSR040F010.ReadOnly = True
        Me.c02001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02001MSR040F010.ToolTipText = "患者番号"
        Me.c02001MSR040F010.Width = 95
        '
        'c03001MSR040F010
        '
        Me.c03001MSR040F010.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "N0"
        DataGridViewCellStyle30.NullValue = Nothing
        Me.c03001MSR040F010.DefaultCellStyle = DataGridViewCellStyle30
        Me.c03001MSR040F010.HeaderText = "入番"
        Me.c03001MSR040F010.Name = "c03001MSR040F010"
        Me.c03001MSR040F010.ReadOnly = True
        Me.c03001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03001MSR040F010.ToolTipText = "入番"
        Me.c03001MSR040F010.Width = 50
        '
        'c04001MSR040F010
        '
        Me.c04001MSR040F010.DataPropertyName = "PATIENT_NM"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c04001MSR040F010.DefaultCellStyle = DataGridViewCellStyle31
        Me.c04001MSR040F010.HeaderText = "氏名"
        Me.c04001MSR040F010.Name = "c04001MSR040F010"
        Me.c04001MSR040F010.ReadOnly = True
        Me.c04001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04001MSR040F010.ToolTipText = "氏名"
        Me.c04001MSR040F010.Width = 145
        '
        'c47001MSR040F010
        '
        Me.c47001MSR040F010.DataPropertyName = "PATIENT_KNM"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c47001MSR040F010.DefaultCellStyle = DataGridViewCellStyle37
        Me.c47001MSR040F010.HeaderText = "カナ"
        Me.c47001MSR040F010.Name = "c47001MSR040F010"
        Me.c47001MSR040F010.ReadOnly = True
        Me.c47001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c47001MSR040F010.ToolTipText = "氏名カナ"
        Me.c47001MSR040F010.Visible = False
        Me.c47001MSR040F010.Width = 145
        '
        'c05001MSR040F010
        '
        Me.c05001MSR040F010.DataPropertyName = "GENDER_NM"
        Me.c05001MSR040F010.HeaderText = "性"
        Me.c05001MSR040F010.Name = "c05001MSR040F010"
        Me.c05001MSR040F010.ReadOnly = True
        Me.c05001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05001MSR040F010.ToolTipText = "性"
        Me.c05001MSR040F010.Width = 30
        '
        'c06001MSR040F010
        '
        Me.c06001MSR040F010.DataPropertyName = "BIRTH_DT"
        Me.c06001MSR040F010.HeaderText = "生年月日"
        Me.c06001MSR040F010.Name = "c06001MSR040F010"
        Me.c06001MSR040F010.ReadOnly = True
        Me.c06001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06001MSR040F010.ToolTipText = "生年月日"
        Me.c06001MSR040F010.Visible = False
        Me.c06001MSR040F010.Width = 95
        '
        'c07001MSR040F010
        '
        Me.c07001MSR040F010.DataPropertyName = "FIRSTHSPVST_DT"
        Me.c07001MSR040F010.HeaderText = "初回来院日"
        Me.c07001MSR040F010.Name = "c07001MSR040F010"
        Me.c07001MSR040F010.ReadOnly = True
        Me.c07001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07001MSR040F010.ToolTipText = "初回来院日"
        Me.c07001MSR040F010.Visible = False
        Me.c07001MSR040F010.Width = 95
        '
        'c08001MSR040F010
        '
        Me.c08001MSR040F010.DataPropertyName = "LASTHSPVST_DT"
        Me.c08001MSR040F010.HeaderText = "最終来院日"
        Me.c08001MSR040F010.Name = "c08001MSR040F010"
        Me.c08001MSR040F010.ReadOnly = True
        Me.c08001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08001MSR040F010.ToolTipText = "最終来院日"
        Me.c08001MSR040F010.Visible = False
        Me.c08001MSR040F010.Width = 95
        '
        'c09001MSR040F010
        '
        Me.c09001MSR040F010.DataPropertyName = "LASTLEFTHSP_DT"
        Me.c09001MSR040F010.HeaderText = "最終退院日"
        Me.c09001MSR040F010.Name = "c09001MSR040F010"
        Me.c09001MSR040F010.ReadOnly = True
        Me.c09001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09001MSR040F010.ToolTipText = "最終退院日"
        Me.c09001MSR040F010.Visible = False
        Me.c09001MSR040F010.Width = 95
        '
        'c10001MSR040F010
        '
        Me.c10001MSR040F010.DataPropertyName = "NEW_AREA_RNM"
        Me.c10001MSR040F010.HeaderText = "診療圏"
        Me.c10001MSR040F010.Name = "c10001MSR040F010"
        Me.c10001MSR040F010.ReadOnly = True
        Me.c10001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10001MSR040F010.ToolTipText = "診療圏"
        Me.c10001MSR040F010.Visible = False
        Me.c10001MSR040F010.Width = 65
        '
        'c11001MSR040F010
        '
        Me.c11001MSR040F010.DataPropertyName = "DEATH_LCT_RNM"
        Me.c11001MSR040F010.HeaderText = "死亡場所"
        Me.c11001MSR040F010.Name = "c11001MSR040F010"
        Me.c11001MSR040F010.ReadOnly = True
        Me.c11001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11001MSR040F010.ToolTipText = "死亡場所"
        Me.c11001MSR040F010.Visible = False
        Me.c11001MSR040F010.Width = 80
        '
        'c12001MSR040F010
        '
        Me.c12001MSR040F010.DataPropertyName = "DEATH_DT"
        Me.c12001MSR040F010.HeaderText = "死亡日"
        Me.c12001MSR040F010.Name = "c12001MSR040F010"
        Me.c12001MSR040F010.ReadOnly = True
        Me.c12001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12001MSR040F010.ToolTipText = "死亡日"
        Me.c12001MSR040F010.Visible = False
        Me.c12001MSR040F010.Width = 95
        '
        'c13001MSR040F010
        '
        Me.c13001MSR040F010.DataPropertyName = "DEATH_AGE"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "N0"
        DataGridViewCellStyle33.NullValue = Nothing
        Me.c13001MSR040F010.DefaultCellStyle = DataGridViewCellStyle33
        Me.c13001MSR040F010.HeaderText = "死年齢"
        Me.c13001MSR040F010.Name = "c13001MSR040F010"
        Me.c13001MSR040F010.ReadOnly = True
        Me.c13001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13001MSR040F010.ToolTipText = "死年齢"
        Me.c13001MSR040F010.Visible = False
        Me.c13001MSR040F010.Width = 65
        '
        'c14001MSR040F010
        '
        Me.c14001MSR040F010.DataPropertyName = "DEATH_DIV_RNM"
        Me.c14001MSR040F010.HeaderText = "死亡区分"
        Me.c14001MSR040F010.Name = "c14001MSR040F010"
        Me.c14001MSR040F010.ReadOnly = True
        Me.c14001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14001MSR040F010.ToolTipText = "死亡区分"
        Me.c14001MSR040F010.Visible = False
        Me.c14001MSR040F010.Width = 80
        '
        'c15001MSR040F010
        '
        Me.c15001MSR040F010.DataPropertyName = "AFTER_OPE_DEATH_DIV_RNM"
        Me.c15001MSR040F010.HeaderText = "術後死亡"
        Me.c15001MSR040F010.Name = "c15001MSR040F010"
        Me.c15001MSR040F010.ReadOnly = True
        Me.c15001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15001MSR040F010.ToolTipText = "術後死亡"
        Me.c15001MSR040F010.Visible = False
        Me.c15001MSR040F010.Width = 80
        '
        'c16001MSR040F010
        '
        Me.c16001MSR040F010.DataPropertyName = "AUTOPSY_CHK_NM"
        Me.c16001MSR040F010.HeaderText = "剖検"
        Me.c16001MSR040F010.Name = "c16001MSR040F010"
        Me.c16001MSR040F010.ReadOnly = True
        Me.c16001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c16001MSR040F010.ToolTipText = "剖検"
        Me.c16001MSR040F010.Visible = False
        Me.c16001MSR040F010.Width = 45
        '
        'c17001MSR040F010
        '
        Me.c17001MSR040F010.DataPropertyName = "BYOREKI_NO"
        Me.c17001MSR040F010.HeaderText = "病歴番号"
        Me.c17001MSR040F010.Name = "c17001MSR040F010"
        Me.c17001MSR040F010.ReadOnly = True
        Me.c17001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c17001MSR040F010.ToolTipText = "病歴番号"
        Me.c17001MSR040F010.Width = 95
        '
        'c18001MSR040F010
        '
        Me.c18001MSR040F010.DataPropertyName = "DEPT_RNM"
        Me.c18001MSR040F010.HeaderText = "診療科"
        Me.c18001MSR040F010.Name = "c18001MSR040F010"
        Me.c18001MSR040F010.ReadOnly = True
        Me.c18001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c18001MSR040F010.ToolTipText = "診療科"
        Me.c18001MSR040F010.Width = 65
        '
        'c19001MSR040F010
        '
        Me.c19001MSR040F010.DataPropertyName = "WARD_RNM"
        Me.c19001MSR040F010.HeaderText = "病棟"
        Me.c19001MSR040F010.Name = "c19001MSR040F010"
        Me.c19001MSR040F010.ReadOnly = True
        Me.c19001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c19001MSR040F010.ToolTipText = "病棟"
        Me.c19001MSR040F010.Width = 65
        '
        'c20001MSR040F010
        '
        Me.c20001MSR040F010.DataPropertyName = "C_STAFF_NM"
        Me.c20001MSR040F010.HeaderText = "医師"
        Me.c20001MSR040F010.Name = "c20001MSR040F010"
        Me.c20001MSR040F010.ReadOnly = True
        Me.c20001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c20001MSR040F010.ToolTipText = "医師"
        Me.c20001MSR040F010.Width = 95
        '
        'c21001MSR040F010
        '
        Me.c21001MSR040F010.DataPropertyName = "HSP_DT"
        Me.c21001MSR040F010.HeaderText = "入院日"
        Me.c21001MSR040F010.Name = "c21001MSR040F010"
        Me.c21001MSR040F010.ReadOnly = True
        Me.c21001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c21001MSR040F010.ToolTipText = "入院日"
        Me.c21001MSR040F010.Width = 95
        '
        'c22001MSR040F010
        '
        Me.c22001MSR040F010.DataPropertyName = "HSP_AGE"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c22001MSR040F010.DefaultCellStyle = DataGridViewCellStyle34
        Me.c22001MSR040F010.HeaderText = "入年齢"
        Me.c22001MSR040F010.Name = "c22001MSR040F010"
        Me.c22001MSR040F010.ReadOnly = True
        Me.c22001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c22001MSR040F010.ToolTipText = "入年齢"
        Me.c22001MSR040F010.Visible = False
        Me.c22001MSR040F010.Width = 65
        '
        'c23001MSR040F010
        '
        Me.c23001MSR040F010.DataPropertyName = "HSP_CNL_RNM"
        Me.c23001MSR040F010.HeaderText = "入経路"
        Me.c23001MSR040F010.Name = "c23001MSR040F010"
        Me.c23001MSR040F010.ReadOnly = True
        Me.c23001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c23001MSR040F010.ToolTipText = "入経路"
        Me.c23001MSR040F010.Visible = False
        Me.c23001MSR040F010.Width = 65
        '
        'c24001MSR040F010
        '
        Me.c24001MSR040F010.DataPropertyName = "PLAN_EMERGENCY_NM"
        Me.c24001MSR040F010.HeaderText = "緊急"
        Me.c24001MSR040F010.Name = "c24001MSR040F010"
        Me.c24001MSR040F010.ReadOnly = True
        Me.c24001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c24001MSR040F010.ToolTipText = "緊急"
        Me.c24001MSR040F010.Visible = False
        Me.c24001MSR040F010.Width = 45
        '
        'c25001MSR040F010
        '
        Me.c25001MSR040F010.DataPropertyName = "TIME_OUT_FLG_NM"
        Me.c25001MSR040F010.HeaderText = "外"
        Me.c25001MSR040F010.Name = "c25001MSR040F010"
        Me.c25001MSR040F010.ReadOnly = True
        Me.c25001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c25001MSR040F010.ToolTipText = "時間外"
        Me.c25001MSR040F010.Visible = False
        Me.c25001MSR040F010.Width = 30
        '
        'c26001MSR040F010
        '
        Me.c26001MSR040F010.DataPropertyName = "TAKE_AMBULANCE_CHK_NM"
        Me.c26001MSR040F010.HeaderText = "救急車"
        Me.c26001MSR040F010.Name = "c26001MSR040F010"
        Me.c26001MSR040F010.ReadOnly = True
        Me.c26001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c26001MSR040F010.ToolTipText = "救急車"
        Me.c26001MSR040F010.Visible = False
        Me.c26001MSR040F010.Width = 65
        '
        'c27001MSR040F010
        '
        Me.c27001MSR040F010.DataPropertyName = "HSP_AIM_RNM"
        Me.c27001MSR040F010.HeaderText = "入目的"
        Me.c27001MSR040F010.Name = "c27001MSR040F010"
        Me.c27001MSR040F010.ReadOnly = True
        Me.c27001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c27001MSR040F010.ToolTipText = "入目的"
        Me.c27001MSR040F010.Width = 65
        '
        'c28001MSR040F010
        '
        Me.c28001MSR040F010.DataPropertyName = "OUT_HSP_DT"
        Me.c28001MSR040F010.HeaderText = "退院日"
        Me.c28001MSR040F010.Name = "c28001MSR040F010"
        Me.c28001MSR040F010.ReadOnly = True
        Me.c28001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c28001MSR040F010.ToolTipText = "退院日"
        Me.c28001MSR040F010.Width = 95
        '
        'c29001MSR040F010
        '
        Me.c29001MSR040F010.DataPropertyName = "OUT_HSP_AGE"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c29001MSR040F010.DefaultCellStyle = DataGridViewCellStyle35
        Me.c29001MSR040F010.HeaderText = "退年齢"
        Me.c29001MSR040F010.Name = "c29001MSR040F010"
        Me.c29001MSR040F010.ReadOnly = True
        Me.c29001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c29001MSR040F010.ToolTipText = "退年齢"
        Me.c29001MSR040F010.Width = 65
        '
        'c30001MSR040F010
        '
        Me.c30001MSR040F010.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c30001MSR040F010.HeaderText = "退経路"
        Me.c30001MSR040F010.Name = "c30001MSR040F010"
        Me.c30001MSR040F010.ReadOnly = True
        Me.c30001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c30001MSR040F010.ToolTipText = "退経路"
        Me.c30001MSR040F010.Width = 65
        '
        'c31001MSR040F010
        '
        Me.c31001MSR040F010.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c31001MSR040F010.HeaderText = "転帰"
        Me.c31001MSR040F010.Name = "c31001MSR040F010"
        Me.c31001MSR040F010.ReadOnly = True
        Me.c31001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c31001MSR040F010.ToolTipText = "転帰"
        Me.c31001MSR040F010.Width = 65
        '
        'c32001MSR040F010
        '
        Me.c32001MSR040F010.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Format = "N0"
        DataGridViewCellStyle36.NullValue = Nothing
        Me.c32001MSR040F010.DefaultCellStyle = DataGridViewCellStyle36
        Me.c32001MSR040F010.HeaderText = "日数"
        Me.c32001MSR040F010.Name = "c32001MSR040F010"
        Me.c32001MSR040F010.ReadOnly = True
        Me.c32001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c32001MSR040F010.ToolTipText = "日数"
        Me.c32001MSR040F010.Width = 45
        '
        'c33001MSR040F010
        '
        Me.c33001MSR040F010.DataPropertyName = "HSP_FORM_RNM"
        Me.c33001MSR040F010.HeaderText = "入形態"
        Me.c33001MSR040F010.Name = "c33001MSR040F010"
        Me.c33001MSR040F010.ReadOnly = True
        Me.c33001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c33001MSR040F010.ToolTipText = "入形態"
        Me.c33001MSR040F010.Visible = False
        Me.c33001MSR040F010.Width = 65
        '
        'c34001MSR040F010
        '
        Me.c34001MSR040F010.DataPropertyName = "TOTAL_MED_COST"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.Format = "N0"
        DataGridViewCellStyle38.NullValue = Nothing
        Me.c34001MSR040F010.DefaultCellStyle = DataGridViewCellStyle38
        Me.c34001MSR040F010.HeaderText = "医療費"
        Me.c34001MSR040F010.Name = "c34001MSR040F010"
        Me.c34001MSR040F010.ReadOnly = True
        Me.c34001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c34001MSR040F010.ToolTipText = "医療費"
        Me.c34001MSR040F010.Visible = False
        Me.c34001MSR040F010.Width = 120
        '
        'c35001MSR040F010
        '
        Me.c35001MSR040F010.DataPropertyName = "DPC_NO"
        Me.c35001MSR040F010.HeaderText = "ＤＰＣ"
        Me.c35001MSR040F010.Name = "c35001MSR040F010"
        Me.c35001MSR040F010.ReadOnly = True
        Me.c35001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c35001MSR040F010.ToolTipText = "ＤＰＣ"
        Me.c35001MSR040F010.Visible = False
        Me.c35001MSR040F010.Width = 170
        '
        'c36001MSR040F010
        '
        Me.c36001MSR040F010.DataPropertyName = "REMARKS"
        Me.c36001MSR040F010.HeaderText = "備考"
        Me.c36001MSR040F010.Name = "c36001MSR040F010"
        Me.c36001MSR040F010.ReadOnly = True
        Me.c36001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c36001MSR040F010.ToolTipText = "備考"
        Me.c36001MSR040F010.Visible = False
        Me.c36001MSR040F010.Width = 200
        '
        'c37001MSR040F010
        '
        Me.c37001MSR040F010.DataPropertyName = "CHANGE_DEPT_CHK_NM"
        Me.c37001MSR040F010.HeaderText = "転科"
        Me.c37001MSR040F010.Name = "c37001MSR040F010"
        Me.c37001MSR040F010.ReadOnly = True
        Me.c37001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c37001MSR040F010.ToolTipText = "転科"
        Me.c37001MSR040F010.Visible = False
        Me.c37001MSR040F010.Width = 45
        '
        'c38001MSR040F010
        '
        Me.c38001MSR040F010.DataPropertyName = "HOLD_DEPT_CHK_NM"
        Me.c38001MSR040F010.HeaderText = "兼科"
        Me.c38001MSR040F010.Name = "c38001MSR040F010"
        Me.c38001MSR040F010.ReadOnly = True
        Me.c38001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c38001MSR040F010.ToolTipText = "兼科"
        Me.c38001MSR040F010.Visible = False
        Me.c38001MSR040F010.Width = 45
        '
        'c39001MSR040F010
        '
        Me.c39001MSR040F010.DataPropertyName = "CLINICAL_TRIAL_CHK_NM"
        Me.c39001MSR040F010.HeaderText = "治験"
        Me.c39001MSR040F010.Name = "c39001MSR040F010"
        Me.c39001MSR040F010.ReadOnly = True
        Me.c39001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c39001MSR040F010.ToolTipText = "治験"
        Me.c39001MSR040F010.Visible = False
        Me.c39001MSR040F010.Width = 45
        '
        'c40001MSR040F010
        '
        Me.c40001MSR040F010.DataPropertyName = "HSP_INFECTION_CHK_NM"
        Me.c40001MSR040F010.HeaderText = "感染"
        Me.c40001MSR040F010.Name = "c40001MSR040F010"
        Me.c40001MSR040F010.ReadOnly = True
        Me.c40001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c40001MSR040F010.ToolTipText = "感染"
        Me.c40001MSR040F010.Visible = False
        Me.c40001MSR040F010.Width = 45
        '
        'c41001MSR040F010
        '
        Me.c41001MSR040F010.DataPropertyName = "HSP_FREEITEM1_NM"
        Me.c41001MSR040F010.HeaderText = "自由コンボ１"
        Me.c41001MSR040F010.Name = "c41001MSR040F010"
        Me.c41001MSR040F010.ReadOnly = True
        Me.c41001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c41001MSR040F010.ToolTipText = "自由コンボ１"
        Me.c41001MSR040F010.Visible = False
        Me.c41001MSR040F010.Width = 45
        '
        'c42001MSR040F010
        '
        Me.c42001MSR040F010.DataPropertyName = "HSP_FREEITEM2_NM"
        Me.c42001MSR040F010.HeaderText = "自由コンボ２"
        Me.c42001MSR040F010.Name = "c42001MSR040F010"
        Me.c42001MSR040F010.ReadOnly = True
        Me.c42001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c42001MSR040F010.ToolTipText = "自由コンボ２"
        Me.c42001MSR040F010.Visible = False
        Me.c42001MSR040F010.Width = 45
        '
        'c43001MSR040F010
        '
        Me.c43001MSR040F010.DataPropertyName = "HSP_FREEITEM3_NM"
        Me.c43001MSR040F010.HeaderText = "自由コンボ３"
        Me.c43001MSR040F010.Name = "c43001MSR040F010"
        Me.c43001MSR040F010.ReadOnly = True
        Me.c43001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c43001MSR040F010.ToolTipText = "自由コンボ３"
        Me.c43001MSR040F010.Visible = False
        Me.c43001MSR040F010.Width = 45
        '
        'c44001MSR040F010
        '
        Me.c44001MSR040F010.DataPropertyName = "HSP_FREEITEM4_NM"
        Me.c44001MSR040F010.HeaderText = "自由コンボ４"
        Me.c44001MSR040F010.Name = "c44001MSR040F010"
        Me.c44001MSR040F010.ReadOnly = True
        Me.c44001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c44001MSR040F010.ToolTipText = "自由コンボ４"
        Me.c44001MSR040F010.Visible = False
        Me.c44001MSR040F010.Width = 45
        '
        'c45001MSR040F010
        '
        Me.c45001MSR040F010.DataPropertyName = "HSP_FREEITEM5_NM"
        Me.c45001MSR040F010.HeaderText = "自由コンボ５"
        Me.c45001MSR040F010.Name = "c45001MSR040F010"
        Me.c45001MSR040F010.ReadOnly = True
        Me.c45001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c45001MSR040F010.ToolTipText = "自由コンボ５"
        Me.c45001MSR040F010.Visible = False
        Me.c45001MSR040F010.Width = 45
        '
        'c46001MSR040F010
        '
        Me.c46001MSR040F010.DataPropertyName = "HSP_FREEITEM6_NM"
        Me.c46001MSR040F010.HeaderText = "自由コンボ６"
        Me.c46001MSR040F010.Name = "c46001MSR040F010"
        Me.c46001MSR040F010.ReadOnly = True
        Me.c46001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c46001MSR040F010.ToolTipText = "自由コンボ６"
        Me.c46001MSR040F010.Visible = False
        Me.c46001MSR040F010.Width = 45
        '
        'c49001MSR040F010
        '
        Me.c49001MSR040F010.DataPropertyName = "INTRODUCED_CD"
        Me.c49001MSR040F010.HeaderText = "紹介元コード"
        Me.c49001MSR040F010.Name = "c49001MSR040F010"
        Me.c49001MSR040F010.ReadOnly = True
        Me.c49001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c49001MSR040F010.ToolTipText = "紹介元コード"
        Me.c49001MSR040F010.Visible = False
        '
        'c50001MSR040F010
        '
        Me.c50001MSR040F010.DataPropertyName = "INTRODUCED_NM"
        Me.c50001MSR040F010.HeaderText = "紹介元名"
        Me.c50001MSR040F010.Name = "c50001MSR040F010"
        Me.c50001MSR040F010.ReadOnly = True
        Me.c50001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c50001MSR040F010.ToolTipText = "紹介元名"
        Me.c50001MSR040F010.Visible = False
        '
        'c51001MSR040F010
        '
        Me.c51001MSR040F010.DataPropertyName = "INTRODUCED_DOCTOR_NM"
        Me.c51001MSR040F010.HeaderText = "紹介元医師名"
        Me.c51001MSR040F010.Name = "c51001MSR040F010"
        Me.c51001MSR040F010.ReadOnly = True
        Me.c51001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c51001MSR040F010.ToolTipText = "紹介元医師名"
        Me.c51001MSR040F010.Visible = False
        '
        'c52001MSR040F010
        '
        Me.c52001MSR040F010.DataPropertyName = "INTRODUCED_REMARKS"
        Me.c52001MSR040F010.HeaderText = "紹介元備考"
        Me.c52001MSR040F010.Name = "c52001MSR040F010"
        Me.c52001MSR040F010.ReadOnly = True
        Me.c52001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c52001MSR040F010.ToolTipText = "紹介元備考"
        Me.c52001MSR040F010.Visible = False
        '
        'c53001MSR040F010
        '
        Me.c53001MSR040F010.DataPropertyName = "REFERENCE_CD"
        Me.c53001MSR040F010.HeaderText = "紹介先コード"
        Me.c53001MSR040F010.Name = "c53001MSR040F010"
        Me.c53001MSR040F010.ReadOnly = True
        Me.c53001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c53001MSR040F010.ToolTipText = "紹介先コード"
        Me.c53001MSR040F010.Visible = False
        '
        'c54001MSR040F010
        '
        Me.c54001MSR040F010.DataPropertyName = "REFERENCE_NM"
        Me.c54001MSR040F010.HeaderText = "紹介先名"
        Me.c54001MSR040F010.Name = "c54001MSR040F010"
        Me.c54001MSR040F010.ReadOnly = True
        Me.c54001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c54001MSR040F010.ToolTipText = "紹介先名"
        Me.c54001MSR040F010.Visible = False
        '
        'c55001MSR040F010
        '
        Me.c55001MSR040F010.DataPropertyName = "REFERENCE_DOCTOR_NM"
        Me.c55001MSR040F010.HeaderText = "紹介先医師名"
        Me.c55001MSR040F010.Name = "c55001MSR040F010"
        Me.c55001MSR040F010.ReadOnly = True
        Me.c55001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c55001MSR040F010.ToolTipText = "紹介先医師名"
        Me.c55001MSR040F010.Visible = False
        '
        'c56001MSR040F010
        '
        Me.c56001MSR040F010.DataPropertyName = "REFERENCE_REMARKS"
        Me.c56001MSR040F010.HeaderText = "紹介先備考"
        Me.c56001MSR040F010.Name = "c56001MSR040F010"
        Me.c56001MSR040F010.ReadOnly = True
        Me.c56001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c56001MSR040F010.ToolTipText = "紹介先備考"
        Me.c56001MSR040F010.Visible = False
        '
        'c48001MSR040F010
        '
        Me.c48001MSR040F010.DataPropertyName = "RECORD_MNGSTATUS_CD"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c48001MSR040F010.DefaultCellStyle = DataGridViewCellStyle32
        Me.c48001MSR040F010.HeaderText = "診療録管理状況"
        Me.c48001MSR040F010.Name = "c48001MSR040F010"
        Me.c48001MSR040F010.ReadOnly = True
        Me.c48001MSR040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c48001MSR040F010.ToolTipText = "診療録管理状況"
        Me.c48001MSR040F010.Visible = False
        Me.c48001MSR040F010.Width = 145
        '
        'MSR040F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 683)
        Me.Controls.Add(Me.dgv001MSR040F010)
        Me.Name = "MSR040F010"
        Me.Text = "入退院情報一覧"
        Me.Title = "入 退 院 情 報 一 覧"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F020, 0)
        Me.Controls.SetChildIndex(Me.dgv001MSR040F010, 0)
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        CType(Me.dgv001MSR040F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv001MSR040F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01001MSR040F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c02001MSR040F010 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents c03001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c47001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c17001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c18001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c19001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c20001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c21001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c22001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c23001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c24001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c25001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c26001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c27001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c28001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c29001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c30001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c31001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c32001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c33001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c34001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c35001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c36001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c37001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c38001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c39001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c40001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c41001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c42001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c43001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c44001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c45001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c46001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c49001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c50001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c51001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c52001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c53001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c54001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c55001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c56001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c48001MSR040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
