<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL040F010
    Inherits BRIVIVEL.BRIVIVEL000F010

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btn003BRIVIVEL040F010 = New System.Windows.Forms.Button
        Me.btn002BRIVIVEL040F010 = New System.Windows.Forms.Button
        Me.btn001BRIVIVEL040F010 = New System.Windows.Forms.Button
        Me.btn005BRIVIVEL040F010 = New System.Windows.Forms.Button
        Me.btn004BRIVIVEL040F010 = New System.Windows.Forms.Button
        Me.dgv006BRIVIVEL040F010 = New System.Windows.Forms.DataGridView
        Me.c01006BRIVIVEL040F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.c02006BRIVIVEL040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03006BRIVIVEL040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04006BRIVIVEL040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        CType(Me.dgv006BRIVIVEL040F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(403, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(312, 7)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002BRIVIVEL000F010.Text = "表 示 項 目 選 択"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(495, 55)
        '
        'btn003BRIVIVEL040F010
        '
        Me.btn003BRIVIVEL040F010.CausesValidation = False
        Me.btn003BRIVIVEL040F010.Location = New System.Drawing.Point(32, 123)
        Me.btn003BRIVIVEL040F010.Name = "btn003BRIVIVEL040F010"
        Me.btn003BRIVIVEL040F010.Size = New System.Drawing.Size(86, 27)
        Me.btn003BRIVIVEL040F010.TabIndex = 0
        Me.btn003BRIVIVEL040F010.TabStop = False
        Me.btn003BRIVIVEL040F010.Text = "初期値"
        Me.btn003BRIVIVEL040F010.UseVisualStyleBackColor = True
        '
        'btn002BRIVIVEL040F010
        '
        Me.btn002BRIVIVEL040F010.CausesValidation = False
        Me.btn002BRIVIVEL040F010.Location = New System.Drawing.Point(32, 95)
        Me.btn002BRIVIVEL040F010.Name = "btn002BRIVIVEL040F010"
        Me.btn002BRIVIVEL040F010.Size = New System.Drawing.Size(86, 27)
        Me.btn002BRIVIVEL040F010.TabIndex = 0
        Me.btn002BRIVIVEL040F010.TabStop = False
        Me.btn002BRIVIVEL040F010.Text = "全解除"
        Me.btn002BRIVIVEL040F010.UseVisualStyleBackColor = True
        '
        'btn001BRIVIVEL040F010
        '
        Me.btn001BRIVIVEL040F010.CausesValidation = False
        Me.btn001BRIVIVEL040F010.Location = New System.Drawing.Point(32, 67)
        Me.btn001BRIVIVEL040F010.Name = "btn001BRIVIVEL040F010"
        Me.btn001BRIVIVEL040F010.Size = New System.Drawing.Size(86, 27)
        Me.btn001BRIVIVEL040F010.TabIndex = 0
        Me.btn001BRIVIVEL040F010.TabStop = False
        Me.btn001BRIVIVEL040F010.Text = "全選択"
        Me.btn001BRIVIVEL040F010.UseVisualStyleBackColor = True
        '
        'btn005BRIVIVEL040F010
        '
        Me.btn005BRIVIVEL040F010.CausesValidation = False
        Me.btn005BRIVIVEL040F010.Location = New System.Drawing.Point(433, 233)
        Me.btn005BRIVIVEL040F010.Name = "btn005BRIVIVEL040F010"
        Me.btn005BRIVIVEL040F010.Size = New System.Drawing.Size(29, 168)
        Me.btn005BRIVIVEL040F010.TabIndex = 0
        Me.btn005BRIVIVEL040F010.TabStop = False
        Me.btn005BRIVIVEL040F010.Text = "選択項目を↓に移動"
        Me.btn005BRIVIVEL040F010.UseVisualStyleBackColor = True
        '
        'btn004BRIVIVEL040F010
        '
        Me.btn004BRIVIVEL040F010.CausesValidation = False
        Me.btn004BRIVIVEL040F010.Location = New System.Drawing.Point(433, 66)
        Me.btn004BRIVIVEL040F010.Name = "btn004BRIVIVEL040F010"
        Me.btn004BRIVIVEL040F010.Size = New System.Drawing.Size(29, 168)
        Me.btn004BRIVIVEL040F010.TabIndex = 0
        Me.btn004BRIVIVEL040F010.TabStop = False
        Me.btn004BRIVIVEL040F010.Text = "選択項目を↑に移動"
        Me.btn004BRIVIVEL040F010.UseVisualStyleBackColor = True
        '
        'dgv006BRIVIVEL040F010
        '
        Me.dgv006BRIVIVEL040F010.AllowUserToAddRows = False
        Me.dgv006BRIVIVEL040F010.AllowUserToDeleteRows = False
        Me.dgv006BRIVIVEL040F010.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv006BRIVIVEL040F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv006BRIVIVEL040F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv006BRIVIVEL040F010.ColumnHeadersVisible = False
        Me.dgv006BRIVIVEL040F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01006BRIVIVEL040F010, Me.c02006BRIVIVEL040F010, Me.c03006BRIVIVEL040F010, Me.c04006BRIVIVEL040F010})
        Me.dgv006BRIVIVEL040F010.Location = New System.Drawing.Point(124, 67)
        Me.dgv006BRIVIVEL040F010.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.dgv006BRIVIVEL040F010.MultiSelect = False
        Me.dgv006BRIVIVEL040F010.Name = "dgv006BRIVIVEL040F010"
        Me.dgv006BRIVIVEL040F010.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv006BRIVIVEL040F010.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv006BRIVIVEL040F010.RowTemplate.Height = 21
        Me.dgv006BRIVIVEL040F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv006BRIVIVEL040F010.Size = New System.Drawing.Size(307, 333)
        Me.dgv006BRIVIVEL040F010.StandardTab = True
        Me.dgv006BRIVIVEL040F010.TabIndex = 1
        '
        'c01006BRIVIVEL040F010
        '
        Me.c01006BRIVIVEL040F010.DataPropertyName = "SELECTED"
        Me.c01006BRIVIVEL040F010.FalseValue = "0"
        Me.c01006BRIVIVEL040F010.HeaderText = ""
        Me.c01006BRIVIVEL040F010.Name = "c01006BRIVIVEL040F010"
        Me.c01006BRIVIVEL040F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c01006BRIVIVEL040F010.TrueValue = "-1"
        Me.c01006BRIVIVEL040F010.Width = 25
        '
        'c02006BRIVIVEL040F010
        '
        Me.c02006BRIVIVEL040F010.DataPropertyName = "COLUMN_CD"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c02006BRIVIVEL040F010.DefaultCellStyle = DataGridViewCellStyle3
        Me.c02006BRIVIVEL040F010.HeaderText = "項目キー"
        Me.c02006BRIVIVEL040F010.Name = "c02006BRIVIVEL040F010"
        Me.c02006BRIVIVEL040F010.ReadOnly = True
        Me.c02006BRIVIVEL040F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c02006BRIVIVEL040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02006BRIVIVEL040F010.ToolTipText = "項目キー"
        Me.c02006BRIVIVEL040F010.Visible = False
        Me.c02006BRIVIVEL040F010.Width = 200
        '
        'c03006BRIVIVEL040F010
        '
        Me.c03006BRIVIVEL040F010.DataPropertyName = "COLUMN_NM"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c03006BRIVIVEL040F010.DefaultCellStyle = DataGridViewCellStyle4
        Me.c03006BRIVIVEL040F010.HeaderText = "項目"
        Me.c03006BRIVIVEL040F010.Name = "c03006BRIVIVEL040F010"
        Me.c03006BRIVIVEL040F010.ReadOnly = True
        Me.c03006BRIVIVEL040F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c03006BRIVIVEL040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03006BRIVIVEL040F010.ToolTipText = "項目"
        Me.c03006BRIVIVEL040F010.Width = 262
        '
        'c04006BRIVIVEL040F010
        '
        Me.c04006BRIVIVEL040F010.DataPropertyName = "COLUMN_DSPORDER"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c04006BRIVIVEL040F010.DefaultCellStyle = DataGridViewCellStyle5
        Me.c04006BRIVIVEL040F010.HeaderText = "表示順"
        Me.c04006BRIVIVEL040F010.Name = "c04006BRIVIVEL040F010"
        Me.c04006BRIVIVEL040F010.ReadOnly = True
        Me.c04006BRIVIVEL040F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c04006BRIVIVEL040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04006BRIVIVEL040F010.ToolTipText = "表示順"
        Me.c04006BRIVIVEL040F010.Visible = False
        Me.c04006BRIVIVEL040F010.Width = 25
        '
        'BRIVIVEL040F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(495, 434)
        Me.Controls.Add(Me.dgv006BRIVIVEL040F010)
        Me.Controls.Add(Me.btn003BRIVIVEL040F010)
        Me.Controls.Add(Me.btn002BRIVIVEL040F010)
        Me.Controls.Add(Me.btn001BRIVIVEL040F010)
        Me.Controls.Add(Me.btn005BRIVIVEL040F010)
        Me.Controls.Add(Me.btn004BRIVIVEL040F010)
        Me.Name = "BRIVIVEL040F010"
        Me.Text = "表示項目選択"
        Me.Title = "表 示 項 目 選 択"
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.btn004BRIVIVEL040F010, 0)
        Me.Controls.SetChildIndex(Me.btn005BRIVIVEL040F010, 0)
        Me.Controls.SetChildIndex(Me.btn001BRIVIVEL040F010, 0)
        Me.Controls.SetChildIndex(Me.btn002BRIVIVEL040F010, 0)
        Me.Controls.SetChildIndex(Me.btn003BRIVIVEL040F010, 0)
        Me.Controls.SetChildIndex(Me.dgv006BRIVIVEL040F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        CType(Me.dgv006BRIVIVEL040F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents c01006BRIVIVEL040F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c02006BRIVIVEL040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03006BRIVIVEL040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04006BRIVIVEL040F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents btn003BRIVIVEL040F010 As System.Windows.Forms.Button
    Private WithEvents btn002BRIVIVEL040F010 As System.Windows.Forms.Button
    Private WithEvents btn001BRIVIVEL040F010 As System.Windows.Forms.Button
    Private WithEvents btn005BRIVIVEL040F010 As System.Windows.Forms.Button
    Private WithEvents btn004BRIVIVEL040F010 As System.Windows.Forms.Button
    Private WithEvents dgv006BRIVIVEL040F010 As System.Windows.Forms.DataGridView
End Class
