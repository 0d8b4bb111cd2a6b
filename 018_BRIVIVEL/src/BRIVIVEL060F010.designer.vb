Option Explicit On
Option Infer Off

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL060F010
    Inherits BRIVIVEL.BRIVIVEL000F010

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
        Me.btn001BRIVIVEL060F010 = New System.Windows.Forms.Button()
        Me.btn002BRIVIVEL060F010 = New System.Windows.Forms.Button()
        Me.lbl003BRIVIVEL060F010 = New System.Windows.Forms.Label()
        Me.txt004BRIVIVEL060F010 = New TELREMEX.BT_TextBox()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(538, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.CausesValidation = False
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(447, 7)
        Me.btn004BRIVIVEL000F010.Text = "削除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002BRIVIVEL000F010.Text = "タ イ ト ル"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn001BRIVIVEL060F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn002BRIVIVEL060F010)
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(630, 55)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn002BRIVIVEL060F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn001BRIVIVEL060F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
        '
        'btn001BRIVIVEL060F010
        '
        Me.btn001BRIVIVEL060F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001BRIVIVEL060F010.Location = New System.Drawing.Point(265, 7)
        Me.btn001BRIVIVEL060F010.Name = "btn001BRIVIVEL060F010"
        Me.btn001BRIVIVEL060F010.Size = New System.Drawing.Size(85, 40)
        Me.btn001BRIVIVEL060F010.TabIndex = 0
        Me.btn001BRIVIVEL060F010.TabStop = False
        Me.btn001BRIVIVEL060F010.Text = "追加" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btn001BRIVIVEL060F010.UseVisualStyleBackColor = True
        '
        'btn002BRIVIVEL060F010
        '
        Me.btn002BRIVIVEL060F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn002BRIVIVEL060F010.Location = New System.Drawing.Point(356, 7)
        Me.btn002BRIVIVEL060F010.Name = "btn002BRIVIVEL060F010"
        Me.btn002BRIVIVEL060F010.Size = New System.Drawing.Size(85, 40)
        Me.btn002BRIVIVEL060F010.TabIndex = 0
        Me.btn002BRIVIVEL060F010.TabStop = False
        Me.btn002BRIVIVEL060F010.Text = "更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn002BRIVIVEL060F010.UseVisualStyleBackColor = True
        '
        'lbl003BRIVIVEL060F010
        '
        Me.lbl003BRIVIVEL060F010.Location = New System.Drawing.Point(14, 93)
        Me.lbl003BRIVIVEL060F010.Name = "lbl003BRIVIVEL060F010"
        Me.lbl003BRIVIVEL060F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl003BRIVIVEL060F010.TabIndex = 0
        Me.lbl003BRIVIVEL060F010.Text = "タイトル"
        '
        'txt004BRIVIVEL060F010
        '
        Me.txt004BRIVIVEL060F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt004BRIVIVEL060F010.Location = New System.Drawing.Point(91, 90)
        Me.txt004BRIVIVEL060F010.MaxLength = 50
        Me.txt004BRIVIVEL060F010.Name = "txt004BRIVIVEL060F010"
        Me.txt004BRIVIVEL060F010.Size = New System.Drawing.Size(490, 22)
        Me.txt004BRIVIVEL060F010.TabIndex = 1
        '
        'BRIVIVEL060F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(630, 164)
        Me.Controls.Add(Me.lbl003BRIVIVEL060F010)
        Me.Controls.Add(Me.txt004BRIVIVEL060F010)
        Me.Name = "BRIVIVEL060F010"
        Me.Text = "タイトル"
        Me.Title = "タ イ ト ル"
        Me.Controls.SetChildIndex(Me.txt004BRIVIVEL060F010, 0)
        Me.Controls.SetChildIndex(Me.lbl003BRIVIVEL060F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl003BRIVIVEL060F010 As System.Windows.Forms.Label
    Private WithEvents txt004BRIVIVEL060F010 As TELREMEX.BT_TextBox
    Private WithEvents btn001BRIVIVEL060F010 As System.Windows.Forms.Button
    Private WithEvents btn002BRIVIVEL060F010 As System.Windows.Forms.Button
End Class
