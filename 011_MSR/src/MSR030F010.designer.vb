<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR030F010
    Inherits MSR000F020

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

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001MSR030F010 = New System.Windows.Forms.DataGridView()
        Me.c01001MSR030F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02001MSR030F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c03001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16001MSR030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MSR000F020.SuspendLayout()
        CType(Me.dgv001MSR030F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005MSR000F020
        '
        Me.btn005MSR000F020.Location = New System.Drawing.Point(775, 8)
        '
        'btn008MSR000F020
        '
        Me.btn008MSR000F020.Location = New System.Drawing.Point(505, 8)
        '
        'btn007MSR000F020
        '
        Me.btn007MSR000F020.Location = New System.Drawing.Point(595, 8)
        '
        'btn006MSR000F020
        '
        Me.btn006MSR000F020.Location = New System.Drawing.Point(685, 8)
        '
        'btn004MSR000F020
        '
        Me.btn004MSR000F020.Location = New System.Drawing.Point(865, 8)
        '
        'lbl002MSR000F020
        '
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(385, 35)
        Me.lbl002MSR000F020.Text = "患 者 基 本 情 報 一 覧"
        '
        'pnl001MSR000F020
        '
        Me.pnl001MSR000F020.Size = New System.Drawing.Size(955, 80)
        '
        'lbl021MSR000F020
        '
        Me.lbl021MSR000F020.Location = New System.Drawing.Point(781, 60)
        '
        'lbl020MSR000F020
        '
        Me.lbl020MSR000F020.Location = New System.Drawing.Point(674, 56)
        '
        'lbl022MSR000F020
        '
        Me.lbl022MSR000F020.Location = New System.Drawing.Point(810, 56)
        '
        'lbl023MSR000F020
        '
        Me.lbl023MSR000F020.Location = New System.Drawing.Point(918, 60)
        '
        'grp017MSR000F020
        '
        Me.grp017MSR000F020.Location = New System.Drawing.Point(500, 2)
        '
        'dgv001MSR030F010
        '
        Me.dgv001MSR030F010.AllowUserToAddRows = False
        Me.dgv001MSR030F010.AllowUserToDeleteRows = False
        Me.dgv001MSR030F010.AllowUserToResizeRows = False
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR030F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgv001MSR030F010.ColumnHeadersHeight = 21
        Me.dgv001MSR030F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MSR030F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MSR030F010, Me.c02001MSR030F010, Me.c03001MSR030F010, Me.c04001MSR030F010, Me.c05001MSR030F010, Me.c06001MSR030F010, Me.c07001MSR030F010, Me.c08001MSR030F010, Me.c09001MSR030F010, Me.c10001MSR030F010, Me.c11001MSR030F010, Me.c12001MSR030F010, Me.c13001MSR030F010, Me.c14001MSR030F010, Me.c15001MSR030F010, Me.c16001MSR030F010})
        Me.dgv001MSR030F010.EnableHeadersVisualStyles = False
        Me.dgv001MSR030F010.Location = New System.Drawing.Point(2, 82)
        Me.dgv001MSR030F010.MultiSelect = False
        Me.dgv001MSR030F010.Name = "dgv001MSR030F010"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR030F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgv001MSR030F010.RowHeadersVisible = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR030F010.RowsDefaultCellStyle = DataGridViewCellStyle23
        Me.dgv001MSR030F010.RowTemplate.Height = 21
        Me.dgv001MSR030F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MSR030F010.Size = New System.Drawing.Size(955, 573)
        Me.dgv001MSR030F010.StandardTab = True
        Me.dgv001MSR030F010.TabIndex = 1
        '
        'c01001MSR030F010
        '
        Me.c01001MSR030F010.DataPropertyName = "SELECTED"
        Me.c01001MSR030F010.FalseValue = "0"
        Me.c01001MSR030F010.Frozen = True
        Me.c01001MSR030F010.HeaderText = ""
        Me.c01001MSR030F010.Name = "c01001MSR030F010"
        Me.c01001MSR030F010.TrueValue = "1"
        Me.c01001MSR030F010.Width = 25
        '
        'c02001MSR030F010
        '
        Me.c02001MSR030F010.DataPropertyName = "PATIENT_NO"
        Me.c02001MSR030F010.Frozen = True
        Me.c02001MSR030F010.HeaderText = "患者番号"
        Me.c02001MSR030F010.Name = "c02001MSR030F010"
        Me.c02001MSR030F010.ReadOnly = True
        Me.c02001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02001MSR030F010.ToolTipText = "患者番号"
        Me.c02001MSR030F010.Width = 95
        '
        'c03001MSR030F010
        '
        Me.c03001MSR030F010.DataPropertyName = "PATIENT_NM"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c03001MSR030F010.DefaultCellStyle = DataGridViewCellStyle24
        Me.c03001MSR030F010.HeaderText = "氏名"
        Me.c03001MSR030F010.Name = "c03001MSR030F010"
        Me.c03001MSR030F010.ReadOnly = True
        Me.c03001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03001MSR030F010.ToolTipText = "氏名"
        Me.c03001MSR030F010.Width = 250
        '
        'c04001MSR030F010
        '
        Me.c04001MSR030F010.DataPropertyName = "PATIENT_KNM"
        Me.c04001MSR030F010.HeaderText = "カナ"
        Me.c04001MSR030F010.Name = "c04001MSR030F010"
        Me.c04001MSR030F010.ReadOnly = True
        Me.c04001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04001MSR030F010.ToolTipText = "氏名カナ"
        Me.c04001MSR030F010.Width = 250
        '
        'c05001MSR030F010
        '
        Me.c05001MSR030F010.DataPropertyName = "GENDER_NM"
        Me.c05001MSR030F010.HeaderText = "性"
        Me.c05001MSR030F010.Name = "c05001MSR030F010"
        Me.c05001MSR030F010.ReadOnly = True
        Me.c05001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05001MSR030F010.ToolTipText = "性"
        Me.c05001MSR030F010.Width = 30
        '
        'c06001MSR030F010
        '
        Me.c06001MSR030F010.DataPropertyName = "BIRTH_DT"
        Me.c06001MSR030F010.HeaderText = "生年月日"
        Me.c06001MSR030F010.Name = "c06001MSR030F010"
        Me.c06001MSR030F010.ReadOnly = True
        Me.c06001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06001MSR030F010.ToolTipText = "生年月日"
        Me.c06001MSR030F010.Width = 95
        '
        'c07001MSR030F010
        '
        Me.c07001MSR030F010.DataPropertyName = "FIRSTHSPVST_DT"
        Me.c07001MSR030F010.HeaderText = "初回来院日"
        Me.c07001MSR030F010.Name = "c07001MSR030F010"
        Me.c07001MSR030F010.ReadOnly = True
        Me.c07001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07001MSR030F010.ToolTipText = "初回来院日"
        Me.c07001MSR030F010.Visible = False
        Me.c07001MSR030F010.Width = 95
        '
        'c08001MSR030F010
        '
        Me.c08001MSR030F010.DataPropertyName = "LASTHSPVST_DT"
        Me.c08001MSR030F010.HeaderText = "最終来院日"
        Me.c08001MSR030F010.Name = "c08001MSR030F010"
        Me.c08001MSR030F010.ReadOnly = True
        Me.c08001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08001MSR030F010.ToolTipText = "最終来院日"
        Me.c08001MSR030F010.Width = 95
        '
        'c09001MSR030F010
        '
        Me.c09001MSR030F010.DataPropertyName = "LASTLEFTHSP_DT"
        Me.c09001MSR030F010.HeaderText = "最終退院日"
        Me.c09001MSR030F010.Name = "c09001MSR030F010"
        Me.c09001MSR030F010.ReadOnly = True
        Me.c09001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09001MSR030F010.ToolTipText = "最終退院日"
        Me.c09001MSR030F010.Visible = False
        Me.c09001MSR030F010.Width = 95
        '
        'c10001MSR030F010
        '
        Me.c10001MSR030F010.DataPropertyName = "NEW_AREA_RNM"
        Me.c10001MSR030F010.HeaderText = "診療圏"
        Me.c10001MSR030F010.Name = "c10001MSR030F010"
        Me.c10001MSR030F010.ReadOnly = True
        Me.c10001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10001MSR030F010.ToolTipText = "診療圏"
        Me.c10001MSR030F010.Visible = False
        Me.c10001MSR030F010.Width = 65
        '
        'c11001MSR030F010
        '
        Me.c11001MSR030F010.DataPropertyName = "DEATH_LCT_RNM"
        Me.c11001MSR030F010.HeaderText = "死亡場所"
        Me.c11001MSR030F010.Name = "c11001MSR030F010"
        Me.c11001MSR030F010.ReadOnly = True
        Me.c11001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11001MSR030F010.ToolTipText = "死亡場所"
        Me.c11001MSR030F010.Visible = False
        Me.c11001MSR030F010.Width = 80
        '
        'c12001MSR030F010
        '
        Me.c12001MSR030F010.DataPropertyName = "DEATH_DT"
        Me.c12001MSR030F010.HeaderText = "死亡日"
        Me.c12001MSR030F010.Name = "c12001MSR030F010"
        Me.c12001MSR030F010.ReadOnly = True
        Me.c12001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12001MSR030F010.ToolTipText = "死亡日"
        Me.c12001MSR030F010.Width = 95
        '
        'c13001MSR030F010
        '
        Me.c13001MSR030F010.DataPropertyName = "DEATH_AGE"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N0"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.c13001MSR030F010.DefaultCellStyle = DataGridViewCellStyle25
        Me.c13001MSR030F010.HeaderText = "死年齢"
        Me.c13001MSR030F010.Name = "c13001MSR030F010"
        Me.c13001MSR030F010.ReadOnly = True
        Me.c13001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13001MSR030F010.ToolTipText = "死年齢"
        Me.c13001MSR030F010.Visible = False
        Me.c13001MSR030F010.Width = 65
        '
        'c14001MSR030F010
        '
        Me.c14001MSR030F010.DataPropertyName = "DEATH_DIV_RNM"
        Me.c14001MSR030F010.HeaderText = "死亡区分"
        Me.c14001MSR030F010.Name = "c14001MSR030F010"
        Me.c14001MSR030F010.ReadOnly = True
        Me.c14001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14001MSR030F010.ToolTipText = "死亡区分"
        Me.c14001MSR030F010.Visible = False
        Me.c14001MSR030F010.Width = 80
        '
        'c15001MSR030F010
        '
        Me.c15001MSR030F010.DataPropertyName = "AFTER_OPE_DEATH_DIV_RNM"
        Me.c15001MSR030F010.HeaderText = "術後死亡"
        Me.c15001MSR030F010.Name = "c15001MSR030F010"
        Me.c15001MSR030F010.ReadOnly = True
        Me.c15001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15001MSR030F010.ToolTipText = "術後死亡"
        Me.c15001MSR030F010.Visible = False
        Me.c15001MSR030F010.Width = 80
        '
        'c16001MSR030F010
        '
        Me.c16001MSR030F010.DataPropertyName = "AUTOPSY_CHK_NM"
        Me.c16001MSR030F010.HeaderText = "剖検"
        Me.c16001MSR030F010.Name = "c16001MSR030F010"
        Me.c16001MSR030F010.ReadOnly = True
        Me.c16001MSR030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c16001MSR030F010.ToolTipText = "剖検"
        Me.c16001MSR030F010.Visible = False
        Me.c16001MSR030F010.Width = 45
        '
        'MSR030F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(959, 683)
        Me.Controls.Add(Me.dgv001MSR030F010)
        Me.Name = "MSR030F010"
        Me.Text = "患者基本情報一覧"
        Me.Title = "患 者 基 本 情 報 一 覧"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F020, 0)
        Me.Controls.SetChildIndex(Me.dgv001MSR030F010, 0)
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        CType(Me.dgv001MSR030F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv001MSR030F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01001MSR030F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c02001MSR030F010 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents c03001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16001MSR030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
