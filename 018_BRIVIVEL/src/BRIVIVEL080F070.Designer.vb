<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL080F070
    Inherits BRIVIVEL.BRIVIVEL000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001BRIVIVEL080F070 = New System.Windows.Forms.DataGridView()
        Me.c01001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001BRIVIVEL080F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        CType(Me.dgv001BRIVIVEL080F070, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(894, 7)
        Me.btn005BRIVIVEL000F010.TabIndex = 2
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(804, 7)
        Me.btn004BRIVIVEL000F010.TabIndex = 1
        Me.btn004BRIVIVEL000F010.Text = "印刷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&P)"
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(241, 35)
        Me.lbl002BRIVIVEL000F010.Text = "貸 出 中 一 覧"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(986, 55)
        '
        'dgv001BRIVIVEL080F070
        '
        Me.dgv001BRIVIVEL080F070.AllowUserToAddRows = False
        Me.dgv001BRIVIVEL080F070.AllowUserToDeleteRows = False
        Me.dgv001BRIVIVEL080F070.AllowUserToResizeRows = False
        Me.dgv001BRIVIVEL080F070.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001BRIVIVEL080F070.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001BRIVIVEL080F070, Me.c02001BRIVIVEL080F070, Me.c03001BRIVIVEL080F070, Me.c04001BRIVIVEL080F070, Me.c05001BRIVIVEL080F070, Me.c06001BRIVIVEL080F070, Me.c07001BRIVIVEL080F070, Me.c08001BRIVIVEL080F070, Me.c09001BRIVIVEL080F070, Me.c10001BRIVIVEL080F070, Me.c11001BRIVIVEL080F070})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001BRIVIVEL080F070.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001BRIVIVEL080F070.EnableHeadersVisualStyles = False
        Me.dgv001BRIVIVEL080F070.Location = New System.Drawing.Point(1, 56)
        Me.dgv001BRIVIVEL080F070.MultiSelect = False
        Me.dgv001BRIVIVEL080F070.Name = "dgv001BRIVIVEL080F070"
        Me.dgv001BRIVIVEL080F070.ReadOnly = True
        Me.dgv001BRIVIVEL080F070.RowHeadersVisible = False
        Me.dgv001BRIVIVEL080F070.RowTemplate.Height = 21
        Me.dgv001BRIVIVEL080F070.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001BRIVIVEL080F070.Size = New System.Drawing.Size(983, 465)
        Me.dgv001BRIVIVEL080F070.TabIndex = 1
        '
        'c01001BRIVIVEL080F070
        '
        Me.c01001BRIVIVEL080F070.DataPropertyName = "LENDAIM_RNM"
        Me.c01001BRIVIVEL080F070.FillWeight = 65.0!
        Me.c01001BRIVIVEL080F070.HeaderText = "目的"
        Me.c01001BRIVIVEL080F070.Name = "c01001BRIVIVEL080F070"
        Me.c01001BRIVIVEL080F070.ReadOnly = True
        Me.c01001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01001BRIVIVEL080F070.ToolTipText = "貸出目的"
        Me.c01001BRIVIVEL080F070.Width = 65
        '
        'c02001BRIVIVEL080F070
        '
        Me.c02001BRIVIVEL080F070.DataPropertyName = "ISSUE_DT"
        Me.c02001BRIVIVEL080F070.FillWeight = 95.0!
        Me.c02001BRIVIVEL080F070.HeaderText = "貸出日"
        Me.c02001BRIVIVEL080F070.Name = "c02001BRIVIVEL080F070"
        Me.c02001BRIVIVEL080F070.ReadOnly = True
        Me.c02001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02001BRIVIVEL080F070.ToolTipText = "貸出日"
        Me.c02001BRIVIVEL080F070.Width = 95
        '
        'c03001BRIVIVEL080F070
        '
        Me.c03001BRIVIVEL080F070.DataPropertyName = "EXPECTBACK_DT"
        Me.c03001BRIVIVEL080F070.FillWeight = 95.0!
        Me.c03001BRIVIVEL080F070.HeaderText = "返却予定日"
        Me.c03001BRIVIVEL080F070.Name = "c03001BRIVIVEL080F070"
        Me.c03001BRIVIVEL080F070.ReadOnly = True
        Me.c03001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03001BRIVIVEL080F070.ToolTipText = "返却予定日"
        Me.c03001BRIVIVEL080F070.Width = 95
        '
        'c04001BRIVIVEL080F070
        '
        Me.c04001BRIVIVEL080F070.DataPropertyName = "BORROWER_DIV_RNM"
        Me.c04001BRIVIVEL080F070.FillWeight = 65.0!
        Me.c04001BRIVIVEL080F070.HeaderText = "借部門"
        Me.c04001BRIVIVEL080F070.Name = "c04001BRIVIVEL080F070"
        Me.c04001BRIVIVEL080F070.ReadOnly = True
        Me.c04001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04001BRIVIVEL080F070.ToolTipText = "借用者部門"
        Me.c04001BRIVIVEL080F070.Width = 65
        '
        'c05001BRIVIVEL080F070
        '
        Me.c05001BRIVIVEL080F070.DataPropertyName = "BORROWER_NM"
        Me.c05001BRIVIVEL080F070.FillWeight = 130.0!
        Me.c05001BRIVIVEL080F070.HeaderText = "借用者氏名"
        Me.c05001BRIVIVEL080F070.Name = C_COL_BORROWER_NM
        Me.c05001BRIVIVEL080F070.ReadOnly = True
        Me.c05001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05001BRIVIVEL080F070.ToolTipText = "借用者氏名"
        Me.c05001BRIVIVEL080F070.Width = 130
        '
        'c06001BRIVIVEL080F070
        '
        Me.c06001BRIVIVEL080F070.DataPropertyName = "LENDITEM_RNM"
        Me.c06001BRIVIVEL080F070.FillWeight = 65.0!
        Me.c06001BRIVIVEL080F070.HeaderText = "貸出物"
        Me.c06001BRIVIVEL080F070.Name = "c06001BRIVIVEL080F070"
        Me.c06001BRIVIVEL080F070.ReadOnly = True
        Me.c06001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06001BRIVIVEL080F070.ToolTipText = "貸出物"
        Me.c06001BRIVIVEL080F070.Width = 65
        '
        'c07001BRIVIVEL080F070
        '
        Me.c07001BRIVIVEL080F070.DataPropertyName = "PATIENT_NO"
        Me.c07001BRIVIVEL080F070.FillWeight = 95.0!
        Me.c07001BRIVIVEL080F070.HeaderText = "患者番号"
        Me.c07001BRIVIVEL080F070.Name = "c07001BRIVIVEL080F070"
        Me.c07001BRIVIVEL080F070.ReadOnly = True
        Me.c07001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07001BRIVIVEL080F070.ToolTipText = "患者番号"
        Me.c07001BRIVIVEL080F070.Width = 95
        '
        'c08001BRIVIVEL080F070
        '
        Me.c08001BRIVIVEL080F070.DataPropertyName = "HISTORY_NO"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c08001BRIVIVEL080F070.DefaultCellStyle = DataGridViewCellStyle2
        Me.c08001BRIVIVEL080F070.FillWeight = 80.0!
        Me.c08001BRIVIVEL080F070.HeaderText = "歴番号"
        Me.c08001BRIVIVEL080F070.Name = "c08001BRIVIVEL080F070"
        Me.c08001BRIVIVEL080F070.ReadOnly = True
        Me.c08001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08001BRIVIVEL080F070.ToolTipText = "歴番号"
        Me.c08001BRIVIVEL080F070.Width = 80
        '
        'c09001BRIVIVEL080F070
        '
        Me.c09001BRIVIVEL080F070.DataPropertyName = "BYOREKI_NO"
        Me.c09001BRIVIVEL080F070.FillWeight = 95.0!
        Me.c09001BRIVIVEL080F070.HeaderText = "病歴番号"
        Me.c09001BRIVIVEL080F070.Name = C_COL_BYOREKI_NO
        Me.c09001BRIVIVEL080F070.ReadOnly = True
        Me.c09001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09001BRIVIVEL080F070.ToolTipText = "病歴番号"
        Me.c09001BRIVIVEL080F070.Width = 95
        '
        'c10001BRIVIVEL080F070
        '
        Me.c10001BRIVIVEL080F070.DataPropertyName = "DEPT_RNM"
        Me.c10001BRIVIVEL080F070.FillWeight = 65.0!
        Me.c10001BRIVIVEL080F070.HeaderText = "診療科"
        Me.c10001BRIVIVEL080F070.Name = "c10001BRIVIVEL080F070"
        Me.c10001BRIVIVEL080F070.ReadOnly = True
        Me.c10001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10001BRIVIVEL080F070.ToolTipText = "診療科"
        Me.c10001BRIVIVEL080F070.Width = 65
        '
        'c11001BRIVIVEL080F070
        '
        Me.c11001BRIVIVEL080F070.DataPropertyName = "END_DT"
        Me.c11001BRIVIVEL080F070.FillWeight = 110.0!
        Me.c11001BRIVIVEL080F070.HeaderText = C_TITLE_OUT_HSP_DT
        Me.c11001BRIVIVEL080F070.Name = C_COL_END_DT
        Me.c11001BRIVIVEL080F070.ReadOnly = True
        Me.c11001BRIVIVEL080F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11001BRIVIVEL080F070.ToolTipText = C_TITLE_OUT_HSP_DT
        Me.c11001BRIVIVEL080F070.Width = 110
        '
        'BRIVIVEL080F070
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(986, 546)
        Me.Controls.Add(Me.dgv001BRIVIVEL080F070)
        Me.Name = "BRIVIVEL080F070"
        Me.Text = "貸出中一覧"
        Me.Title = "貸 出 中 一 覧"
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.dgv001BRIVIVEL080F070, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        CType(Me.dgv001BRIVIVEL080F070, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv001BRIVIVEL080F070 As System.Windows.Forms.DataGridView
    Friend WithEvents c01001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11001BRIVIVEL080F070 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
