<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR140F010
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
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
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
        Me.dgv001MSR140F010 = New System.Windows.Forms.DataGridView()
        Me.c01001MSR140F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02001MSR140F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c03001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c40001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c18001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c19001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c20001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c21001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c22001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c23001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c24001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c25001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c26001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c27001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c28001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c29001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c30001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c31001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c32001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c33001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c34001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c35001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c36001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c37001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c38001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c39001MSR140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MSR000F020.SuspendLayout()
        CType(Me.dgv001MSR140F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        '
        'btn005MSR000F020
        '
        Me.btn005MSR000F020.Location = New System.Drawing.Point(815, 8)
        '
        'btn008MSR000F020
        '
        Me.btn008MSR000F020.Location = New System.Drawing.Point(545, 8)
        '
        'btn007MSR000F020
        '
        Me.btn007MSR000F020.Location = New System.Drawing.Point(635, 8)
        '
        'btn006MSR000F020
        '
        Me.btn006MSR000F020.Location = New System.Drawing.Point(725, 8)
        '
        'btn004MSR000F020
        '
        Me.btn004MSR000F020.Location = New System.Drawing.Point(905, 8)
        '
        'lbl002MSR000F020
        '
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(385, 35)
        Me.lbl002MSR000F020.Text = "救 命 救 急 情 報 一 覧"
        '
        'pnl001MSR000F020
        '
        Me.pnl001MSR000F020.Size = New System.Drawing.Size(995, 80)
        '
        'lbl021MSR000F020
        '
        Me.lbl021MSR000F020.Location = New System.Drawing.Point(821, 60)
        '
        'lbl020MSR000F020
        '
        Me.lbl020MSR000F020.Location = New System.Drawing.Point(714, 56)
        '
        'lbl022MSR000F020
        '
        Me.lbl022MSR000F020.Location = New System.Drawing.Point(850, 56)
        '
        'lbl023MSR000F020
        '
        Me.lbl023MSR000F020.Location = New System.Drawing.Point(958, 60)
        '
        'grp017MSR000F020
        '
        Me.grp017MSR000F020.Location = New System.Drawing.Point(424, 2)
        '
        'dgv001MSR140F010
        '
        Me.dgv001MSR140F010.AllowUserToAddRows = False
        Me.dgv001MSR140F010.AllowUserToDeleteRows = False
        Me.dgv001MSR140F010.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR140F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001MSR140F010.ColumnHeadersHeight = 21
        Me.dgv001MSR140F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MSR140F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MSR140F010, Me.c02001MSR140F010, Me.c03001MSR140F010, Me.c04001MSR140F010, Me.c05001MSR140F010, Me.c40001MSR140F010, Me.c06001MSR140F010, Me.c07001MSR140F010, Me.c08001MSR140F010, Me.c09001MSR140F010, Me.c10001MSR140F010, Me.c11001MSR140F010, Me.c12001MSR140F010, Me.c13001MSR140F010, Me.c14001MSR140F010, Me.c15001MSR140F010, Me.c16001MSR140F010, Me.c17001MSR140F010, Me.c18001MSR140F010, Me.c19001MSR140F010, Me.c20001MSR140F010, Me.c21001MSR140F010, Me.c22001MSR140F010, Me.c23001MSR140F010, Me.c24001MSR140F010, Me.c25001MSR140F010, Me.c26001MSR140F010, Me.c27001MSR140F010, Me.c28001MSR140F010, Me.c29001MSR140F010, Me.c30001MSR140F010, Me.c31001MSR140F010, Me.c32001MSR140F010, Me.c33001MSR140F010, Me.c34001MSR140F010, Me.c35001MSR140F010, Me.c36001MSR140F010, Me.c37001MSR140F010, Me.c38001MSR140F010, Me.c39001MSR140F010})
        Me.dgv001MSR140F010.EnableHeadersVisualStyles = False
        Me.dgv001MSR140F010.Location = New System.Drawing.Point(2, 82)
        Me.dgv001MSR140F010.MultiSelect = False
        Me.dgv001MSR140F010.Name = "dgv001MSR140F010"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR140F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv001MSR140F010.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR140F010.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv001MSR140F010.RowTemplate.Height = 21
        Me.dgv001MSR140F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MSR140F010.Size = New System.Drawing.Size(995, 573)
        Me.dgv001MSR140F010.TabIndex = 2
        '
        'c01001MSR140F010
        '
        Me.c01001MSR140F010.DataPropertyName = "SELECTED"
        Me.c01001MSR140F010.FalseValue = "0"
        Me.c01001MSR140F010.Frozen = True
        Me.c01001MSR140F010.HeaderText = ""
        Me.c01001MSR140F010.Name = "c01001MSR140F010"
        Me.c01001MSR140F010.TrueValue = "1"
        Me.c01001MSR140F010.Width = 25
        '
        'c02001MSR140F010
        '
        Me.c02001MSR140F010.DataPropertyName = "PATIENT_NO"
        Me.c02001MSR140F010.Frozen = True
        Me.c02001MSR140F010.HeaderText = "患者番号"
        Me.c02001MSR140F010.Name = "c02001MSR140F010"
        Me.c02001MSR140F010.ReadOnly = True
        Me.c02001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02001MSR140F010.ToolTipText = "患者番号"
        Me.c02001MSR140F010.Width = 95
        '
        'c03001MSR140F010
        '
        Me.c03001MSR140F010.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.c03001MSR140F010.DefaultCellStyle = DataGridViewCellStyle4
        Me.c03001MSR140F010.HeaderText = "入番"
        Me.c03001MSR140F010.Name = "c03001MSR140F010"
        Me.c03001MSR140F010.ReadOnly = True
        Me.c03001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03001MSR140F010.ToolTipText = "入番"
        Me.c03001MSR140F010.Width = 50
        '
        'c04001MSR140F010
        '
        Me.c04001MSR140F010.DataPropertyName = "CH_NO"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        Me.c04001MSR140F010.DefaultCellStyle = DataGridViewCellStyle5
        Me.c04001MSR140F010.HeaderText = "科番"
        Me.c04001MSR140F010.Name = "c04001MSR140F010"
        Me.c04001MSR140F010.ReadOnly = True
        Me.c04001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04001MSR140F010.ToolTipText = "科番"
        Me.c04001MSR140F010.Width = 50
        '
        'c05001MSR140F010
        '
        Me.c05001MSR140F010.DataPropertyName = "PATIENT_NM"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c05001MSR140F010.DefaultCellStyle = DataGridViewCellStyle6
        Me.c05001MSR140F010.HeaderText = "氏名"
        Me.c05001MSR140F010.Name = "c05001MSR140F010"
        Me.c05001MSR140F010.ReadOnly = True
        Me.c05001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05001MSR140F010.ToolTipText = "氏名"
        Me.c05001MSR140F010.Width = 145
        '
        'c40001MSR140F010
        '
        Me.c40001MSR140F010.DataPropertyName = "PATIENT_KNM"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c40001MSR140F010.DefaultCellStyle = DataGridViewCellStyle7
        Me.c40001MSR140F010.HeaderText = "カナ"
        Me.c40001MSR140F010.Name = "c40001MSR140F010"
        Me.c40001MSR140F010.ReadOnly = True
        Me.c40001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c40001MSR140F010.ToolTipText = "氏名カナ"
        Me.c40001MSR140F010.Visible = False
        Me.c40001MSR140F010.Width = 145
        '
        'c06001MSR140F010
        '
        Me.c06001MSR140F010.DataPropertyName = "GENDER_NM"
        Me.c06001MSR140F010.HeaderText = "性"
        Me.c06001MSR140F010.Name = "c06001MSR140F010"
        Me.c06001MSR140F010.ReadOnly = True
        Me.c06001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06001MSR140F010.ToolTipText = "性"
        Me.c06001MSR140F010.Visible = False
        Me.c06001MSR140F010.Width = 30
        '
        'c07001MSR140F010
        '
        Me.c07001MSR140F010.DataPropertyName = "BIRTH_DT"
        Me.c07001MSR140F010.HeaderText = "生年月日"
        Me.c07001MSR140F010.Name = "c07001MSR140F010"
        Me.c07001MSR140F010.ReadOnly = True
        Me.c07001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07001MSR140F010.ToolTipText = "生年月日"
        Me.c07001MSR140F010.Visible = False
        Me.c07001MSR140F010.Width = 95
        '
        'c08001MSR140F010
        '
        Me.c08001MSR140F010.DataPropertyName = "FIRSTHSPVST_DT"
        Me.c08001MSR140F010.HeaderText = "初回来院日"
        Me.c08001MSR140F010.Name = "c08001MSR140F010"
        Me.c08001MSR140F010.ReadOnly = True
        Me.c08001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08001MSR140F010.ToolTipText = "初回来院日"
        Me.c08001MSR140F010.Visible = False
        Me.c08001MSR140F010.Width = 95
        '
        'c09001MSR140F010
        '
        Me.c09001MSR140F010.DataPropertyName = "LASTHSPVST_DT"
        Me.c09001MSR140F010.HeaderText = "最終来院日"
        Me.c09001MSR140F010.Name = "c09001MSR140F010"
        Me.c09001MSR140F010.ReadOnly = True
        Me.c09001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09001MSR140F010.ToolTipText = "最終来院日"
        Me.c09001MSR140F010.Visible = False
        Me.c09001MSR140F010.Width = 95
        '
        'c10001MSR140F010
        '
        Me.c10001MSR140F010.DataPropertyName = "LASTLEFTHSP_DT"
        Me.c10001MSR140F010.HeaderText = "最終退院日"
        Me.c10001MSR140F010.Name = "c10001MSR140F010"
        Me.c10001MSR140F010.ReadOnly = True
        Me.c10001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10001MSR140F010.ToolTipText = "最終退院日"
        Me.c10001MSR140F010.Visible = False
        Me.c10001MSR140F010.Width = 95
        '
        'c11001MSR140F010
        '
        Me.c11001MSR140F010.DataPropertyName = "NEW_AREA_RNM"
        Me.c11001MSR140F010.HeaderText = "診療圏"
        Me.c11001MSR140F010.Name = "c11001MSR140F010"
        Me.c11001MSR140F010.ReadOnly = True
        Me.c11001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11001MSR140F010.ToolTipText = "診療圏"
        Me.c11001MSR140F010.Visible = False
        Me.c11001MSR140F010.Width = 65
        '
        'c12001MSR140F010
        '
        Me.c12001MSR140F010.DataPropertyName = "DEATH_LCT_RNM"
        Me.c12001MSR140F010.HeaderText = "死亡場所"
        Me.c12001MSR140F010.Name = "c12001MSR140F010"
        Me.c12001MSR140F010.ReadOnly = True
        Me.c12001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12001MSR140F010.ToolTipText = "死亡場所"
        Me.c12001MSR140F010.Visible = False
        Me.c12001MSR140F010.Width = 80
        '
        'c13001MSR140F010
        '
        Me.c13001MSR140F010.DataPropertyName = "DEATH_DT"
        Me.c13001MSR140F010.HeaderText = "死亡日"
        Me.c13001MSR140F010.Name = "c13001MSR140F010"
        Me.c13001MSR140F010.ReadOnly = True
        Me.c13001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13001MSR140F010.ToolTipText = "死亡日"
        Me.c13001MSR140F010.Visible = False
        Me.c13001MSR140F010.Width = 95
        '
        'c14001MSR140F010
        '
        Me.c14001MSR140F010.DataPropertyName = "DEATH_AGE"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.c14001MSR140F010.DefaultCellStyle = DataGridViewCellStyle8
        Me.c14001MSR140F010.HeaderText = "死年齢"
        Me.c14001MSR140F010.Name = "c14001MSR140F010"
        Me.c14001MSR140F010.ReadOnly = True
        Me.c14001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14001MSR140F010.ToolTipText = "死年齢"
        Me.c14001MSR140F010.Visible = False
        Me.c14001MSR140F010.Width = 65
        '
        'c15001MSR140F010
        '
        Me.c15001MSR140F010.DataPropertyName = "DEATH_DIV_RNM"
        Me.c15001MSR140F010.HeaderText = "死亡区分"
        Me.c15001MSR140F010.Name = "c15001MSR140F010"
        Me.c15001MSR140F010.ReadOnly = True
        Me.c15001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15001MSR140F010.ToolTipText = "死亡区分"
        Me.c15001MSR140F010.Visible = False
        Me.c15001MSR140F010.Width = 80
        '
        'c16001MSR140F010
        '
        Me.c16001MSR140F010.DataPropertyName = "AFTER_OPE_DEATH_DIV_RNM"
        Me.c16001MSR140F010.HeaderText = "術後死亡"
        Me.c16001MSR140F010.Name = "c16001MSR140F010"
        Me.c16001MSR140F010.ReadOnly = True
        Me.c16001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c16001MSR140F010.ToolTipText = "術後死亡"
        Me.c16001MSR140F010.Visible = False
        Me.c16001MSR140F010.Width = 80
        '
        'c17001MSR140F010
        '
        Me.c17001MSR140F010.DataPropertyName = "AUTOPSY_CHK_NM"
        Me.c17001MSR140F010.HeaderText = "剖検"
        Me.c17001MSR140F010.Name = "c17001MSR140F010"
        Me.c17001MSR140F010.ReadOnly = True
        Me.c17001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c17001MSR140F010.ToolTipText = "剖検"
        Me.c17001MSR140F010.Visible = False
        Me.c17001MSR140F010.Width = 45
        '
        'c18001MSR140F010
        '
        Me.c18001MSR140F010.DataPropertyName = "HSP_DT"
        Me.c18001MSR140F010.HeaderText = "入院日"
        Me.c18001MSR140F010.Name = "c18001MSR140F010"
        Me.c18001MSR140F010.ReadOnly = True
        Me.c18001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c18001MSR140F010.ToolTipText = "入院日"
        Me.c18001MSR140F010.Visible = False
        Me.c18001MSR140F010.Width = 95
        '
        'c19001MSR140F010
        '
        Me.c19001MSR140F010.DataPropertyName = "OUT_HSP_DT"
        Me.c19001MSR140F010.HeaderText = "退院日"
        Me.c19001MSR140F010.Name = "c19001MSR140F010"
        Me.c19001MSR140F010.ReadOnly = True
        Me.c19001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c19001MSR140F010.ToolTipText = "退院日"
        Me.c19001MSR140F010.Visible = False
        Me.c19001MSR140F010.Width = 95
        '
        'c20001MSR140F010
        '
        Me.c20001MSR140F010.DataPropertyName = "BYOREKI_NO"
        Me.c20001MSR140F010.HeaderText = "病歴番号"
        Me.c20001MSR140F010.Name = "c20001MSR140F010"
        Me.c20001MSR140F010.ReadOnly = True
        Me.c20001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c20001MSR140F010.ToolTipText = "病歴番号"
        Me.c20001MSR140F010.Visible = False
        Me.c20001MSR140F010.Width = 95
        '
        'c21001MSR140F010
        '
        Me.c21001MSR140F010.DataPropertyName = "DEPT_RNM"
        Me.c21001MSR140F010.HeaderText = "診療科"
        Me.c21001MSR140F010.Name = "c21001MSR140F010"
        Me.c21001MSR140F010.ReadOnly = True
        Me.c21001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c21001MSR140F010.ToolTipText = "診療科"
        Me.c21001MSR140F010.Visible = False
        Me.c21001MSR140F010.Width = 65
        '
        'c22001MSR140F010
        '
        Me.c22001MSR140F010.DataPropertyName = "WARD_RNM"
        Me.c22001MSR140F010.HeaderText = "病棟"
        Me.c22001MSR140F010.Name = "c22001MSR140F010"
        Me.c22001MSR140F010.ReadOnly = True
        Me.c22001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c22001MSR140F010.ToolTipText = "病棟"
        Me.c22001MSR140F010.Visible = False
        Me.c22001MSR140F010.Width = 65
        '
        'c23001MSR140F010
        '
        Me.c23001MSR140F010.DataPropertyName = "C_STAFF_NM"
        Me.c23001MSR140F010.HeaderText = "医師"
        Me.c23001MSR140F010.Name = "c23001MSR140F010"
        Me.c23001MSR140F010.ReadOnly = True
        Me.c23001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c23001MSR140F010.ToolTipText = "医師"
        Me.c23001MSR140F010.Visible = False
        Me.c23001MSR140F010.Width = 145
        '
        'c24001MSR140F010
        '
        Me.c24001MSR140F010.DataPropertyName = "START_DT"
        Me.c24001MSR140F010.HeaderText = "開始日"
        Me.c24001MSR140F010.Name = "c24001MSR140F010"
        Me.c24001MSR140F010.ReadOnly = True
        Me.c24001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c24001MSR140F010.ToolTipText = "開始日"
        Me.c24001MSR140F010.Visible = False
        Me.c24001MSR140F010.Width = 95
        '
        'c25001MSR140F010
        '
        Me.c25001MSR140F010.DataPropertyName = "HSP_CNL_RNM"
        Me.c25001MSR140F010.HeaderText = "始経路"
        Me.c25001MSR140F010.Name = "c25001MSR140F010"
        Me.c25001MSR140F010.ReadOnly = True
        Me.c25001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c25001MSR140F010.ToolTipText = "始経路"
        Me.c25001MSR140F010.Visible = False
        Me.c25001MSR140F010.Width = 65
        '
        'c26001MSR140F010
        '
        Me.c26001MSR140F010.DataPropertyName = "END_DT"
        Me.c26001MSR140F010.HeaderText = "終了日"
        Me.c26001MSR140F010.Name = "c26001MSR140F010"
        Me.c26001MSR140F010.ReadOnly = True
        Me.c26001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c26001MSR140F010.ToolTipText = "終了日"
        Me.c26001MSR140F010.Visible = False
        Me.c26001MSR140F010.Width = 90
        '
        'c27001MSR140F010
        '
        Me.c27001MSR140F010.DataPropertyName = "END_AGE"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c27001MSR140F010.DefaultCellStyle = DataGridViewCellStyle9
        Me.c27001MSR140F010.HeaderText = "終年齢"
        Me.c27001MSR140F010.Name = "c27001MSR140F010"
        Me.c27001MSR140F010.ReadOnly = True
        Me.c27001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c27001MSR140F010.ToolTipText = "終年齢"
        Me.c27001MSR140F010.Visible = False
        Me.c27001MSR140F010.Width = 65
        '
        'c28001MSR140F010
        '
        Me.c28001MSR140F010.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c28001MSR140F010.HeaderText = "終経路"
        Me.c28001MSR140F010.Name = "c28001MSR140F010"
        Me.c28001MSR140F010.ReadOnly = True
        Me.c28001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c28001MSR140F010.ToolTipText = "終経路"
        Me.c28001MSR140F010.Visible = False
        Me.c28001MSR140F010.Width = 65
        '
        'c29001MSR140F010
        '
        Me.c29001MSR140F010.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c29001MSR140F010.HeaderText = "終転帰"
        Me.c29001MSR140F010.Name = "c29001MSR140F010"
        Me.c29001MSR140F010.ReadOnly = True
        Me.c29001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c29001MSR140F010.ToolTipText = "終転帰"
        Me.c29001MSR140F010.Visible = False
        Me.c29001MSR140F010.Width = 65
        '
        'c30001MSR140F010
        '
        Me.c30001MSR140F010.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N0"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.c30001MSR140F010.DefaultCellStyle = DataGridViewCellStyle10
        Me.c30001MSR140F010.HeaderText = "科日数"
        Me.c30001MSR140F010.Name = "c30001MSR140F010"
        Me.c30001MSR140F010.ReadOnly = True
        Me.c30001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c30001MSR140F010.ToolTipText = "科日数"
        Me.c30001MSR140F010.Visible = False
        Me.c30001MSR140F010.Width = 65
        '
        'c31001MSR140F010
        '
        Me.c31001MSR140F010.DataPropertyName = "IN_METHOD_RNM"
        Me.c31001MSR140F010.HeaderText = "入法"
        Me.c31001MSR140F010.Name = "c31001MSR140F010"
        Me.c31001MSR140F010.ReadOnly = True
        Me.c31001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c31001MSR140F010.ToolTipText = "入法"
        Me.c31001MSR140F010.Width = 65
        '
        'c32001MSR140F010
        '
        Me.c32001MSR140F010.DataPropertyName = "ENTERING_DT"
        Me.c32001MSR140F010.HeaderText = "入室日"
        Me.c32001MSR140F010.Name = "c32001MSR140F010"
        Me.c32001MSR140F010.ReadOnly = True
        Me.c32001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c32001MSR140F010.ToolTipText = "入室日"
        Me.c32001MSR140F010.Width = 95
        '
        'c33001MSR140F010
        '
        Me.c33001MSR140F010.DataPropertyName = "ENTERING_TIME"
        Me.c33001MSR140F010.HeaderText = "入時刻"
        Me.c33001MSR140F010.Name = "c33001MSR140F010"
        Me.c33001MSR140F010.ReadOnly = True
        Me.c33001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c33001MSR140F010.ToolTipText = "入時刻"
        Me.c33001MSR140F010.Width = 65
        '
        'c34001MSR140F010
        '
        Me.c34001MSR140F010.DataPropertyName = "OUT_METHOD_RNM"
        Me.c34001MSR140F010.HeaderText = "出法"
        Me.c34001MSR140F010.Name = "c34001MSR140F010"
        Me.c34001MSR140F010.ReadOnly = True
        Me.c34001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c34001MSR140F010.ToolTipText = "出法"
        Me.c34001MSR140F010.Width = 65
        '
        'c35001MSR140F010
        '
        Me.c35001MSR140F010.DataPropertyName = "LEAVING_DT"
        Me.c35001MSR140F010.HeaderText = "退室日"
        Me.c35001MSR140F010.Name = "c35001MSR140F010"
        Me.c35001MSR140F010.ReadOnly = True
        Me.c35001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c35001MSR140F010.ToolTipText = "退室日"
        Me.c35001MSR140F010.Width = 95
        '
        'c36001MSR140F010
        '
        Me.c36001MSR140F010.DataPropertyName = "LEAVING_TIME"
        Me.c36001MSR140F010.HeaderText = "退時刻"
        Me.c36001MSR140F010.Name = "c36001MSR140F010"
        Me.c36001MSR140F010.ReadOnly = True
        Me.c36001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c36001MSR140F010.ToolTipText = "退時刻"
        Me.c36001MSR140F010.Width = 65
        '
        'c37001MSR140F010
        '
        Me.c37001MSR140F010.DataPropertyName = "SEVERE_DIV_NM"
        Me.c37001MSR140F010.HeaderText = "重症"
        Me.c37001MSR140F010.Name = "c37001MSR140F010"
        Me.c37001MSR140F010.ReadOnly = True
        Me.c37001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c37001MSR140F010.ToolTipText = "重症"
        Me.c37001MSR140F010.Width = 95
        '
        'c38001MSR140F010
        '
        Me.c38001MSR140F010.DataPropertyName = "IN_ROOM_DAYS"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N0"
        Me.c38001MSR140F010.DefaultCellStyle = DataGridViewCellStyle11
        Me.c38001MSR140F010.HeaderText = "日数"
        Me.c38001MSR140F010.Name = "c38001MSR140F010"
        Me.c38001MSR140F010.ReadOnly = True
        Me.c38001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c38001MSR140F010.ToolTipText = "日数"
        Me.c38001MSR140F010.Visible = False
        Me.c38001MSR140F010.Width = 50
        '
        'c39001MSR140F010
        '
        Me.c39001MSR140F010.DataPropertyName = "MED_REQUIRED_TIME"
        Me.c39001MSR140F010.HeaderText = "要時間"
        Me.c39001MSR140F010.Name = "c39001MSR140F010"
        Me.c39001MSR140F010.ReadOnly = True
        Me.c39001MSR140F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c39001MSR140F010.ToolTipText = "要時間"
        Me.c39001MSR140F010.Width = 65
        '
        'MSR140F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 683)
        Me.Controls.Add(Me.dgv001MSR140F010)
        Me.Name = "MSR140F010"
        Me.Text = "救命救急情報一覧"
        Me.Title = "救 命 救 急 情 報 一 覧"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F020, 0)
        Me.Controls.SetChildIndex(Me.dgv001MSR140F010, 0)
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        CType(Me.dgv001MSR140F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv001MSR140F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01001MSR140F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c02001MSR140F010 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents c03001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c40001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c17001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c18001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c19001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c20001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c21001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c22001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c23001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c24001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c25001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c26001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c27001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c28001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c29001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c30001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c31001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c32001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c33001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c34001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c35001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c36001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c37001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c38001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c39001MSR140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
