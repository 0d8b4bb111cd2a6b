<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XSY020F020
    Inherits XSY000F010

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
        Me.lbl008XSY020F020 = New System.Windows.Forms.Label
        Me.lbl004XSY020F020 = New System.Windows.Forms.Label
        Me.lbl002XSY020F020 = New System.Windows.Forms.Label
        Me.btn001XSY020F020 = New System.Windows.Forms.Button
        Me.lbl010XSY020F020 = New System.Windows.Forms.Label
        Me.btn006XSY020F020 = New System.Windows.Forms.Button
        Me.btn012XSY020F020 = New System.Windows.Forms.Button
        Me.grp007XSY020F020 = New System.Windows.Forms.GroupBox
        Me.txt011XSY020F020 = New TELREMEX.BT_TextBox
        Me.txt009XSY020F020 = New TELREMEX.BT_TextBox
        Me.nud003XSY020F020 = New TELREMEX.BT_NumericUpDown
        Me.txt005XSY020F020 = New TELREMEX.BT_TextBox
        Me.pnl001XSY000F010.SuspendLayout()
        Me.grp007XSY020F020.SuspendLayout()
        CType(Me.nud003XSY020F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XSY000F010
        '
        Me.btn004XSY000F010.Location = New System.Drawing.Point(497, 6)
        Me.btn004XSY000F010.Margin = New System.Windows.Forms.Padding(3, 8, 8, 3)
        '
        'lbl002XSY000F010
        '
        Me.lbl002XSY000F010.Size = New System.Drawing.Size(385, 35)
        Me.lbl002XSY000F010.Text = "バ ッ ク ア ッ プ 設 定"
        '
        'pnl001XSY000F010
        '
        Me.pnl001XSY000F010.Controls.Add(Me.btn001XSY020F020)
        Me.pnl001XSY000F010.Size = New System.Drawing.Size(590, 55)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.btn001XSY020F020, 0)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.btn004XSY000F010, 0)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.lbl002XSY000F010, 0)
        '
        'lbl008XSY020F020
        '
        Me.lbl008XSY020F020.AutoSize = True
        Me.lbl008XSY020F020.Location = New System.Drawing.Point(13, 25)
        Me.lbl008XSY020F020.Name = "lbl008XSY020F020"
        Me.lbl008XSY020F020.Size = New System.Drawing.Size(167, 15)
        Me.lbl008XSY020F020.TabIndex = 0
        Me.lbl008XSY020F020.Text = "サーバ側から見たパス"
        '
        'lbl004XSY020F020
        '
        Me.lbl004XSY020F020.AutoSize = True
        Me.lbl004XSY020F020.Location = New System.Drawing.Point(15, 100)
        Me.lbl004XSY020F020.Name = "lbl004XSY020F020"
        Me.lbl004XSY020F020.Size = New System.Drawing.Size(183, 30)
        Me.lbl004XSY020F020.TabIndex = 0
        Me.lbl004XSY020F020.Text = "バックアップ先フォルダ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(デフォルト表示)"
        '
        'lbl002XSY020F020
        '
        Me.lbl002XSY020F020.AutoSize = True
        Me.lbl002XSY020F020.Location = New System.Drawing.Point(15, 75)
        Me.lbl002XSY020F020.Name = "lbl002XSY020F020"
        Me.lbl002XSY020F020.Size = New System.Drawing.Size(151, 15)
        Me.lbl002XSY020F020.TabIndex = 0
        Me.lbl002XSY020F020.Text = "バックアップ世代数"
        '
        'btn001XSY020F020
        '
        Me.btn001XSY020F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn001XSY020F020.Location = New System.Drawing.Point(406, 6)
        Me.btn001XSY020F020.Name = "btn001XSY020F020"
        Me.btn001XSY020F020.Size = New System.Drawing.Size(85, 40)
        Me.btn001XSY020F020.TabIndex = 100
        Me.btn001XSY020F020.TabStop = False
        Me.btn001XSY020F020.Text = "更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn001XSY020F020.UseVisualStyleBackColor = True
        '
        'lbl010XSY020F020
        '
        Me.lbl010XSY020F020.AutoSize = True
        Me.lbl010XSY020F020.Location = New System.Drawing.Point(13, 55)
        Me.lbl010XSY020F020.Name = "lbl010XSY020F020"
        Me.lbl010XSY020F020.Size = New System.Drawing.Size(215, 15)
        Me.lbl010XSY020F020.TabIndex = 0
        Me.lbl010XSY020F020.Text = "クライアント側から見たパス"
        '
        'btn006XSY020F020
        '
        Me.btn006XSY020F020.Location = New System.Drawing.Point(459, 102)
        Me.btn006XSY020F020.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.btn006XSY020F020.Name = "btn006XSY020F020"
        Me.btn006XSY020F020.Size = New System.Drawing.Size(24, 24)
        Me.btn006XSY020F020.TabIndex = 3
        Me.btn006XSY020F020.TabStop = False
        Me.btn006XSY020F020.UseVisualStyleBackColor = True
        '
        'btn012XSY020F020
        '
        Me.btn012XSY020F020.Location = New System.Drawing.Point(488, 51)
        Me.btn012XSY020F020.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.btn012XSY020F020.Name = "btn012XSY020F020"
        Me.btn012XSY020F020.Size = New System.Drawing.Size(24, 24)
        Me.btn012XSY020F020.TabIndex = 7
        Me.btn012XSY020F020.TabStop = False
        Me.btn012XSY020F020.UseVisualStyleBackColor = True
        '
        'grp007XSY020F020
        '
        Me.grp007XSY020F020.Controls.Add(Me.txt011XSY020F020)
        Me.grp007XSY020F020.Controls.Add(Me.txt009XSY020F020)
        Me.grp007XSY020F020.Controls.Add(Me.lbl008XSY020F020)
        Me.grp007XSY020F020.Controls.Add(Me.btn012XSY020F020)
        Me.grp007XSY020F020.Controls.Add(Me.lbl010XSY020F020)
        Me.grp007XSY020F020.Location = New System.Drawing.Point(19, 140)
        Me.grp007XSY020F020.Name = "grp007XSY020F020"
        Me.grp007XSY020F020.Size = New System.Drawing.Size(550, 90)
        Me.grp007XSY020F020.TabIndex = 4
        Me.grp007XSY020F020.TabStop = False
        Me.grp007XSY020F020.Text = "バックアップ用作業フォルダ"
        '
        'txt011XSY020F020
        '
        Me.txt011XSY020F020.Location = New System.Drawing.Point(235, 52)
        Me.txt011XSY020F020.Name = "txt011XSY020F020"
        Me.txt011XSY020F020.Size = New System.Drawing.Size(250, 22)
        Me.txt011XSY020F020.TabIndex = 6
        '
        'txt009XSY020F020
        '
        Me.txt009XSY020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt009XSY020F020.Location = New System.Drawing.Point(235, 22)
        Me.txt009XSY020F020.MaxLength = 200
        Me.txt009XSY020F020.Name = "txt009XSY020F020"
        Me.txt009XSY020F020.Size = New System.Drawing.Size(250, 22)
        Me.txt009XSY020F020.TabIndex = 5
        '
        'nud003XSY020F020
        '
        Me.nud003XSY020F020.Location = New System.Drawing.Point(206, 73)
        Me.nud003XSY020F020.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud003XSY020F020.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud003XSY020F020.Name = "nud003XSY020F020"
        Me.nud003XSY020F020.Size = New System.Drawing.Size(40, 22)
        Me.nud003XSY020F020.TabIndex = 1
        Me.nud003XSY020F020.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'txt005XSY020F020
        '
        Me.txt005XSY020F020.Location = New System.Drawing.Point(206, 103)
        Me.txt005XSY020F020.Name = "txt005XSY020F020"
        Me.txt005XSY020F020.Size = New System.Drawing.Size(250, 22)
        Me.txt005XSY020F020.TabIndex = 2
        '
        'XSY020F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(590, 274)
        Me.Controls.Add(Me.txt005XSY020F020)
        Me.Controls.Add(Me.nud003XSY020F020)
        Me.Controls.Add(Me.grp007XSY020F020)
        Me.Controls.Add(Me.lbl002XSY020F020)
        Me.Controls.Add(Me.lbl004XSY020F020)
        Me.Controls.Add(Me.btn006XSY020F020)
        Me.Name = "XSY020F020"
        Me.Text = "バックアップ設定"
        Me.Title = "バ ッ ク ア ッ プ 設 定"
        Me.Controls.SetChildIndex(Me.btn006XSY020F020, 0)
        Me.Controls.SetChildIndex(Me.lbl004XSY020F020, 0)
        Me.Controls.SetChildIndex(Me.lbl002XSY020F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001XSY000F010, 0)
        Me.Controls.SetChildIndex(Me.grp007XSY020F020, 0)
        Me.Controls.SetChildIndex(Me.nud003XSY020F020, 0)
        Me.Controls.SetChildIndex(Me.txt005XSY020F020, 0)
        Me.pnl001XSY000F010.ResumeLayout(False)
        Me.pnl001XSY000F010.PerformLayout()
        Me.grp007XSY020F020.ResumeLayout(False)
        Me.grp007XSY020F020.PerformLayout()
        CType(Me.nud003XSY020F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl008XSY020F020 As System.Windows.Forms.Label
    Friend WithEvents lbl004XSY020F020 As System.Windows.Forms.Label
    Friend WithEvents lbl002XSY020F020 As System.Windows.Forms.Label
    Friend WithEvents btn001XSY020F020 As System.Windows.Forms.Button
    Friend WithEvents lbl010XSY020F020 As System.Windows.Forms.Label
    Friend WithEvents btn006XSY020F020 As System.Windows.Forms.Button
    Friend WithEvents btn012XSY020F020 As System.Windows.Forms.Button
    Friend WithEvents grp007XSY020F020 As System.Windows.Forms.GroupBox
    Friend WithEvents txt009XSY020F020 As TELREMEX.BT_TextBox
    Friend WithEvents nud003XSY020F020 As TELREMEX.BT_NumericUpDown
    Friend WithEvents txt011XSY020F020 As TELREMEX.BT_TextBox
    Friend WithEvents txt005XSY020F020 As TELREMEX.BT_TextBox
End Class
