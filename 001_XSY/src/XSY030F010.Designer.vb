<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XSY030F010
    Inherits XSY.XSY000F010

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn002XSY030F010 = New System.Windows.Forms.Button
        Me.dgv003XSY030F010 = New System.Windows.Forms.DataGridView
        Me.pnl001XSY000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004XSY000F010
        '
        Me.btn004XSY000F010.Location = New System.Drawing.Point(698, 7)
        Me.btn004XSY000F010.Text = "終了(F12)"
        '
        'pnl001XSY000F010
        '
        Me.pnl001XSY000F010.Controls.Add(Me.btn002XSY030F010)
        '
        'btn002XSY030F010
        '
        Me.btn002XSY030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn002XSY030F010.Location = New System.Drawing.Point(607, 7)
        Me.btn002XSY030F010.Name = "btn002XSY030F010"
        Me.btn002XSY030F010.Size = New System.Drawing.Size(85, 40)
        Me.btn002XSY030F010.TabStop = False
        Me.btn002XSY030F010.Text = "端末登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn002XSY030F010.UseVisualStyleBackColor = True
        '
        'dgv003XSY030F010
        '
        Me.dgv003XSY030F010.AllowUserToAddRows = False
        Me.dgv003XSY030F010.AllowUserToDeleteRows = False
        Me.dgv003XSY030F010.AutoGenerateColumns = False
        Me.dgv003XSY030F010.Location = New System.Drawing.Point(12, 66)
        Me.dgv003XSY030F010.MultiSelect = False
        Me.dgv003XSY030F010.Name = "dgv003XSY030F010"
        Me.dgv003XSY030F010.ReadOnly = True
        Me.dgv003XSY030F010.RowHeadersVisible = False
        Me.dgv003XSY030F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv003XSY030F010.Size = New System.Drawing.Size(766, 322)
        Me.dgv003XSY030F010.TabIndex = 0
        For Each c As String() In {({"PRD_NO", "製品No"}), ({"PRD_NM", "製品名"}), ({"REQ_ACTIVATION", "要アクティベーション"}), ({"LIC_NUM", "ライセンス数"})}
            Me.dgv003XSY030F010.Columns.Add(New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = c(0), .DataPropertyName = c(0), .HeaderText = c(1), .Width = If(c(0) = "PRD_NM", 300, 140)})
        Next
        '
        'XSY030F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(790, 414)
        Me.Controls.Add(Me.dgv003XSY030F010)
        Me.Name = "XSY030F010"
        Me.Text = "使用製品一覧"
        Me.Title = "使用製品一覧"
        Me.Controls.SetChildIndex(Me.pnl001XSY000F010, 0)
        Me.pnl001XSY000F010.ResumeLayout(False)
        Me.pnl001XSY000F010.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn002XSY030F010 As System.Windows.Forms.Button
    Friend WithEvents dgv003XSY030F010 As System.Windows.Forms.DataGridView
End Class
