<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR050F010
    Inherits MSR.MSR000F020

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgv001MSR050F010 = New System.Windows.Forms.DataGridView
        Me.c01001MSR050F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.c02001MSR050F010 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.c03001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c58001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c11001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c12001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c13001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c14001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c15001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c16001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c17001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c18001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c19001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c20001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c21001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c22001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c23001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c24001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c600001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c610001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c25001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c26001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c27001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c28001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c29001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c30001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c31001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c32001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c33001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c34001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c35001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c36001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c37001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c38001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c39001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c40001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c41001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c42001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c43001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c44001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c45001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c46001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c47001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c48001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c49001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c50001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c51001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c52001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c53001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c54001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c55001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c56001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c57001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c59001MSR050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnl001MSR000F020.SuspendLayout()
        CType(Me.dgv001MSR050F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn007MSR000F020
        '
        Me.btn007MSR000F020.Visible = True
        '
        'lbl002MSR000F020
        '
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F020.Text = "科 歴 情 報 一 覧"
        '
        'dgv001MSR050F010
        '
        Me.dgv001MSR050F010.AllowUserToAddRows = False
        Me.dgv001MSR050F010.AllowUserToDeleteRows = False
        Me.dgv001MSR050F010.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR050F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001MSR050F010.ColumnHeadersHeight = 21
        Me.dgv001MSR050F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MSR050F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MSR050F010, Me.c02001MSR050F010, Me.c03001MSR050F010, Me.c04001MSR050F010, Me.c05001MSR050F010, Me.c58001MSR050F010, Me.c06001MSR050F010, Me.c07001MSR050F010, Me.c08001MSR050F010, Me.c09001MSR050F010, Me.c10001MSR050F010, Me.c11001MSR050F010, Me.c12001MSR050F010, Me.c13001MSR050F010, Me.c14001MSR050F010, Me.c15001MSR050F010, Me.c16001MSR050F010, Me.c17001MSR050F010, Me.c18001MSR050F010, Me.c19001MSR050F010, Me.c20001MSR050F010, Me.c21001MSR050F010, Me.c22001MSR050F010, Me.c23001MSR050F010, Me.c24001MSR050F010, Me.c600001MSR050F010, Me.c610001MSR050F010, Me.c25001MSR050F010, Me.c26001MSR050F010, Me.c27001MSR050F010, Me.c28001MSR050F010, Me.c29001MSR050F010, Me.c30001MSR050F010, Me.c31001MSR050F010, Me.c32001MSR050F010, Me.c33001MSR050F010, Me.c34001MSR050F010, Me.c35001MSR050F010, Me.c36001MSR050F010, Me.c37001MSR050F010, Me.c38001MSR050F010, Me.c39001MSR050F010, Me.c40001MSR050F010, Me.c41001MSR050F010, Me.c42001MSR050F010, Me.c43001MSR050F010, Me.c44001MSR050F010, Me.c45001MSR050F010, Me.c46001MSR050F010, Me.c47001MSR050F010, Me.c48001MSR050F010, Me.c49001MSR050F010, Me.c50001MSR050F010, Me.c51001MSR050F010, Me.c52001MSR050F010, Me.c53001MSR050F010, Me.c54001MSR050F010, Me.c55001MSR050F010, Me.c56001MSR050F010, Me.c57001MSR050F010, Me.c59001MSR050F010})
        Me.dgv001MSR050F010.EnableHeadersVisualStyles = False
        Me.dgv001MSR050F010.Location = New System.Drawing.Point(2, 82)
        Me.dgv001MSR050F010.MultiSelect = False
        Me.dgv001MSR050F010.Name = "dgv001MSR050F010"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR050F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv001MSR050F010.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR050F010.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv001MSR050F010.RowTemplate.Height = 21
        Me.dgv001MSR050F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MSR050F010.Size = New System.Drawing.Size(1185, 573)
        Me.dgv001MSR050F010.TabIndex = 2
        '
        'c01001MSR050F010
        '
        Me.c01001MSR050F010.DataPropertyName = "SELECTED"
        Me.c01001MSR050F010.FalseValue = "0"
        Me.c01001MSR050F010.Frozen = True
        Me.c01001MSR050F010.HeaderText = ""
        Me.c01001MSR050F010.Name = "c01001MSR050F010"
        Me.c01001MSR050F010.TrueValue = "1"
        Me.c01001MSR050F010.Width = 25
        '
        'c02001MSR050F010
        '
        Me.c02001MSR050F010.DataPropertyName = "PATIENT_NO"
        Me.c02001MSR050F010.Frozen = True
        Me.c02001MSR050F010.HeaderText = "患者番号"
        Me.c02001MSR050F010.Name = "c02001MSR050F010"
        Me.c02001MSR050F010.ReadOnly = True
        Me.c02001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02001MSR050F010.ToolTipText = "患者番号"
        Me.c02001MSR050F010.Width = 95
        '
        'c03001MSR050F010
        '
        Me.c03001MSR050F010.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.c03001MSR050F010.DefaultCellStyle = DataGridViewCellStyle5
        Me.c03001MSR050F010.HeaderText = "入番"
        Me.c03001MSR050F010.Name = "c03001MSR050F010"
        Me.c03001MSR050F010.ReadOnly = True
        Me.c03001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03001MSR050F010.ToolTipText = "入番"
        Me.c03001MSR050F010.Width = 50
        '
        'c04001MSR050F010
        '
        Me.c04001MSR050F010.DataPropertyName = "CH_NO"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N0"
        Me.c04001MSR050F010.DefaultCellStyle = DataGridViewCellStyle6
        Me.c04001MSR050F010.HeaderText = "科番"
        Me.c04001MSR050F010.Name = "c04001MSR050F010"
        Me.c04001MSR050F010.ReadOnly = True
        Me.c04001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04001MSR050F010.ToolTipText = "科番"
        Me.c04001MSR050F010.Width = 50
        '
        'c05001MSR050F010
        '
        Me.c05001MSR050F010.DataPropertyName = "PATIENT_NM"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c05001MSR050F010.DefaultCellStyle = DataGridViewCellStyle55
        Me.c05001MSR050F010.HeaderText = "氏名"
        Me.c05001MSR050F010.Name = "c05001MSR050F010"
        Me.c05001MSR050F010.ReadOnly = True
        Me.c05001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05001MSR050F010.ToolTipText = "氏名"
        Me.c05001MSR050F010.Width = 145
        '
        'c58001MSR050F010
        '
        Me.c58001MSR050F010.DataPropertyName = "PATIENT_KNM"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c58001MSR050F010.DefaultCellStyle = DataGridViewCellStyle56
        Me.c58001MSR050F010.HeaderText = "カナ"
        Me.c58001MSR050F010.Name = "c58001MSR050F010"
        Me.c58001MSR050F010.ReadOnly = True
        Me.c58001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c58001MSR050F010.ToolTipText = "氏名カナ"
        Me.c58001MSR050F010.Visible = False
        Me.c58001MSR050F010.Width = 145
        '
        'c06001MSR050F010
        '
        Me.c06001MSR050F010.DataPropertyName = "GENDER_NM"
        Me.c06001MSR050F010.HeaderText = "性"
        Me.c06001MSR050F010.Name = "c06001MSR050F010"
        Me.c06001MSR050F010.ReadOnly = True
        Me.c06001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06001MSR050F010.ToolTipText = "性"
        Me.c06001MSR050F010.Width = 30
        '
        'c07001MSR050F010
        '
        Me.c07001MSR050F010.DataPropertyName = "BIRTH_DT"
        Me.c07001MSR050F010.HeaderText = "生年月日"
        Me.c07001MSR050F010.Name = "c07001MSR050F010"
        Me.c07001MSR050F010.ReadOnly = True
        Me.c07001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07001MSR050F010.ToolTipText = "生年月日"
        Me.c07001MSR050F010.Visible = False
        Me.c07001MSR050F010.Width = 95
        '
        'c08001MSR050F010
        '
        Me.c08001MSR050F010.DataPropertyName = "FIRSTHSPVST_DT"
        Me.c08001MSR050F010.HeaderText = "初回来院日"
        Me.c08001MSR050F010.Name = "c08001MSR050F010"
        Me.c08001MSR050F010.ReadOnly = True
        Me.c08001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08001MSR050F010.ToolTipText = "初回来院日"
        Me.c08001MSR050F010.Visible = False
        Me.c08001MSR050F010.Width = 95
        '
        'c09001MSR050F010
        '
        Me.c09001MSR050F010.DataPropertyName = "LASTHSPVST_DT"
        Me.c09001MSR050F010.HeaderText = "最終来院日"
        Me.c09001MSR050F010.Name = "c09001MSR050F010"
        Me.c09001MSR050F010.ReadOnly = True
        Me.c09001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09001MSR050F010.ToolTipText = "最終来院日"
        Me.c09001MSR050F010.Visible = False
        Me.c09001MSR050F010.Width = 95
        '
        'c10001MSR050F010
        '
        Me.c10001MSR050F010.DataPropertyName = "LASTLEFTHSP_DT"
        Me.c10001MSR050F010.HeaderText = "最終退院日"
        Me.c10001MSR050F010.Name = "c10001MSR050F010"
        Me.c10001MSR050F010.ReadOnly = True
        Me.c10001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10001MSR050F010.ToolTipText = "最終退院日"
        Me.c10001MSR050F010.Visible = False
        Me.c10001MSR050F010.Width = 95
        '
        'c11001MSR050F010
        '
        Me.c11001MSR050F010.DataPropertyName = "NEW_AREA_RNM"
        Me.c11001MSR050F010.HeaderText = "診療圏"
        Me.c11001MSR050F010.Name = "c11001MSR050F010"
        Me.c11001MSR050F010.ReadOnly = True
        Me.c11001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11001MSR050F010.ToolTipText = "診療圏"
        Me.c11001MSR050F010.Visible = False
        Me.c11001MSR050F010.Width = 65
        '
        'c12001MSR050F010
        '
        Me.c12001MSR050F010.DataPropertyName = "DEATH_LCT_RNM"
        Me.c12001MSR050F010.HeaderText = "死亡場所"
        Me.c12001MSR050F010.Name = "c12001MSR050F010"
        Me.c12001MSR050F010.ReadOnly = True
        Me.c12001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12001MSR050F010.ToolTipText = "死亡場所"
        Me.c12001MSR050F010.Visible = False
        Me.c12001MSR050F010.Width = 80
        '
        'c13001MSR050F010
        '
        Me.c13001MSR050F010.DataPropertyName = "DEATH_DT"
        Me.c13001MSR050F010.HeaderText = "死亡日"
        Me.c13001MSR050F010.Name = "c13001MSR050F010"
        Me.c13001MSR050F010.ReadOnly = True
        Me.c13001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13001MSR050F010.ToolTipText = "死亡日"
        Me.c13001MSR050F010.Visible = False
        Me.c13001MSR050F010.Width = 95
        '
        'c14001MSR050F010
        '
        Me.c14001MSR050F010.DataPropertyName = "DEATH_AGE"
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle64.Format = "N0"
        DataGridViewCellStyle64.NullValue = Nothing
        Me.c14001MSR050F010.DefaultCellStyle = DataGridViewCellStyle64
        Me.c14001MSR050F010.HeaderText = "死年齢"
        Me.c14001MSR050F010.Name = "c14001MSR050F010"
        Me.c14001MSR050F010.ReadOnly = True
        Me.c14001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14001MSR050F010.ToolTipText = "死年齢"
        Me.c14001MSR050F010.Visible = False
        Me.c14001MSR050F010.Width = 65
        '
        'c15001MSR050F010
        '
        Me.c15001MSR050F010.DataPropertyName = "DEATH_DIV_RNM"
        Me.c15001MSR050F010.HeaderText = "死亡区分"
        Me.c15001MSR050F010.Name = "c15001MSR050F010"
        Me.c15001MSR050F010.ReadOnly = True
        Me.c15001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15001MSR050F010.ToolTipText = "死亡区分"
        Me.c15001MSR050F010.Visible = False
        Me.c15001MSR050F010.Width = 80
        '
        'c16001MSR050F010
        '
        Me.c16001MSR050F010.DataPropertyName = "AFTER_OPE_DEATH_DIV_RNM"
        Me.c16001MSR050F010.HeaderText = "術後死亡"
        Me.c16001MSR050F010.Name = "c16001MSR050F010"
        Me.c16001MSR050F010.ReadOnly = True
        Me.c16001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c16001MSR050F010.ToolTipText = "術後死亡"
        Me.c16001MSR050F010.Visible = False
        Me.c16001MSR050F010.Width = 80
        '
        'c17001MSR050F010
        '
        Me.c17001MSR050F010.DataPropertyName = "AUTOPSY_CHK_NM"
        Me.c17001MSR050F010.HeaderText = "剖検"
        Me.c17001MSR050F010.Name = "c17001MSR050F010"
        Me.c17001MSR050F010.ReadOnly = True
        Me.c17001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c17001MSR050F010.ToolTipText = "剖検"
        Me.c17001MSR050F010.Visible = False
        Me.c17001MSR050F010.Width = 45
        '
        'c18001MSR050F010
        '
        Me.c18001MSR050F010.DataPropertyName = "HSP_DT"
        Me.c18001MSR050F010.HeaderText = "入院日"
        Me.c18001MSR050F010.Name = "c18001MSR050F010"
        Me.c18001MSR050F010.ReadOnly = True
        Me.c18001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c18001MSR050F010.ToolTipText = "入院日"
        Me.c18001MSR050F010.Visible = False
        Me.c18001MSR050F010.Width = 95
        '
        'c19001MSR050F010
        '
        Me.c19001MSR050F010.DataPropertyName = "OUT_HSP_DT"
        Me.c19001MSR050F010.HeaderText = "退院日"
        Me.c19001MSR050F010.Name = "c19001MSR050F010"
        Me.c19001MSR050F010.ReadOnly = True
        Me.c19001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c19001MSR050F010.ToolTipText = "退院日"
        Me.c19001MSR050F010.Visible = False
        Me.c19001MSR050F010.Width = 95
        '
        'c20001MSR050F010
        '
        Me.c20001MSR050F010.DataPropertyName = "HSP_FLG_NM"
        Me.c20001MSR050F010.HeaderText = "入"
        Me.c20001MSR050F010.Name = "c20001MSR050F010"
        Me.c20001MSR050F010.ReadOnly = True
        Me.c20001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c20001MSR050F010.ToolTipText = "入院"
        Me.c20001MSR050F010.Visible = False
        Me.c20001MSR050F010.Width = 30
        '
        'c21001MSR050F010
        '
        Me.c21001MSR050F010.DataPropertyName = "OUT_HSP_FLG_NM"
        Me.c21001MSR050F010.HeaderText = "退"
        Me.c21001MSR050F010.Name = "c21001MSR050F010"
        Me.c21001MSR050F010.ReadOnly = True
        Me.c21001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c21001MSR050F010.ToolTipText = "退院"
        Me.c21001MSR050F010.Visible = False
        Me.c21001MSR050F010.Width = 30
        '
        'c22001MSR050F010
        '
        Me.c22001MSR050F010.DataPropertyName = "MAIN_DPM_FLG_NM"
        Me.c22001MSR050F010.HeaderText = "主"
        Me.c22001MSR050F010.Name = "c22001MSR050F010"
        Me.c22001MSR050F010.ReadOnly = True
        Me.c22001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c22001MSR050F010.ToolTipText = "主科"
        Me.c22001MSR050F010.Visible = False
        Me.c22001MSR050F010.Width = 30
        '
        'c23001MSR050F010
        '
        Me.c23001MSR050F010.DataPropertyName = "BYOREKI_NO"
        Me.c23001MSR050F010.HeaderText = "病歴番号"
        Me.c23001MSR050F010.Name = "c23001MSR050F010"
        Me.c23001MSR050F010.ReadOnly = True
        Me.c23001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c23001MSR050F010.ToolTipText = "病歴番号"
        Me.c23001MSR050F010.Width = 95
        '
        'c24001MSR050F010
        '
        Me.c24001MSR050F010.DataPropertyName = "DEPT_RNM"
        Me.c24001MSR050F010.HeaderText = "診療科"
        Me.c24001MSR050F010.Name = "c24001MSR050F010"
        Me.c24001MSR050F010.ReadOnly = True
        Me.c24001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c24001MSR050F010.ToolTipText = "診療科"
        Me.c24001MSR050F010.Width = 65
        '
        'c600001MSR050F010
        '
        Me.c600001MSR050F010.DataPropertyName = "DEPT_CD"
        Me.c600001MSR050F010.HeaderText = "科コード"
        Me.c600001MSR050F010.Name = "c600001MSR050F010"
        Me.c600001MSR050F010.ReadOnly = True
        Me.c600001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c600001MSR050F010.ToolTipText = "科コード"
        Me.c600001MSR050F010.Visible = False
        Me.c600001MSR050F010.Width = 50
        '
        'c610001MSR050F010
        '
        Me.c610001MSR050F010.DataPropertyName = "DEPT_DSPORDER"
        Me.c610001MSR050F010.HeaderText = "科表示順"
        Me.c610001MSR050F010.Name = "c610001MSR050F010"
        Me.c610001MSR050F010.ReadOnly = True
        Me.c610001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c610001MSR050F010.ToolTipText = "科表示順"
        Me.c610001MSR050F010.Visible = False
        Me.c610001MSR050F010.Width = 50
        '
        'c25001MSR050F010
        '
        Me.c25001MSR050F010.DataPropertyName = "WARD_RNM"
        Me.c25001MSR050F010.HeaderText = "病棟"
        Me.c25001MSR050F010.Name = "c25001MSR050F010"
        Me.c25001MSR050F010.ReadOnly = True
        Me.c25001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c25001MSR050F010.ToolTipText = "病棟"
        Me.c25001MSR050F010.Width = 65
        '
        'c26001MSR050F010
        '
        Me.c26001MSR050F010.DataPropertyName = "C_STAFF_NM"
        Me.c26001MSR050F010.HeaderText = "医師"
        Me.c26001MSR050F010.Name = "c26001MSR050F010"
        Me.c26001MSR050F010.ReadOnly = True
        Me.c26001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c26001MSR050F010.ToolTipText = "医師"
        Me.c26001MSR050F010.Width = 95
        '
        'c27001MSR050F010
        '
        Me.c27001MSR050F010.DataPropertyName = "AREA_RNM"
        Me.c27001MSR050F010.HeaderText = "診療圏"
        Me.c27001MSR050F010.Name = "c27001MSR050F010"
        Me.c27001MSR050F010.ReadOnly = True
        Me.c27001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c27001MSR050F010.ToolTipText = "診療圏"
        Me.c27001MSR050F010.Visible = False
        Me.c27001MSR050F010.Width = 65
        '
        'c28001MSR050F010
        '
        Me.c28001MSR050F010.DataPropertyName = "START_DT"
        Me.c28001MSR050F010.HeaderText = "開始日"
        Me.c28001MSR050F010.Name = "c28001MSR050F010"
        Me.c28001MSR050F010.ReadOnly = True
        Me.c28001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c28001MSR050F010.ToolTipText = "開始日"
        Me.c28001MSR050F010.Width = 95
        '
        'c29001MSR050F010
        '
        Me.c29001MSR050F010.DataPropertyName = "START_AGE"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c29001MSR050F010.DefaultCellStyle = DataGridViewCellStyle59
        Me.c29001MSR050F010.HeaderText = "始年齢"
        Me.c29001MSR050F010.Name = "c29001MSR050F010"
        Me.c29001MSR050F010.ReadOnly = True
        Me.c29001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c29001MSR050F010.ToolTipText = "始年齢"
        Me.c29001MSR050F010.Visible = False
        Me.c29001MSR050F010.Width = 65
        '
        'c30001MSR050F010
        '
        Me.c30001MSR050F010.DataPropertyName = "HSP_CNL_RNM"
        Me.c30001MSR050F010.HeaderText = "始経路"
        Me.c30001MSR050F010.Name = "c30001MSR050F010"
        Me.c30001MSR050F010.ReadOnly = True
        Me.c30001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c30001MSR050F010.ToolTipText = "始経路"
        Me.c30001MSR050F010.Visible = False
        Me.c30001MSR050F010.Width = 65
        '
        'c31001MSR050F010
        '
        Me.c31001MSR050F010.DataPropertyName = "PLAN_EMERGENCY_NM"
        Me.c31001MSR050F010.HeaderText = "緊急"
        Me.c31001MSR050F010.Name = "c31001MSR050F010"
        Me.c31001MSR050F010.ReadOnly = True
        Me.c31001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c31001MSR050F010.ToolTipText = "緊急"
        Me.c31001MSR050F010.Visible = False
        Me.c31001MSR050F010.Width = 45
        '
        'c32001MSR050F010
        '
        Me.c32001MSR050F010.DataPropertyName = "TIME_OUT_FLG_NM"
        Me.c32001MSR050F010.HeaderText = "外"
        Me.c32001MSR050F010.Name = "c32001MSR050F010"
        Me.c32001MSR050F010.ReadOnly = True
        Me.c32001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c32001MSR050F010.ToolTipText = "時間外"
        Me.c32001MSR050F010.Visible = False
        Me.c32001MSR050F010.Width = 30
        '
        'c33001MSR050F010
        '
        Me.c33001MSR050F010.DataPropertyName = "TAKE_AMBULANCE_CHK_NM"
        Me.c33001MSR050F010.HeaderText = "救急車"
        Me.c33001MSR050F010.Name = "c33001MSR050F010"
        Me.c33001MSR050F010.ReadOnly = True
        Me.c33001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c33001MSR050F010.ToolTipText = "救急車"
        Me.c33001MSR050F010.Visible = False
        Me.c33001MSR050F010.Width = 65
        '
        'c34001MSR050F010
        '
        Me.c34001MSR050F010.DataPropertyName = "HSP_AIM_RNM"
        Me.c34001MSR050F010.HeaderText = "入目的"
        Me.c34001MSR050F010.Name = "c34001MSR050F010"
        Me.c34001MSR050F010.ReadOnly = True
        Me.c34001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c34001MSR050F010.ToolTipText = "入目的"
        Me.c34001MSR050F010.Visible = False
        Me.c34001MSR050F010.Width = 65
        '
        'c35001MSR050F010
        '
        Me.c35001MSR050F010.DataPropertyName = "END_DT"
        Me.c35001MSR050F010.HeaderText = "終了日"
        Me.c35001MSR050F010.Name = "c35001MSR050F010"
        Me.c35001MSR050F010.ReadOnly = True
        Me.c35001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c35001MSR050F010.ToolTipText = "終了日"
        Me.c35001MSR050F010.Width = 95
        '
        'c36001MSR050F010
        '
        Me.c36001MSR050F010.DataPropertyName = "END_AGE"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c36001MSR050F010.DefaultCellStyle = DataGridViewCellStyle60
        Me.c36001MSR050F010.HeaderText = "終年齢"
        Me.c36001MSR050F010.Name = "c36001MSR050F010"
        Me.c36001MSR050F010.ReadOnly = True
        Me.c36001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c36001MSR050F010.ToolTipText = "終年齢"
        Me.c36001MSR050F010.Width = 65
        '
        'c37001MSR050F010
        '
        Me.c37001MSR050F010.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c37001MSR050F010.HeaderText = "終経路"
        Me.c37001MSR050F010.Name = "c37001MSR050F010"
        Me.c37001MSR050F010.ReadOnly = True
        Me.c37001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c37001MSR050F010.ToolTipText = "終経路"
        Me.c37001MSR050F010.Width = 65
        '
        'c38001MSR050F010
        '
        Me.c38001MSR050F010.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c38001MSR050F010.HeaderText = "終転帰"
        Me.c38001MSR050F010.Name = "c38001MSR050F010"
        Me.c38001MSR050F010.ReadOnly = True
        Me.c38001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c38001MSR050F010.ToolTipText = "終転帰"
        Me.c38001MSR050F010.Width = 65
        '
        'c39001MSR050F010
        '
        Me.c39001MSR050F010.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle61.Format = "N0"
        DataGridViewCellStyle61.NullValue = Nothing
        Me.c39001MSR050F010.DefaultCellStyle = DataGridViewCellStyle61
        Me.c39001MSR050F010.HeaderText = "科日数"
        Me.c39001MSR050F010.Name = "c39001MSR050F010"
        Me.c39001MSR050F010.ReadOnly = True
        Me.c39001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c39001MSR050F010.ToolTipText = "科日数"
        Me.c39001MSR050F010.Width = 65
        '
        'c40001MSR050F010
        '
        Me.c40001MSR050F010.DataPropertyName = "HSP_FORM_RNM"
        Me.c40001MSR050F010.HeaderText = "入形態"
        Me.c40001MSR050F010.Name = "c40001MSR050F010"
        Me.c40001MSR050F010.ReadOnly = True
        Me.c40001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c40001MSR050F010.ToolTipText = "入形態"
        Me.c40001MSR050F010.Visible = False
        Me.c40001MSR050F010.Width = 65
        '
        'c41001MSR050F010
        '
        Me.c41001MSR050F010.DataPropertyName = "TOTAL_MED_COST"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle57.Format = "N0"
        DataGridViewCellStyle57.NullValue = Nothing
        Me.c41001MSR050F010.DefaultCellStyle = DataGridViewCellStyle57
        Me.c41001MSR050F010.HeaderText = "医療費"
        Me.c41001MSR050F010.Name = "c41001MSR050F010"
        Me.c41001MSR050F010.ReadOnly = True
        Me.c41001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c41001MSR050F010.ToolTipText = "医療費"
        Me.c41001MSR050F010.Visible = False
        Me.c41001MSR050F010.Width = 120
        '
        'c42001MSR050F010
        '
        Me.c42001MSR050F010.DataPropertyName = "BLOOD_TRAN_CHK_NM"
        Me.c42001MSR050F010.HeaderText = "輸血"
        Me.c42001MSR050F010.Name = "c42001MSR050F010"
        Me.c42001MSR050F010.ReadOnly = True
        Me.c42001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c42001MSR050F010.ToolTipText = "輸血"
        Me.c42001MSR050F010.Visible = False
        Me.c42001MSR050F010.Width = 45
        '
        'c43001MSR050F010
        '
        Me.c43001MSR050F010.DataPropertyName = "OPE_CHK_NM"
        Me.c43001MSR050F010.HeaderText = "手術"
        Me.c43001MSR050F010.Name = "c43001MSR050F010"
        Me.c43001MSR050F010.ReadOnly = True
        Me.c43001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c43001MSR050F010.ToolTipText = "手術"
        Me.c43001MSR050F010.Visible = False
        Me.c43001MSR050F010.Width = 45
        '
        'c44001MSR050F010
        '
        Me.c44001MSR050F010.DataPropertyName = "CLINICAL_TRIAL_CHK_NM"
        Me.c44001MSR050F010.HeaderText = "治験"
        Me.c44001MSR050F010.Name = "c44001MSR050F010"
        Me.c44001MSR050F010.ReadOnly = True
        Me.c44001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c44001MSR050F010.ToolTipText = "治験"
        Me.c44001MSR050F010.Visible = False
        Me.c44001MSR050F010.Width = 45
        '
        'c45001MSR050F010
        '
        Me.c45001MSR050F010.DataPropertyName = "HSP_INFECTION_CHK_NM"
        Me.c45001MSR050F010.HeaderText = "感染"
        Me.c45001MSR050F010.Name = "c45001MSR050F010"
        Me.c45001MSR050F010.ReadOnly = True
        Me.c45001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c45001MSR050F010.ToolTipText = "感染"
        Me.c45001MSR050F010.Visible = False
        Me.c45001MSR050F010.Width = 45
        '
        'c46001MSR050F010
        '
        Me.c46001MSR050F010.DataPropertyName = "OTHER_DEPT_CHK_NM"
        Me.c46001MSR050F010.HeaderText = "対診"
        Me.c46001MSR050F010.Name = "c46001MSR050F010"
        Me.c46001MSR050F010.ReadOnly = True
        Me.c46001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c46001MSR050F010.ToolTipText = "対診"
        Me.c46001MSR050F010.Visible = False
        Me.c46001MSR050F010.Width = 45
        '
        'c47001MSR050F010
        '
        Me.c47001MSR050F010.DataPropertyName = "FIRST_DIAGNOSIS_DT"
        Me.c47001MSR050F010.HeaderText = "初診日"
        Me.c47001MSR050F010.Name = "c47001MSR050F010"
        Me.c47001MSR050F010.ReadOnly = True
        Me.c47001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c47001MSR050F010.ToolTipText = "初診日"
        Me.c47001MSR050F010.Visible = False
        Me.c47001MSR050F010.Width = 95
        '
        'c48001MSR050F010
        '
        Me.c48001MSR050F010.DataPropertyName = "INTRODUCTION_CHK_NM"
        Me.c48001MSR050F010.HeaderText = "紹介状"
        Me.c48001MSR050F010.Name = "c48001MSR050F010"
        Me.c48001MSR050F010.ReadOnly = True
        Me.c48001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c48001MSR050F010.ToolTipText = "紹介状"
        Me.c48001MSR050F010.Visible = False
        Me.c48001MSR050F010.Width = 65
        '
        'c49001MSR050F010
        '
        Me.c49001MSR050F010.DataPropertyName = "INTRODUCED_NM"
        Me.c49001MSR050F010.HeaderText = "紹介元名"
        Me.c49001MSR050F010.Name = "c49001MSR050F010"
        Me.c49001MSR050F010.ReadOnly = True
        Me.c49001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c49001MSR050F010.ToolTipText = "紹介元名"
        Me.c49001MSR050F010.Visible = False
        Me.c49001MSR050F010.Width = 300
        '
        'c50001MSR050F010
        '
        Me.c50001MSR050F010.DataPropertyName = "REFERENCE_NM"
        Me.c50001MSR050F010.HeaderText = "紹介先名"
        Me.c50001MSR050F010.Name = "c50001MSR050F010"
        Me.c50001MSR050F010.ReadOnly = True
        Me.c50001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c50001MSR050F010.ToolTipText = "紹介先名"
        Me.c50001MSR050F010.Visible = False
        Me.c50001MSR050F010.Width = 300
        '
        'c51001MSR050F010
        '
        Me.c51001MSR050F010.DataPropertyName = "C_JOB_RNM"
        Me.c51001MSR050F010.HeaderText = "現職"
        Me.c51001MSR050F010.Name = "c51001MSR050F010"
        Me.c51001MSR050F010.ReadOnly = True
        Me.c51001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c51001MSR050F010.ToolTipText = "現職"
        Me.c51001MSR050F010.Visible = False
        Me.c51001MSR050F010.Width = 65
        '
        'c52001MSR050F010
        '
        Me.c52001MSR050F010.DataPropertyName = "P_JOB_RNM"
        Me.c52001MSR050F010.HeaderText = "既職"
        Me.c52001MSR050F010.Name = "c52001MSR050F010"
        Me.c52001MSR050F010.ReadOnly = True
        Me.c52001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c52001MSR050F010.ToolTipText = "既職"
        Me.c52001MSR050F010.Visible = False
        Me.c52001MSR050F010.Width = 65
        '
        'c53001MSR050F010
        '
        Me.c53001MSR050F010.DataPropertyName = "DPC_CD"
        Me.c53001MSR050F010.HeaderText = "ＤＰＣ"
        Me.c53001MSR050F010.Name = "c53001MSR050F010"
        Me.c53001MSR050F010.ReadOnly = True
        Me.c53001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c53001MSR050F010.ToolTipText = "ＤＰＣ"
        Me.c53001MSR050F010.Visible = False
        Me.c53001MSR050F010.Width = 170
        '
        'c54001MSR050F010
        '
        Me.c54001MSR050F010.DataPropertyName = "REMARKS"
        Me.c54001MSR050F010.HeaderText = "備考"
        Me.c54001MSR050F010.Name = "c54001MSR050F010"
        Me.c54001MSR050F010.ReadOnly = True
        Me.c54001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c54001MSR050F010.ToolTipText = "備考"
        Me.c54001MSR050F010.Visible = False
        Me.c54001MSR050F010.Width = 200
        '
        'c55001MSR050F010
        '
        Me.c55001MSR050F010.DataPropertyName = "COMMENT"
        Me.c55001MSR050F010.HeaderText = "科歴コメント"
        Me.c55001MSR050F010.Name = "c55001MSR050F010"
        Me.c55001MSR050F010.ReadOnly = True
        Me.c55001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c55001MSR050F010.ToolTipText = "科歴コメント"
        Me.c55001MSR050F010.Visible = False
        Me.c55001MSR050F010.Width = 200
        '
        'c56001MSR050F010
        '
        Me.c56001MSR050F010.DataPropertyName = "REG_STATUS_RNM"
        Me.c56001MSR050F010.HeaderText = "登録状況"
        Me.c56001MSR050F010.Name = "c56001MSR050F010"
        Me.c56001MSR050F010.ReadOnly = True
        Me.c56001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c56001MSR050F010.ToolTipText = "登録状況"
        Me.c56001MSR050F010.Visible = False
        Me.c56001MSR050F010.Width = 80
        '
        'c57001MSR050F010
        '
        Me.c57001MSR050F010.DataPropertyName = "REG_FINISHED_DT"
        Me.c57001MSR050F010.HeaderText = "登録完了日"
        Me.c57001MSR050F010.Name = "c57001MSR050F010"
        Me.c57001MSR050F010.ReadOnly = True
        Me.c57001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c57001MSR050F010.ToolTipText = "登録完了日"
        Me.c57001MSR050F010.Visible = False
        Me.c57001MSR050F010.Width = 95
        '
        'c59001MSR050F010
        '
        Me.c59001MSR050F010.DataPropertyName = "RECORD_MNGSTATUS_CD"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c59001MSR050F010.DefaultCellStyle = DataGridViewCellStyle62
        Me.c59001MSR050F010.HeaderText = "診療録管理状況"
        Me.c59001MSR050F010.Name = "c59001MSR050F010"
        Me.c59001MSR050F010.ReadOnly = True
        Me.c59001MSR050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c59001MSR050F010.ToolTipText = "診療録管理状況"
        Me.c59001MSR050F010.Visible = False
        '
        'MSR050F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1189, 683)
        Me.Controls.Add(Me.dgv001MSR050F010)
        Me.Name = "MSR050F010"
        Me.Text = "科歴情報一覧"
        Me.Title = "科 歴 情 報 一 覧"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F020, 0)
        Me.Controls.SetChildIndex(Me.dgv001MSR050F010, 0)
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        CType(Me.dgv001MSR050F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv001MSR050F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01001MSR050F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c02001MSR050F010 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents c03001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c58001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c17001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c18001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c19001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c20001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c21001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c22001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c23001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c24001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c600001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c610001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c25001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c26001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c27001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c28001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c29001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c30001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c31001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c32001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c33001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c34001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c35001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c36001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c37001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c38001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c39001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c40001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c41001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c42001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c43001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c44001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c45001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c46001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c47001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c48001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c49001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c50001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c51001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c52001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c53001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c54001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c55001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c56001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c57001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c59001MSR050F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
