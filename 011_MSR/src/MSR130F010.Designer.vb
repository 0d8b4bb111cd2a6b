<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR130F010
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001MSR130F010 = New System.Windows.Forms.DataGridView()
        Me.c01001MSR130F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02001MSR130F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c03001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c80001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c18001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c19001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c20001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c21001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c22001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c23001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c24001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c25001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c26001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c27001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c28001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c29001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c30001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c31001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c32001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c33001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c34001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c35001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c36001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c37001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c38001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c39001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c40001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c41001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c42001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c43001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c44001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c45001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c46001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c47001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c48001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c49001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c50001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c51001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c52001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c53001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c54001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c55001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c56001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c57001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c58001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c59001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c60001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c61001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c62001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c63001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c64001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c65001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c66001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c67001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c68001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c69001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c70001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c71001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c72001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c73001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c74001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c75001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c76001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c77001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c78001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c79001MSR130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MSR000F020.SuspendLayout()
        CType(Me.dgv001MSR130F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005MSR000F020
        '
        Me.btn005MSR000F020.Location = New System.Drawing.Point(1090, 8)
        '
        'btn008MSR000F020
        '
        Me.btn008MSR000F020.Location = New System.Drawing.Point(820, 8)
        '
        'btn007MSR000F020
        '
        Me.btn007MSR000F020.Location = New System.Drawing.Point(910, 8)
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
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(337, 35)
        Me.lbl002MSR000F020.Text = "分 娩 児 情 報 一 覧"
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
        'dgv001MSR130F010
        '
        Me.dgv001MSR130F010.AllowUserToAddRows = False
        Me.dgv001MSR130F010.AllowUserToDeleteRows = False
        Me.dgv001MSR130F010.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR130F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001MSR130F010.ColumnHeadersHeight = 21
        Me.dgv001MSR130F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MSR130F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MSR130F010, Me.c02001MSR130F010, Me.c03001MSR130F010, Me.c04001MSR130F010, Me.c05001MSR130F010, Me.c80001MSR130F010, Me.c06001MSR130F010, Me.c07001MSR130F010, Me.c08001MSR130F010, Me.c09001MSR130F010, Me.c10001MSR130F010, Me.c11001MSR130F010, Me.c12001MSR130F010, Me.c13001MSR130F010, Me.c14001MSR130F010, Me.c15001MSR130F010, Me.c16001MSR130F010, Me.c17001MSR130F010, Me.c18001MSR130F010, Me.c19001MSR130F010, Me.c20001MSR130F010, Me.c21001MSR130F010, Me.c22001MSR130F010, Me.c23001MSR130F010, Me.c24001MSR130F010, Me.c25001MSR130F010, Me.c26001MSR130F010, Me.c27001MSR130F010, Me.c28001MSR130F010, Me.c29001MSR130F010, Me.c30001MSR130F010, Me.c31001MSR130F010, Me.c32001MSR130F010, Me.c33001MSR130F010, Me.c34001MSR130F010, Me.c35001MSR130F010, Me.c36001MSR130F010, Me.c37001MSR130F010, Me.c38001MSR130F010, Me.c39001MSR130F010, Me.c40001MSR130F010, Me.c41001MSR130F010, Me.c42001MSR130F010, Me.c43001MSR130F010, Me.c44001MSR130F010, Me.c45001MSR130F010, Me.c46001MSR130F010, Me.c47001MSR130F010, Me.c48001MSR130F010, Me.c49001MSR130F010, Me.c50001MSR130F010, Me.c51001MSR130F010, Me.c52001MSR130F010, Me.c53001MSR130F010, Me.c54001MSR130F010, Me.c55001MSR130F010, Me.c56001MSR130F010, Me.c57001MSR130F010, Me.c58001MSR130F010, Me.c59001MSR130F010, Me.c60001MSR130F010, Me.c61001MSR130F010, Me.c62001MSR130F010, Me.c63001MSR130F010, Me.c64001MSR130F010, Me.c65001MSR130F010, Me.c66001MSR130F010, Me.c67001MSR130F010, Me.c68001MSR130F010, Me.c69001MSR130F010, Me.c70001MSR130F010, Me.c71001MSR130F010, Me.c72001MSR130F010, Me.c73001MSR130F010, Me.c74001MSR130F010, Me.c75001MSR130F010, Me.c76001MSR130F010, Me.c77001MSR130F010, Me.c78001MSR130F010, Me.c79001MSR130F010})
        Me.dgv001MSR130F010.EnableHeadersVisualStyles = False
        Me.dgv001MSR130F010.Location = New System.Drawing.Point(2, 82)
        Me.dgv001MSR130F010.MultiSelect = False
        Me.dgv001MSR130F010.Name = "dgv001MSR130F010"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR130F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv001MSR130F010.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR130F010.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv001MSR130F010.RowTemplate.Height = 21
        Me.dgv001MSR130F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MSR130F010.Size = New System.Drawing.Size(1270, 573)
        Me.dgv001MSR130F010.TabIndex = 2
        '
        'c01001MSR130F010
        '
        Me.c01001MSR130F010.DataPropertyName = "SELECTED"
        Me.c01001MSR130F010.FalseValue = "0"
        Me.c01001MSR130F010.Frozen = True
        Me.c01001MSR130F010.HeaderText = ""
        Me.c01001MSR130F010.Name = "c01001MSR130F010"
        Me.c01001MSR130F010.TrueValue = "1"
        Me.c01001MSR130F010.Width = 25
        '
        'c02001MSR130F010
        '
        Me.c02001MSR130F010.DataPropertyName = "PATIENT_NO"
        Me.c02001MSR130F010.Frozen = True
        Me.c02001MSR130F010.HeaderText = "患者番号"
        Me.c02001MSR130F010.Name = "c02001MSR130F010"
        Me.c02001MSR130F010.ReadOnly = True
        Me.c02001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02001MSR130F010.ToolTipText = "患者番号"
        Me.c02001MSR130F010.Width = 95
        '
        'c03001MSR130F010
        '
        Me.c03001MSR130F010.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.c03001MSR130F010.DefaultCellStyle = DataGridViewCellStyle4
        Me.c03001MSR130F010.HeaderText = "入番"
        Me.c03001MSR130F010.Name = "c03001MSR130F010"
        Me.c03001MSR130F010.ReadOnly = True
        Me.c03001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03001MSR130F010.ToolTipText = "入番"
        Me.c03001MSR130F010.Width = 50
        '
        'c04001MSR130F010
        '
        Me.c04001MSR130F010.DataPropertyName = "CH_NO"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        Me.c04001MSR130F010.DefaultCellStyle = DataGridViewCellStyle5
        Me.c04001MSR130F010.HeaderText = "科番"
        Me.c04001MSR130F010.Name = "c04001MSR130F010"
        Me.c04001MSR130F010.ReadOnly = True
        Me.c04001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04001MSR130F010.ToolTipText = "科番"
        Me.c04001MSR130F010.Width = 50
        '
        'c05001MSR130F010
        '
        Me.c05001MSR130F010.DataPropertyName = "PATIENT_NM"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c05001MSR130F010.DefaultCellStyle = DataGridViewCellStyle6
        Me.c05001MSR130F010.HeaderText = "氏名"
        Me.c05001MSR130F010.Name = "c05001MSR130F010"
        Me.c05001MSR130F010.ReadOnly = True
        Me.c05001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05001MSR130F010.ToolTipText = "氏名"
        Me.c05001MSR130F010.Width = 145
        '
        'c80001MSR130F010
        '
        Me.c80001MSR130F010.DataPropertyName = "PATIENT_KNM"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c80001MSR130F010.DefaultCellStyle = DataGridViewCellStyle7
        Me.c80001MSR130F010.HeaderText = "カナ"
        Me.c80001MSR130F010.Name = "c80001MSR130F010"
        Me.c80001MSR130F010.ReadOnly = True
        Me.c80001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c80001MSR130F010.ToolTipText = "氏名カナ"
        Me.c80001MSR130F010.Visible = False
        Me.c80001MSR130F010.Width = 145
        '
        'c06001MSR130F010
        '
        Me.c06001MSR130F010.DataPropertyName = "GENDER_NM"
        Me.c06001MSR130F010.HeaderText = "性"
        Me.c06001MSR130F010.Name = "c06001MSR130F010"
        Me.c06001MSR130F010.ReadOnly = True
        Me.c06001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06001MSR130F010.ToolTipText = "性"
        Me.c06001MSR130F010.Visible = False
        Me.c06001MSR130F010.Width = 30
        '
        'c07001MSR130F010
        '
        Me.c07001MSR130F010.DataPropertyName = "BIRTH_DT"
        Me.c07001MSR130F010.HeaderText = "生年月日"
        Me.c07001MSR130F010.Name = "c07001MSR130F010"
        Me.c07001MSR130F010.ReadOnly = True
        Me.c07001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07001MSR130F010.ToolTipText = "生年月日"
        Me.c07001MSR130F010.Visible = False
        Me.c07001MSR130F010.Width = 95
        '
        'c08001MSR130F010
        '
        Me.c08001MSR130F010.DataPropertyName = "FIRSTHSPVST_DT"
        Me.c08001MSR130F010.HeaderText = "初回来院日"
        Me.c08001MSR130F010.Name = "c08001MSR130F010"
        Me.c08001MSR130F010.ReadOnly = True
        Me.c08001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08001MSR130F010.ToolTipText = "初回来院日"
        Me.c08001MSR130F010.Visible = False
        Me.c08001MSR130F010.Width = 95
        '
        'c09001MSR130F010
        '
        Me.c09001MSR130F010.DataPropertyName = "LASTHSPVST_DT"
        Me.c09001MSR130F010.HeaderText = "最終来院日"
        Me.c09001MSR130F010.Name = "c09001MSR130F010"
        Me.c09001MSR130F010.ReadOnly = True
        Me.c09001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09001MSR130F010.ToolTipText = "最終来院日"
        Me.c09001MSR130F010.Visible = False
        Me.c09001MSR130F010.Width = 95
        '
        'c10001MSR130F010
        '
        Me.c10001MSR130F010.DataPropertyName = "LASTLEFTHSP_DT"
        Me.c10001MSR130F010.HeaderText = "最終退院日"
        Me.c10001MSR130F010.Name = "c10001MSR130F010"
        Me.c10001MSR130F010.ReadOnly = True
        Me.c10001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10001MSR130F010.ToolTipText = "最終退院日"
        Me.c10001MSR130F010.Visible = False
        Me.c10001MSR130F010.Width = 95
        '
        'c11001MSR130F010
        '
        Me.c11001MSR130F010.DataPropertyName = "NEW_AREA_RNM"
        Me.c11001MSR130F010.HeaderText = "診療圏"
        Me.c11001MSR130F010.Name = "c11001MSR130F010"
        Me.c11001MSR130F010.ReadOnly = True
        Me.c11001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11001MSR130F010.ToolTipText = "診療圏"
        Me.c11001MSR130F010.Visible = False
        Me.c11001MSR130F010.Width = 65
        '
        'c12001MSR130F010
        '
        Me.c12001MSR130F010.DataPropertyName = "DEATH_LCT_RNM"
        Me.c12001MSR130F010.HeaderText = "死亡場所"
        Me.c12001MSR130F010.Name = "c12001MSR130F010"
        Me.c12001MSR130F010.ReadOnly = True
        Me.c12001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12001MSR130F010.ToolTipText = "死亡場所"
        Me.c12001MSR130F010.Visible = False
        Me.c12001MSR130F010.Width = 80
        '
        'c13001MSR130F010
        '
        Me.c13001MSR130F010.DataPropertyName = "DEATH_DT"
        Me.c13001MSR130F010.HeaderText = "死亡日"
        Me.c13001MSR130F010.Name = "c13001MSR130F010"
        Me.c13001MSR130F010.ReadOnly = True
        Me.c13001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13001MSR130F010.ToolTipText = "死亡日"
        Me.c13001MSR130F010.Visible = False
        Me.c13001MSR130F010.Width = 95
        '
        'c14001MSR130F010
        '
        Me.c14001MSR130F010.DataPropertyName = "DEATH_AGE"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.c14001MSR130F010.DefaultCellStyle = DataGridViewCellStyle8
        Me.c14001MSR130F010.HeaderText = "死年齢"
        Me.c14001MSR130F010.Name = "c14001MSR130F010"
        Me.c14001MSR130F010.ReadOnly = True
        Me.c14001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14001MSR130F010.ToolTipText = "死年齢"
        Me.c14001MSR130F010.Visible = False
        Me.c14001MSR130F010.Width = 65
        '
        'c15001MSR130F010
        '
        Me.c15001MSR130F010.DataPropertyName = "DEATH_DIV_RNM"
        Me.c15001MSR130F010.HeaderText = "死亡区分"
        Me.c15001MSR130F010.Name = "c15001MSR130F010"
        Me.c15001MSR130F010.ReadOnly = True
        Me.c15001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15001MSR130F010.ToolTipText = "死亡区分"
        Me.c15001MSR130F010.Visible = False
        Me.c15001MSR130F010.Width = 80
        '
        'c16001MSR130F010
        '
        Me.c16001MSR130F010.DataPropertyName = "AFTER_OPE_DEATH_DIV_RNM"
        Me.c16001MSR130F010.HeaderText = "術後死亡"
        Me.c16001MSR130F010.Name = "c16001MSR130F010"
        Me.c16001MSR130F010.ReadOnly = True
        Me.c16001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c16001MSR130F010.ToolTipText = "術後死亡"
        Me.c16001MSR130F010.Visible = False
        Me.c16001MSR130F010.Width = 80
        '
        'c17001MSR130F010
        '
        Me.c17001MSR130F010.DataPropertyName = "AUTOPSY_CHK_NM"
        Me.c17001MSR130F010.HeaderText = "剖検"
        Me.c17001MSR130F010.Name = "c17001MSR130F010"
        Me.c17001MSR130F010.ReadOnly = True
        Me.c17001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c17001MSR130F010.ToolTipText = "剖検"
        Me.c17001MSR130F010.Visible = False
        Me.c17001MSR130F010.Width = 45
        '
        'c18001MSR130F010
        '
        Me.c18001MSR130F010.DataPropertyName = "HSP_DT"
        Me.c18001MSR130F010.HeaderText = "入院日"
        Me.c18001MSR130F010.Name = "c18001MSR130F010"
        Me.c18001MSR130F010.ReadOnly = True
        Me.c18001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c18001MSR130F010.ToolTipText = "入院日"
        Me.c18001MSR130F010.Visible = False
        Me.c18001MSR130F010.Width = 95
        '
        'c19001MSR130F010
        '
        Me.c19001MSR130F010.DataPropertyName = "OUT_HSP_DT"
        Me.c19001MSR130F010.HeaderText = "退院日"
        Me.c19001MSR130F010.Name = "c19001MSR130F010"
        Me.c19001MSR130F010.ReadOnly = True
        Me.c19001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c19001MSR130F010.ToolTipText = "退院日"
        Me.c19001MSR130F010.Visible = False
        Me.c19001MSR130F010.Width = 95
        '
        'c20001MSR130F010
        '
        Me.c20001MSR130F010.DataPropertyName = "BYOREKI_NO"
        Me.c20001MSR130F010.HeaderText = "病歴番号"
        Me.c20001MSR130F010.Name = "c20001MSR130F010"
        Me.c20001MSR130F010.ReadOnly = True
        Me.c20001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c20001MSR130F010.ToolTipText = "病歴番号"
        Me.c20001MSR130F010.Width = 95
        '
        'c21001MSR130F010
        '
        Me.c21001MSR130F010.DataPropertyName = "DEPT_RNM"
        Me.c21001MSR130F010.HeaderText = "診療科"
        Me.c21001MSR130F010.Name = "c21001MSR130F010"
        Me.c21001MSR130F010.ReadOnly = True
        Me.c21001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c21001MSR130F010.ToolTipText = "診療科"
        Me.c21001MSR130F010.Visible = False
        Me.c21001MSR130F010.Width = 65
        '
        'c22001MSR130F010
        '
        Me.c22001MSR130F010.DataPropertyName = "WARD_RNM"
        Me.c22001MSR130F010.HeaderText = "病棟"
        Me.c22001MSR130F010.Name = "c22001MSR130F010"
        Me.c22001MSR130F010.ReadOnly = True
        Me.c22001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c22001MSR130F010.ToolTipText = "病棟"
        Me.c22001MSR130F010.Visible = False
        Me.c22001MSR130F010.Width = 65
        '
        'c23001MSR130F010
        '
        Me.c23001MSR130F010.DataPropertyName = "C_STAFF_NM"
        Me.c23001MSR130F010.HeaderText = "医師"
        Me.c23001MSR130F010.Name = "c23001MSR130F010"
        Me.c23001MSR130F010.ReadOnly = True
        Me.c23001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c23001MSR130F010.ToolTipText = "医師"
        Me.c23001MSR130F010.Visible = False
        Me.c23001MSR130F010.Width = 145
        '
        'c24001MSR130F010
        '
        Me.c24001MSR130F010.DataPropertyName = "START_DT"
        Me.c24001MSR130F010.HeaderText = "開始日"
        Me.c24001MSR130F010.Name = "c24001MSR130F010"
        Me.c24001MSR130F010.ReadOnly = True
        Me.c24001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c24001MSR130F010.ToolTipText = "開始日"
        Me.c24001MSR130F010.Visible = False
        Me.c24001MSR130F010.Width = 95
        '
        'c25001MSR130F010
        '
        Me.c25001MSR130F010.DataPropertyName = "HSP_CNL_RNM"
        Me.c25001MSR130F010.HeaderText = "始経路"
        Me.c25001MSR130F010.Name = "c25001MSR130F010"
        Me.c25001MSR130F010.ReadOnly = True
        Me.c25001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c25001MSR130F010.ToolTipText = "始経路"
        Me.c25001MSR130F010.Visible = False
        Me.c25001MSR130F010.Width = 65
        '
        'c26001MSR130F010
        '
        Me.c26001MSR130F010.DataPropertyName = "END_DT"
        Me.c26001MSR130F010.HeaderText = "終了日"
        Me.c26001MSR130F010.Name = "c26001MSR130F010"
        Me.c26001MSR130F010.ReadOnly = True
        Me.c26001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c26001MSR130F010.ToolTipText = "終了日"
        Me.c26001MSR130F010.Visible = False
        Me.c26001MSR130F010.Width = 90
        '
        'c27001MSR130F010
        '
        Me.c27001MSR130F010.DataPropertyName = "END_AGE"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c27001MSR130F010.DefaultCellStyle = DataGridViewCellStyle9
        Me.c27001MSR130F010.HeaderText = "終年齢"
        Me.c27001MSR130F010.Name = "c27001MSR130F010"
        Me.c27001MSR130F010.ReadOnly = True
        Me.c27001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c27001MSR130F010.ToolTipText = "終年齢"
        Me.c27001MSR130F010.Visible = False
        Me.c27001MSR130F010.Width = 65
        '
        'c28001MSR130F010
        '
        Me.c28001MSR130F010.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c28001MSR130F010.HeaderText = "終経路"
        Me.c28001MSR130F010.Name = "c28001MSR130F010"
        Me.c28001MSR130F010.ReadOnly = True
        Me.c28001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c28001MSR130F010.ToolTipText = "終経路"
        Me.c28001MSR130F010.Visible = False
        Me.c28001MSR130F010.Width = 65
        '
        'c29001MSR130F010
        '
        Me.c29001MSR130F010.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c29001MSR130F010.HeaderText = "終転帰"
        Me.c29001MSR130F010.Name = "c29001MSR130F010"
        Me.c29001MSR130F010.ReadOnly = True
        Me.c29001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c29001MSR130F010.ToolTipText = "終転帰"
        Me.c29001MSR130F010.Visible = False
        Me.c29001MSR130F010.Width = 65
        '
        'c30001MSR130F010
        '
        Me.c30001MSR130F010.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N0"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.c30001MSR130F010.DefaultCellStyle = DataGridViewCellStyle10
        Me.c30001MSR130F010.HeaderText = "科日数"
        Me.c30001MSR130F010.Name = "c30001MSR130F010"
        Me.c30001MSR130F010.ReadOnly = True
        Me.c30001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c30001MSR130F010.ToolTipText = "科日数"
        Me.c30001MSR130F010.Visible = False
        Me.c30001MSR130F010.Width = 65
        '
        'c31001MSR130F010
        '
        Me.c31001MSR130F010.DataPropertyName = "CB_DT"
        Me.c31001MSR130F010.HeaderText = "分娩日"
        Me.c31001MSR130F010.Name = "c31001MSR130F010"
        Me.c31001MSR130F010.ReadOnly = True
        Me.c31001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c31001MSR130F010.ToolTipText = "分娩日"
        Me.c31001MSR130F010.Visible = False
        Me.c31001MSR130F010.Width = 95
        '
        'c32001MSR130F010
        '
        Me.c32001MSR130F010.DataPropertyName = "CB_AGE"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N0"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.c32001MSR130F010.DefaultCellStyle = DataGridViewCellStyle11
        Me.c32001MSR130F010.HeaderText = "分年齢"
        Me.c32001MSR130F010.Name = "c32001MSR130F010"
        Me.c32001MSR130F010.ReadOnly = True
        Me.c32001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c32001MSR130F010.ToolTipText = "分年齢"
        Me.c32001MSR130F010.Visible = False
        Me.c32001MSR130F010.Width = 65
        '
        'c33001MSR130F010
        '
        Me.c33001MSR130F010.DataPropertyName = "GESTATIONAL_WEEK_COUNT"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N0"
        Me.c33001MSR130F010.DefaultCellStyle = DataGridViewCellStyle12
        Me.c33001MSR130F010.HeaderText = "週数"
        Me.c33001MSR130F010.Name = "c33001MSR130F010"
        Me.c33001MSR130F010.ReadOnly = True
        Me.c33001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c33001MSR130F010.ToolTipText = "週数"
        Me.c33001MSR130F010.Width = 50
        '
        'c34001MSR130F010
        '
        Me.c34001MSR130F010.DataPropertyName = "GESTATIONAL_DAY_COUNT"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N0"
        Me.c34001MSR130F010.DefaultCellStyle = DataGridViewCellStyle13
        Me.c34001MSR130F010.HeaderText = "日数"
        Me.c34001MSR130F010.Name = "c34001MSR130F010"
        Me.c34001MSR130F010.ReadOnly = True
        Me.c34001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c34001MSR130F010.ToolTipText = "日数"
        Me.c34001MSR130F010.Width = 50
        '
        'c35001MSR130F010
        '
        Me.c35001MSR130F010.DataPropertyName = "CHD_COUNT"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N0"
        Me.c35001MSR130F010.DefaultCellStyle = DataGridViewCellStyle14
        Me.c35001MSR130F010.HeaderText = "児数"
        Me.c35001MSR130F010.Name = "c35001MSR130F010"
        Me.c35001MSR130F010.ReadOnly = True
        Me.c35001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c35001MSR130F010.ToolTipText = "児数"
        Me.c35001MSR130F010.Width = 50
        '
        'c36001MSR130F010
        '
        Me.c36001MSR130F010.DataPropertyName = "CNT_RNM1"
        Me.c36001MSR130F010.HeaderText = "分娩区分１"
        Me.c36001MSR130F010.Name = "c36001MSR130F010"
        Me.c36001MSR130F010.ReadOnly = True
        Me.c36001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c36001MSR130F010.ToolTipText = "分娩区分１"
        Me.c36001MSR130F010.Visible = False
        Me.c36001MSR130F010.Width = 65
        '
        'c37001MSR130F010
        '
        Me.c37001MSR130F010.DataPropertyName = "CNT_RNM2"
        Me.c37001MSR130F010.HeaderText = "分娩区分２"
        Me.c37001MSR130F010.Name = "c37001MSR130F010"
        Me.c37001MSR130F010.ReadOnly = True
        Me.c37001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c37001MSR130F010.ToolTipText = "分娩区分２"
        Me.c37001MSR130F010.Visible = False
        Me.c37001MSR130F010.Width = 65
        '
        'c38001MSR130F010
        '
        Me.c38001MSR130F010.DataPropertyName = "CNT_RNM7"
        Me.c38001MSR130F010.HeaderText = "分娩区分３"
        Me.c38001MSR130F010.Name = "c38001MSR130F010"
        Me.c38001MSR130F010.ReadOnly = True
        Me.c38001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c38001MSR130F010.ToolTipText = "分娩区分３"
        Me.c38001MSR130F010.Visible = False
        Me.c38001MSR130F010.Width = 65
        '
        'c39001MSR130F010
        '
        Me.c39001MSR130F010.DataPropertyName = "CNT_RNM8"
        Me.c39001MSR130F010.HeaderText = "分娩区分４"
        Me.c39001MSR130F010.Name = "c39001MSR130F010"
        Me.c39001MSR130F010.ReadOnly = True
        Me.c39001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c39001MSR130F010.ToolTipText = "分娩区分４"
        Me.c39001MSR130F010.Visible = False
        Me.c39001MSR130F010.Width = 65
        '
        'c40001MSR130F010
        '
        Me.c40001MSR130F010.DataPropertyName = "BLEEDING_VOLUME"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N0"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.c40001MSR130F010.DefaultCellStyle = DataGridViewCellStyle15
        Me.c40001MSR130F010.HeaderText = "出血量"
        Me.c40001MSR130F010.Name = "c40001MSR130F010"
        Me.c40001MSR130F010.ReadOnly = True
        Me.c40001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c40001MSR130F010.ToolTipText = "出血量"
        Me.c40001MSR130F010.Visible = False
        Me.c40001MSR130F010.Width = 65
        '
        'c41001MSR130F010
        '
        Me.c41001MSR130F010.DataPropertyName = "CHK_NM_OPERATION"
        Me.c41001MSR130F010.HeaderText = "帝切"
        Me.c41001MSR130F010.Name = "c41001MSR130F010"
        Me.c41001MSR130F010.ReadOnly = True
        Me.c41001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c41001MSR130F010.ToolTipText = "帝切"
        Me.c41001MSR130F010.Width = 50
        '
        'c42001MSR130F010
        '
        Me.c42001MSR130F010.DataPropertyName = "PREMATURE_BIRTH_NM"
        Me.c42001MSR130F010.HeaderText = "早"
        Me.c42001MSR130F010.Name = "c42001MSR130F010"
        Me.c42001MSR130F010.ReadOnly = True
        Me.c42001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c42001MSR130F010.ToolTipText = "早"
        Me.c42001MSR130F010.Width = 30
        '
        'c43001MSR130F010
        '
        Me.c43001MSR130F010.DataPropertyName = "MISCARRIAGE_NM"
        Me.c43001MSR130F010.HeaderText = "流"
        Me.c43001MSR130F010.Name = "c43001MSR130F010"
        Me.c43001MSR130F010.ReadOnly = True
        Me.c43001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c43001MSR130F010.ToolTipText = "流"
        Me.c43001MSR130F010.Width = 30
        '
        'c44001MSR130F010
        '
        Me.c44001MSR130F010.DataPropertyName = "CB_CHK1_NM"
        Me.c44001MSR130F010.HeaderText = "チェック項目１"
        Me.c44001MSR130F010.Name = "c44001MSR130F010"
        Me.c44001MSR130F010.ReadOnly = True
        Me.c44001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c44001MSR130F010.ToolTipText = "チェック項目１"
        Me.c44001MSR130F010.Visible = False
        Me.c44001MSR130F010.Width = 30
        '
        'c45001MSR130F010
        '
        Me.c45001MSR130F010.DataPropertyName = "CB_CHK2_NM"
        Me.c45001MSR130F010.HeaderText = "チェック項目２"
        Me.c45001MSR130F010.Name = "c45001MSR130F010"
        Me.c45001MSR130F010.ReadOnly = True
        Me.c45001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c45001MSR130F010.ToolTipText = "チェック項目２"
        Me.c45001MSR130F010.Visible = False
        Me.c45001MSR130F010.Width = 30
        '
        'c46001MSR130F010
        '
        Me.c46001MSR130F010.DataPropertyName = "CB_CHK3_NM"
        Me.c46001MSR130F010.HeaderText = "チェック項目３"
        Me.c46001MSR130F010.Name = "c46001MSR130F010"
        Me.c46001MSR130F010.ReadOnly = True
        Me.c46001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c46001MSR130F010.ToolTipText = "チェック項目３"
        Me.c46001MSR130F010.Visible = False
        Me.c46001MSR130F010.Width = 30
        '
        'c47001MSR130F010
        '
        Me.c47001MSR130F010.DataPropertyName = "REMARKS"
        Me.c47001MSR130F010.HeaderText = "備考"
        Me.c47001MSR130F010.Name = "c47001MSR130F010"
        Me.c47001MSR130F010.ReadOnly = True
        Me.c47001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c47001MSR130F010.ToolTipText = "備考"
        Me.c47001MSR130F010.Visible = False
        '
        'c48001MSR130F010
        '
        Me.c48001MSR130F010.DataPropertyName = "CB_GENDER_NM"
        Me.c48001MSR130F010.HeaderText = "児性"
        Me.c48001MSR130F010.Name = "c48001MSR130F010"
        Me.c48001MSR130F010.ReadOnly = True
        Me.c48001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c48001MSR130F010.ToolTipText = "児性"
        Me.c48001MSR130F010.Width = 50
        '
        'c49001MSR130F010
        '
        Me.c49001MSR130F010.DataPropertyName = "CHD_CB_DT"
        Me.c49001MSR130F010.HeaderText = "分娩日"
        Me.c49001MSR130F010.Name = "c49001MSR130F010"
        Me.c49001MSR130F010.ReadOnly = True
        Me.c49001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c49001MSR130F010.ToolTipText = "分娩日"
        Me.c49001MSR130F010.Width = 95
        '
        'c50001MSR130F010
        '
        Me.c50001MSR130F010.DataPropertyName = "CHD_CB_TIME"
        Me.c50001MSR130F010.HeaderText = "時刻"
        Me.c50001MSR130F010.Name = "c50001MSR130F010"
        Me.c50001MSR130F010.ReadOnly = True
        Me.c50001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c50001MSR130F010.ToolTipText = "分娩時刻"
        Me.c50001MSR130F010.Width = 65
        '
        'c51001MSR130F010
        '
        Me.c51001MSR130F010.DataPropertyName = "NEWBORN_NO"
        Me.c51001MSR130F010.HeaderText = "新生児番号"
        Me.c51001MSR130F010.Name = "c51001MSR130F010"
        Me.c51001MSR130F010.ReadOnly = True
        Me.c51001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c51001MSR130F010.ToolTipText = "新生児番号"
        Me.c51001MSR130F010.Visible = False
        '
        'c52001MSR130F010
        '
        Me.c52001MSR130F010.DataPropertyName = "CHD_PATIENT_NO"
        Me.c52001MSR130F010.HeaderText = "患者番号"
        Me.c52001MSR130F010.Name = "c52001MSR130F010"
        Me.c52001MSR130F010.ReadOnly = True
        Me.c52001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c52001MSR130F010.ToolTipText = "患者番号"
        Me.c52001MSR130F010.Visible = False
        '
        'c53001MSR130F010
        '
        Me.c53001MSR130F010.DataPropertyName = "NEWBORN_STATURE"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N1"
        Me.c53001MSR130F010.DefaultCellStyle = DataGridViewCellStyle16
        Me.c53001MSR130F010.HeaderText = "児身長"
        Me.c53001MSR130F010.Name = "c53001MSR130F010"
        Me.c53001MSR130F010.ReadOnly = True
        Me.c53001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c53001MSR130F010.ToolTipText = "児身長"
        Me.c53001MSR130F010.Width = 65
        '
        'c54001MSR130F010
        '
        Me.c54001MSR130F010.DataPropertyName = "NEWBORN_WEIGHT"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N0"
        Me.c54001MSR130F010.DefaultCellStyle = DataGridViewCellStyle17
        Me.c54001MSR130F010.HeaderText = "児体重"
        Me.c54001MSR130F010.Name = "c54001MSR130F010"
        Me.c54001MSR130F010.ReadOnly = True
        Me.c54001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c54001MSR130F010.ToolTipText = "児体重"
        Me.c54001MSR130F010.Width = 65
        '
        'c55001MSR130F010
        '
        Me.c55001MSR130F010.DataPropertyName = "APGARSCORE1"
        Me.c55001MSR130F010.HeaderText = "ア１"
        Me.c55001MSR130F010.Name = "c55001MSR130F010"
        Me.c55001MSR130F010.ReadOnly = True
        Me.c55001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c55001MSR130F010.ToolTipText = "ア１"
        Me.c55001MSR130F010.Width = 50
        '
        'c56001MSR130F010
        '
        Me.c56001MSR130F010.DataPropertyName = "APGARSCORE5"
        Me.c56001MSR130F010.HeaderText = "ア５"
        Me.c56001MSR130F010.Name = "c56001MSR130F010"
        Me.c56001MSR130F010.ReadOnly = True
        Me.c56001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c56001MSR130F010.ToolTipText = "ア５"
        Me.c56001MSR130F010.Width = 50
        '
        'c57001MSR130F010
        '
        Me.c57001MSR130F010.DataPropertyName = "IMMATURE_NM"
        Me.c57001MSR130F010.HeaderText = "未"
        Me.c57001MSR130F010.Name = "c57001MSR130F010"
        Me.c57001MSR130F010.ReadOnly = True
        Me.c57001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c57001MSR130F010.ToolTipText = "未"
        Me.c57001MSR130F010.Width = 30
        '
        'c58001MSR130F010
        '
        Me.c58001MSR130F010.DataPropertyName = "DEFORMITY_NM"
        Me.c58001MSR130F010.HeaderText = "奇"
        Me.c58001MSR130F010.Name = "c58001MSR130F010"
        Me.c58001MSR130F010.ReadOnly = True
        Me.c58001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c58001MSR130F010.ToolTipText = "奇"
        Me.c58001MSR130F010.Width = 30
        '
        'c59001MSR130F010
        '
        Me.c59001MSR130F010.DataPropertyName = "STILLBIRTH_NM"
        Me.c59001MSR130F010.HeaderText = "死"
        Me.c59001MSR130F010.Name = "c59001MSR130F010"
        Me.c59001MSR130F010.ReadOnly = True
        Me.c59001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c59001MSR130F010.ToolTipText = "死"
        Me.c59001MSR130F010.Width = 30
        '
        'c60001MSR130F010
        '
        Me.c60001MSR130F010.DataPropertyName = "CHD_CB_CHK1_NM"
        Me.c60001MSR130F010.HeaderText = "チェック項目１"
        Me.c60001MSR130F010.Name = "c60001MSR130F010"
        Me.c60001MSR130F010.ReadOnly = True
        Me.c60001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c60001MSR130F010.ToolTipText = "チェック項目１"
        Me.c60001MSR130F010.Visible = False
        Me.c60001MSR130F010.Width = 30
        '
        'c61001MSR130F010
        '
        Me.c61001MSR130F010.DataPropertyName = "CHD_CB_CHK2_NM"
        Me.c61001MSR130F010.HeaderText = "チェック項目２"
        Me.c61001MSR130F010.Name = "c61001MSR130F010"
        Me.c61001MSR130F010.ReadOnly = True
        Me.c61001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c61001MSR130F010.ToolTipText = "チェック項目２"
        Me.c61001MSR130F010.Visible = False
        Me.c61001MSR130F010.Width = 30
        '
        'c62001MSR130F010
        '
        Me.c62001MSR130F010.DataPropertyName = "CHD_CB_CHK3_NM"
        Me.c62001MSR130F010.HeaderText = "チェック項目３"
        Me.c62001MSR130F010.Name = "c62001MSR130F010"
        Me.c62001MSR130F010.ReadOnly = True
        Me.c62001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c62001MSR130F010.ToolTipText = "チェック項目３"
        Me.c62001MSR130F010.Visible = False
        Me.c62001MSR130F010.Width = 30
        '
        'c63001MSR130F010
        '
        Me.c63001MSR130F010.DataPropertyName = "CHD_CB_CHK4_NM"
        Me.c63001MSR130F010.HeaderText = "チェック項目４"
        Me.c63001MSR130F010.Name = "c63001MSR130F010"
        Me.c63001MSR130F010.ReadOnly = True
        Me.c63001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c63001MSR130F010.ToolTipText = "チェック項目４"
        Me.c63001MSR130F010.Visible = False
        Me.c63001MSR130F010.Width = 30
        '
        'c64001MSR130F010
        '
        Me.c64001MSR130F010.DataPropertyName = "CHD_CB_CHK5_NM"
        Me.c64001MSR130F010.HeaderText = "チェック項目５"
        Me.c64001MSR130F010.Name = "c64001MSR130F010"
        Me.c64001MSR130F010.ReadOnly = True
        Me.c64001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c64001MSR130F010.ToolTipText = "チェック項目５"
        Me.c64001MSR130F010.Visible = False
        Me.c64001MSR130F010.Width = 30
        '
        'c65001MSR130F010
        '
        Me.c65001MSR130F010.DataPropertyName = "CNT_RNM3"
        Me.c65001MSR130F010.HeaderText = "分娩区分１"
        Me.c65001MSR130F010.Name = "c65001MSR130F010"
        Me.c65001MSR130F010.ReadOnly = True
        Me.c65001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c65001MSR130F010.ToolTipText = "分娩区分１"
        Me.c65001MSR130F010.Visible = False
        Me.c65001MSR130F010.Width = 65
        '
        'c66001MSR130F010
        '
        Me.c66001MSR130F010.DataPropertyName = "CNT_RNM4"
        Me.c66001MSR130F010.HeaderText = "分娩区分２"
        Me.c66001MSR130F010.Name = "c66001MSR130F010"
        Me.c66001MSR130F010.ReadOnly = True
        Me.c66001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c66001MSR130F010.ToolTipText = "分娩区分２"
        Me.c66001MSR130F010.Visible = False
        Me.c66001MSR130F010.Width = 65
        '
        'c67001MSR130F010
        '
        Me.c67001MSR130F010.DataPropertyName = "CNT_RNM5"
        Me.c67001MSR130F010.HeaderText = "分娩区分３"
        Me.c67001MSR130F010.Name = "c67001MSR130F010"
        Me.c67001MSR130F010.ReadOnly = True
        Me.c67001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c67001MSR130F010.ToolTipText = "分娩区分３"
        Me.c67001MSR130F010.Visible = False
        Me.c67001MSR130F010.Width = 65
        '
        'c68001MSR130F010
        '
        Me.c68001MSR130F010.DataPropertyName = "CNT_RNM6"
        Me.c68001MSR130F010.HeaderText = "分娩区分４"
        Me.c68001MSR130F010.Name = "c68001MSR130F010"
        Me.c68001MSR130F010.ReadOnly = True
        Me.c68001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c68001MSR130F010.ToolTipText = "分娩区分４"
        Me.c68001MSR130F010.Visible = False
        Me.c68001MSR130F010.Width = 65
        '
        'c69001MSR130F010
        '
        Me.c69001MSR130F010.DataPropertyName = "CHD_REMARKS"
        Me.c69001MSR130F010.HeaderText = "備考"
        Me.c69001MSR130F010.Name = "c69001MSR130F010"
        Me.c69001MSR130F010.ReadOnly = True
        Me.c69001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c69001MSR130F010.ToolTipText = "備考"
        Me.c69001MSR130F010.Visible = False
        '
        'c70001MSR130F010
        '
        Me.c70001MSR130F010.DataPropertyName = "SB_NO"
        Me.c70001MSR130F010.HeaderText = "死産番号"
        Me.c70001MSR130F010.Name = "c70001MSR130F010"
        Me.c70001MSR130F010.ReadOnly = True
        Me.c70001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c70001MSR130F010.ToolTipText = "死産番号"
        Me.c70001MSR130F010.Visible = False
        Me.c70001MSR130F010.Width = 95
        '
        'c71001MSR130F010
        '
        Me.c71001MSR130F010.DataPropertyName = "SB_DT"
        Me.c71001MSR130F010.HeaderText = "死産日"
        Me.c71001MSR130F010.Name = "c71001MSR130F010"
        Me.c71001MSR130F010.ReadOnly = True
        Me.c71001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c71001MSR130F010.ToolTipText = "死産日"
        Me.c71001MSR130F010.Visible = False
        Me.c71001MSR130F010.Width = 95
        '
        'c72001MSR130F010
        '
        Me.c72001MSR130F010.DataPropertyName = "SB_TIME"
        Me.c72001MSR130F010.HeaderText = "死産時刻"
        Me.c72001MSR130F010.Name = "c72001MSR130F010"
        Me.c72001MSR130F010.ReadOnly = True
        Me.c72001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c72001MSR130F010.ToolTipText = "死産時刻"
        Me.c72001MSR130F010.Visible = False
        Me.c72001MSR130F010.Width = 80
        '
        'c73001MSR130F010
        '
        Me.c73001MSR130F010.DataPropertyName = "WEEK_COUNT"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N0"
        Me.c73001MSR130F010.DefaultCellStyle = DataGridViewCellStyle18
        Me.c73001MSR130F010.HeaderText = "週数"
        Me.c73001MSR130F010.Name = "c73001MSR130F010"
        Me.c73001MSR130F010.ReadOnly = True
        Me.c73001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c73001MSR130F010.ToolTipText = "週数"
        Me.c73001MSR130F010.Visible = False
        Me.c73001MSR130F010.Width = 50
        '
        'c74001MSR130F010
        '
        Me.c74001MSR130F010.DataPropertyName = "SB_LCT_RNM"
        Me.c74001MSR130F010.HeaderText = "死産場所"
        Me.c74001MSR130F010.Name = "c74001MSR130F010"
        Me.c74001MSR130F010.ReadOnly = True
        Me.c74001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c74001MSR130F010.ToolTipText = "死産場所"
        Me.c74001MSR130F010.Visible = False
        Me.c74001MSR130F010.Width = 95
        '
        'c75001MSR130F010
        '
        Me.c75001MSR130F010.DataPropertyName = "CHK_NM_AUTOPSY_CHK"
        Me.c75001MSR130F010.HeaderText = "剖検"
        Me.c75001MSR130F010.Name = "c75001MSR130F010"
        Me.c75001MSR130F010.ReadOnly = True
        Me.c75001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c75001MSR130F010.ToolTipText = "剖検"
        Me.c75001MSR130F010.Visible = False
        Me.c75001MSR130F010.Width = 50
        '
        'c76001MSR130F010
        '
        Me.c76001MSR130F010.DataPropertyName = "AUTOPSY_NO"
        Me.c76001MSR130F010.HeaderText = "剖検番号"
        Me.c76001MSR130F010.Name = "c76001MSR130F010"
        Me.c76001MSR130F010.ReadOnly = True
        Me.c76001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c76001MSR130F010.ToolTipText = "剖検番号"
        Me.c76001MSR130F010.Visible = False
        Me.c76001MSR130F010.Width = 95
        '
        'c77001MSR130F010
        '
        Me.c77001MSR130F010.DataPropertyName = "CHK_NM_INDUCED_ABORTION_CHK"
        Me.c77001MSR130F010.HeaderText = "中絶"
        Me.c77001MSR130F010.Name = "c77001MSR130F010"
        Me.c77001MSR130F010.ReadOnly = True
        Me.c77001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c77001MSR130F010.ToolTipText = "中絶"
        Me.c77001MSR130F010.Visible = False
        Me.c77001MSR130F010.Width = 50
        '
        'c78001MSR130F010
        '
        Me.c78001MSR130F010.DataPropertyName = "CHK_NM_MOTHER_CMPC_CHK"
        Me.c78001MSR130F010.HeaderText = "母合併"
        Me.c78001MSR130F010.Name = "c78001MSR130F010"
        Me.c78001MSR130F010.ReadOnly = True
        Me.c78001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c78001MSR130F010.ToolTipText = "母合併"
        Me.c78001MSR130F010.Visible = False
        Me.c78001MSR130F010.Width = 65
        '
        'c79001MSR130F010
        '
        Me.c79001MSR130F010.DataPropertyName = "REMARKS_SB"
        Me.c79001MSR130F010.HeaderText = "死産備考"
        Me.c79001MSR130F010.Name = "c79001MSR130F010"
        Me.c79001MSR130F010.ReadOnly = True
        Me.c79001MSR130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c79001MSR130F010.ToolTipText = "死産備考"
        Me.c79001MSR130F010.Visible = False
        '
        'MSR130F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1274, 683)
        Me.Controls.Add(Me.dgv001MSR130F010)
        Me.Name = "MSR130F010"
        Me.Text = "分娩児情報一覧"
        Me.Title = "分 娩 児 情 報 一 覧"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F020, 0)
        Me.Controls.SetChildIndex(Me.dgv001MSR130F010, 0)
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        CType(Me.dgv001MSR130F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv001MSR130F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01001MSR130F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c02001MSR130F010 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents c03001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c80001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c17001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c18001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c19001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c20001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c21001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c22001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c23001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c24001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c25001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c26001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c27001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c28001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c29001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c30001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c31001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c32001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c33001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c34001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c35001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c36001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c37001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c38001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c39001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c40001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c41001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c42001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c43001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c44001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c45001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c46001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c47001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c48001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c49001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c50001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c51001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c52001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c53001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c54001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c55001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c56001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c57001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c58001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c59001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c60001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c61001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c62001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c63001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c64001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c65001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c66001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c67001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c68001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c69001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c70001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c71001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c72001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c73001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c74001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c75001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c76001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c77001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c78001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c79001MSR130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
