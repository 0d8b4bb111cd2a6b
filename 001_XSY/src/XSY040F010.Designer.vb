<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XSY040F010
    Inherits XSY.XSY000F010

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
        Me.btn001XSY040F010 = New System.Windows.Forms.Button
        Me.lbl002XSY040F010 = New System.Windows.Forms.Label
        Me.lbl004XSY040F010 = New System.Windows.Forms.Label
        Me.lbl006XSY040F010 = New System.Windows.Forms.Label
        Me.lbl008XSY040F010 = New System.Windows.Forms.Label
        Me.txt003XSY040F010 = New TELREMEX.BT_TextBox
        Me.txt005XSY040F010 = New TELREMEX.BT_TextBox
        Me.txt007XSY040F010 = New TELREMEX.BT_TextBox
        Me.lbl010XSY040F010 = New System.Windows.Forms.Label
        Me.lbl009XSY040F010 = New System.Windows.Forms.Label
        Me.lbl011XSY040F010 = New System.Windows.Forms.Label
        Me.pnl001XSY000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004XSY000F010
        '
        Me.btn004XSY000F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn004XSY000F010.Location = New System.Drawing.Point(572, 7)
        Me.btn004XSY000F010.Text = "終了(F12)"
        '
        'lbl002XSY000F010
        '
        Me.lbl002XSY000F010.Size = New System.Drawing.Size(337, 35)
        Me.lbl002XSY000F010.Text = "パ ス ワ ー ド 変 更"
        '
        'pnl001XSY000F010
        '
        Me.pnl001XSY000F010.Controls.Add(Me.btn001XSY040F010)
        Me.pnl001XSY000F010.Size = New System.Drawing.Size(664, 55)
        Me.pnl001XSY000F010.TabIndex = 0
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.btn001XSY040F010, 0)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.btn004XSY000F010, 0)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.lbl002XSY000F010, 0)
        '
        'btn001XSY040F010
        '
        Me.btn001XSY040F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn001XSY040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001XSY040F010.Location = New System.Drawing.Point(481, 7)
        Me.btn001XSY040F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn001XSY040F010.Name = "btn001XSY040F010"
        Me.btn001XSY040F010.Size = New System.Drawing.Size(85, 40)
        Me.btn001XSY040F010.TabIndex = 0
        Me.btn001XSY040F010.TabStop = False
        Me.btn001XSY040F010.Text = "更新" & Global.Microsoft.VisualBasic.vbCrLf & "(F7)"
        Me.btn001XSY040F010.UseVisualStyleBackColor = True
        '
        'lbl002XSY040F010
        '
        Me.lbl002XSY040F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl002XSY040F010.Location = New System.Drawing.Point(15, 70)
        Me.lbl002XSY040F010.Name = "lbl002XSY040F010"
        Me.lbl002XSY040F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl002XSY040F010.TabIndex = 0
        Me.lbl002XSY040F010.Text = "現行パスワード"
        '
        'lbl004XSY040F010
        '
        Me.lbl004XSY040F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl004XSY040F010.Location = New System.Drawing.Point(15, 96)
        Me.lbl004XSY040F010.Name = "lbl004XSY040F010"
        Me.lbl004XSY040F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl004XSY040F010.TabIndex = 0
        Me.lbl004XSY040F010.Text = "新パスワード"
        '
        'lbl006XSY040F010
        '
        Me.lbl006XSY040F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl006XSY040F010.Location = New System.Drawing.Point(15, 122)
        Me.lbl006XSY040F010.Name = "lbl006XSY040F010"
        Me.lbl006XSY040F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl006XSY040F010.TabIndex = 0
        Me.lbl006XSY040F010.Text = "確認入力"
        '
        'lbl008XSY040F010
        '
        Me.lbl008XSY040F010.Location = New System.Drawing.Point(329, 96)
        Me.lbl008XSY040F010.Name = "lbl008XSY040F010"
        Me.lbl008XSY040F010.Size = New System.Drawing.Size(151, 15)
        Me.lbl008XSY040F010.TabIndex = 0
        Me.lbl008XSY040F010.Text = "パスワード有効期間"
        '
        'txt003XSY040F010
        '
        Me.txt003XSY040F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt003XSY040F010.Location = New System.Drawing.Point(140, 67)
        Me.txt003XSY040F010.MaxLength = 20
        Me.txt003XSY040F010.Name = "txt003XSY040F010"
        Me.txt003XSY040F010.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt003XSY040F010.Size = New System.Drawing.Size(171, 22)
        Me.txt003XSY040F010.TabIndex = 1
        '
        'txt005XSY040F010
        '
        Me.txt005XSY040F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt005XSY040F010.Location = New System.Drawing.Point(140, 93)
        Me.txt005XSY040F010.MaxLength = 20
        Me.txt005XSY040F010.Name = "txt005XSY040F010"
        Me.txt005XSY040F010.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt005XSY040F010.Size = New System.Drawing.Size(171, 22)
        Me.txt005XSY040F010.TabIndex = 2
        '
        'txt007XSY040F010
        '
        Me.txt007XSY040F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt007XSY040F010.Location = New System.Drawing.Point(140, 119)
        Me.txt007XSY040F010.MaxLength = 20
        Me.txt007XSY040F010.Name = "txt007XSY040F010"
        Me.txt007XSY040F010.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt007XSY040F010.Size = New System.Drawing.Size(171, 22)
        Me.txt007XSY040F010.TabIndex = 3
        '
        'lbl010XSY040F010
        '
        Me.lbl010XSY040F010.Location = New System.Drawing.Point(329, 122)
        Me.lbl010XSY040F010.Name = "lbl010XSY040F010"
        Me.lbl010XSY040F010.Size = New System.Drawing.Size(151, 15)
        Me.lbl010XSY040F010.TabIndex = 0
        Me.lbl010XSY040F010.Text = "最終更新日"
        '
        'lbl009XSY040F010
        '
        Me.lbl009XSY040F010.AutoEllipsis = True
        Me.lbl009XSY040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009XSY040F010.Location = New System.Drawing.Point(486, 93)
        Me.lbl009XSY040F010.Name = "lbl009XSY040F010"
        Me.lbl009XSY040F010.Size = New System.Drawing.Size(91, 21)
        Me.lbl009XSY040F010.TabIndex = 0
        Me.lbl009XSY040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl011XSY040F010
        '
        Me.lbl011XSY040F010.AutoEllipsis = True
        Me.lbl011XSY040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011XSY040F010.Location = New System.Drawing.Point(486, 119)
        Me.lbl011XSY040F010.Name = "lbl011XSY040F010"
        Me.lbl011XSY040F010.Size = New System.Drawing.Size(159, 21)
        Me.lbl011XSY040F010.TabIndex = 0
        Me.lbl011XSY040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XSY040F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(664, 175)
        Me.Controls.Add(Me.lbl011XSY040F010)
        Me.Controls.Add(Me.lbl009XSY040F010)
        Me.Controls.Add(Me.lbl010XSY040F010)
        Me.Controls.Add(Me.txt007XSY040F010)
        Me.Controls.Add(Me.txt005XSY040F010)
        Me.Controls.Add(Me.txt003XSY040F010)
        Me.Controls.Add(Me.lbl008XSY040F010)
        Me.Controls.Add(Me.lbl006XSY040F010)
        Me.Controls.Add(Me.lbl004XSY040F010)
        Me.Controls.Add(Me.lbl002XSY040F010)
        Me.Name = "XSY040F010"
        Me.Text = "パスワード変更"
        Me.Title = "パ ス ワ ー ド 変 更"
        Me.Controls.SetChildIndex(Me.lbl002XSY040F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001XSY000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004XSY040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl006XSY040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl008XSY040F010, 0)
        Me.Controls.SetChildIndex(Me.txt003XSY040F010, 0)
        Me.Controls.SetChildIndex(Me.txt005XSY040F010, 0)
        Me.Controls.SetChildIndex(Me.txt007XSY040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl010XSY040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl009XSY040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011XSY040F010, 0)
        Me.pnl001XSY000F010.ResumeLayout(False)
        Me.pnl001XSY000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn001XSY040F010 As System.Windows.Forms.Button
    Friend WithEvents lbl002XSY040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl004XSY040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl006XSY040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl008XSY040F010 As System.Windows.Forms.Label
    Friend WithEvents txt003XSY040F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt005XSY040F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt007XSY040F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl010XSY040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl009XSY040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl011XSY040F010 As System.Windows.Forms.Label
End Class
