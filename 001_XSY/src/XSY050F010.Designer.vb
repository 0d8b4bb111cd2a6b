<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XSY050F010
    Inherits XSY.XSY000F010

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn002XSY050F010 = New System.Windows.Forms.Button
        Me.btn003XSY050F010 = New System.Windows.Forms.Button
        Me.tab005XSY050F010 = New System.Windows.Forms.TabControl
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
        Me.pnl001XSY000F010.Controls.Add(Me.btn002XSY050F010)
        Me.pnl001XSY000F010.Controls.Add(Me.btn003XSY050F010)
        '
        'btn002XSY050F010
        '
        Me.btn002XSY050F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn002XSY050F010.Location = New System.Drawing.Point(516, 7)
        Me.btn002XSY050F010.Name = "btn002XSY050F010"
        Me.btn002XSY050F010.Size = New System.Drawing.Size(85, 40)
        Me.btn002XSY050F010.TabStop = False
        Me.btn002XSY050F010.Text = "更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn002XSY050F010.UseVisualStyleBackColor = True
        '
        'btn003XSY050F010
        '
        Me.btn003XSY050F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn003XSY050F010.Location = New System.Drawing.Point(607, 7)
        Me.btn003XSY050F010.Name = "btn003XSY050F010"
        Me.btn003XSY050F010.Size = New System.Drawing.Size(85, 40)
        Me.btn003XSY050F010.TabStop = False
        Me.btn003XSY050F010.Text = "印刷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.btn003XSY050F010.UseVisualStyleBackColor = True
        '
        'tab005XSY050F010
        '
        Me.tab005XSY050F010.Location = New System.Drawing.Point(12, 66)
        Me.tab005XSY050F010.Name = "tab005XSY050F010"
        Me.tab005XSY050F010.Size = New System.Drawing.Size(766, 322)
        Me.tab005XSY050F010.TabIndex = 0
        '
        'XSY050F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(790, 414)
        Me.Controls.Add(Me.tab005XSY050F010)
        Me.Name = "XSY050F010"
        Me.Text = "動作環境設定"
        Me.Title = "動作環境設定"
        Me.Controls.SetChildIndex(Me.pnl001XSY000F010, 0)
        Me.pnl001XSY000F010.ResumeLayout(False)
        Me.pnl001XSY000F010.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn002XSY050F010 As System.Windows.Forms.Button
    Friend WithEvents btn003XSY050F010 As System.Windows.Forms.Button
    Friend WithEvents tab005XSY050F010 As System.Windows.Forms.TabControl
End Class
