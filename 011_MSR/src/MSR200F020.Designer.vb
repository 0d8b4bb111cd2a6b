<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR200F020
    Inherits MSR000F010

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
        Me.btn001MSR200F020 = New System.Windows.Forms.Button
        Me.btn002MSR200F020 = New System.Windows.Forms.Button
        Me.lbl003MSR200F020 = New System.Windows.Forms.Label
        Me.txt004MSR200F020 = New TELREMEX.BT_TextBox
        Me.pnl001MSR000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004MSR000F010
        '
        Me.btn004MSR000F010.Location = New System.Drawing.Point(538, 8)
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(241, 35)
        Me.lbl002MSR000F010.Text = "パ タ ー ン 名"
        '
        'pnl001MSR000F010
        '
        Me.pnl001MSR000F010.Controls.Add(Me.btn002MSR200F020)
        Me.pnl001MSR000F010.Controls.Add(Me.btn001MSR200F020)
        Me.pnl001MSR000F010.Size = New System.Drawing.Size(631, 55)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn004MSR000F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.lbl002MSR000F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn005MSR000F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn001MSR200F020, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn002MSR200F020, 0)
        '
        'btn005MSR000F010
        '
        Me.btn005MSR000F010.Location = New System.Drawing.Point(358, 8)
        Me.btn005MSR000F010.Text = "更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'btn001MSR200F020
        '
        Me.btn001MSR200F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn001MSR200F020.Location = New System.Drawing.Point(268, 8)
        Me.btn001MSR200F020.Name = "btn001MSR200F020"
        Me.btn001MSR200F020.Size = New System.Drawing.Size(85, 40)
        Me.btn001MSR200F020.TabIndex = 0
        Me.btn001MSR200F020.TabStop = False
        Me.btn001MSR200F020.Text = "追加" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btn001MSR200F020.UseVisualStyleBackColor = True
        '
        'btn002MSR200F020
        '
        Me.btn002MSR200F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn002MSR200F020.Location = New System.Drawing.Point(448, 8)
        Me.btn002MSR200F020.Name = "btn002MSR200F020"
        Me.btn002MSR200F020.Size = New System.Drawing.Size(85, 40)
        Me.btn002MSR200F020.TabIndex = 0
        Me.btn002MSR200F020.TabStop = False
        Me.btn002MSR200F020.Text = "削除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btn002MSR200F020.UseVisualStyleBackColor = True
        '
        'lbl003MSR200F020
        '
        Me.lbl003MSR200F020.AutoSize = True
        Me.lbl003MSR200F020.Location = New System.Drawing.Point(14, 93)
        Me.lbl003MSR200F020.Name = "lbl003MSR200F020"
        Me.lbl003MSR200F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl003MSR200F020.TabIndex = 2
        Me.lbl003MSR200F020.Text = "パターン名"
        '
        'txt004MSR200F020
        '
        Me.txt004MSR200F020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt004MSR200F020.Location = New System.Drawing.Point(110, 90)
        Me.txt004MSR200F020.MaxLength = 30
        Me.txt004MSR200F020.Name = "txt004MSR200F020"
        Me.txt004MSR200F020.Size = New System.Drawing.Size(490, 22)
        Me.txt004MSR200F020.TabIndex = 1
        '
        'MSR200F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(634, 168)
        Me.Controls.Add(Me.lbl003MSR200F020)
        Me.Controls.Add(Me.txt004MSR200F020)
        Me.Name = "MSR200F020"
        Me.Text = "パターン名"
        Me.Title = "パ タ ー ン 名"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.txt004MSR200F020, 0)
        Me.Controls.SetChildIndex(Me.lbl003MSR200F020, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn001MSR200F020 As System.Windows.Forms.Button
    Friend WithEvents btn002MSR200F020 As System.Windows.Forms.Button
    Friend WithEvents lbl003MSR200F020 As System.Windows.Forms.Label
    Friend WithEvents txt004MSR200F020 As TELREMEX.BT_TextBox
End Class
