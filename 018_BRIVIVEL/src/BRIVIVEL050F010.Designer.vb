<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL050F010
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
        Me.grp001BRIVIVEL050F010 = New System.Windows.Forms.GroupBox()
        Me.lbl022BRIVIVEL050F010 = New System.Windows.Forms.Label()
        Me.txt011BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.txt009BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.txt007BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.txt005BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.txt003BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.rdo010BRIVIVEL050F010 = New System.Windows.Forms.RadioButton()
        Me.rdo008BRIVIVEL050F010 = New System.Windows.Forms.RadioButton()
        Me.rdo006BRIVIVEL050F010 = New System.Windows.Forms.RadioButton()
        Me.rdo004BRIVIVEL050F010 = New System.Windows.Forms.RadioButton()
        Me.rdo002BRIVIVEL050F010 = New System.Windows.Forms.RadioButton()
        Me.txt013BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.txt017BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.lbl014BRIVIVEL050F010 = New System.Windows.Forms.Label()
        Me.lbl016BRIVIVEL050F010 = New System.Windows.Forms.Label()
        Me.txt015BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.txt018BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.txt019BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.txt020BRIVIVEL050F010 = New TELREMEX.BT_TextBox()
        Me.lbl021BRIVIVEL050F010 = New System.Windows.Forms.Label()
        Me.btn012BRIVIVEL050F010 = New System.Windows.Forms.Button()
        Me.grp023BRIVIVEL050F010 = New System.Windows.Forms.GroupBox()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.grp001BRIVIVEL050F010.SuspendLayout()
        Me.grp023BRIVIVEL050F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(853, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(762, 7)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002BRIVIVEL000F010.Text = "頭 書 入 力"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(945, 55)
        '
        'grp001BRIVIVEL050F010
        '
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.lbl022BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.txt011BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.txt009BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.txt007BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.txt005BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.txt003BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.rdo010BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.rdo008BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.rdo006BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.rdo004BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Controls.Add(Me.rdo002BRIVIVEL050F010)
        Me.grp001BRIVIVEL050F010.Location = New System.Drawing.Point(7, 54)
        Me.grp001BRIVIVEL050F010.Name = "grp001BRIVIVEL050F010"
        Me.grp001BRIVIVEL050F010.Size = New System.Drawing.Size(931, 74)
        Me.grp001BRIVIVEL050F010.TabIndex = 1
        Me.grp001BRIVIVEL050F010.TabStop = False
        '
        'lbl022BRIVIVEL050F010
        '
        Me.lbl022BRIVIVEL050F010.Location = New System.Drawing.Point(345, 52)
        Me.lbl022BRIVIVEL050F010.Name = "lbl022BRIVIVEL050F010"
        Me.lbl022BRIVIVEL050F010.Size = New System.Drawing.Size(263, 15)
        Me.lbl022BRIVIVEL050F010.TabIndex = 0
        Me.lbl022BRIVIVEL050F010.Text = "選択中の頭書が帳票に出力されます"
        '
        'txt011BRIVIVEL050F010
        '
        Me.txt011BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt011BRIVIVEL050F010.Location = New System.Drawing.Point(760, 14)
        Me.txt011BRIVIVEL050F010.MaxLength = 10
        Me.txt011BRIVIVEL050F010.Name = "txt011BRIVIVEL050F010"
        Me.txt011BRIVIVEL050F010.Size = New System.Drawing.Size(166, 22)
        Me.txt011BRIVIVEL050F010.TabIndex = 10
        Me.txt011BRIVIVEL050F010.Text = "頭書タイトル５"
        '
        'txt009BRIVIVEL050F010
        '
        Me.txt009BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt009BRIVIVEL050F010.Location = New System.Drawing.Point(576, 14)
        Me.txt009BRIVIVEL050F010.MaxLength = 10
        Me.txt009BRIVIVEL050F010.Name = "txt009BRIVIVEL050F010"
        Me.txt009BRIVIVEL050F010.Size = New System.Drawing.Size(166, 22)
        Me.txt009BRIVIVEL050F010.TabIndex = 8
        Me.txt009BRIVIVEL050F010.Text = "頭書タイトル４"
        '
        'txt007BRIVIVEL050F010
        '
        Me.txt007BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt007BRIVIVEL050F010.Location = New System.Drawing.Point(392, 14)
        Me.txt007BRIVIVEL050F010.MaxLength = 10
        Me.txt007BRIVIVEL050F010.Name = "txt007BRIVIVEL050F010"
        Me.txt007BRIVIVEL050F010.Size = New System.Drawing.Size(166, 22)
        Me.txt007BRIVIVEL050F010.TabIndex = 6
        Me.txt007BRIVIVEL050F010.Text = "頭書タイトル３"
        '
        'txt005BRIVIVEL050F010
        '
        Me.txt005BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt005BRIVIVEL050F010.Location = New System.Drawing.Point(207, 14)
        Me.txt005BRIVIVEL050F010.MaxLength = 10
        Me.txt005BRIVIVEL050F010.Name = "txt005BRIVIVEL050F010"
        Me.txt005BRIVIVEL050F010.Size = New System.Drawing.Size(166, 22)
        Me.txt005BRIVIVEL050F010.TabIndex = 4
        Me.txt005BRIVIVEL050F010.Text = "頭書タイトル２"
        '
        'txt003BRIVIVEL050F010
        '
        Me.txt003BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt003BRIVIVEL050F010.Location = New System.Drawing.Point(22, 14)
        Me.txt003BRIVIVEL050F010.MaxLength = 10
        Me.txt003BRIVIVEL050F010.Name = "txt003BRIVIVEL050F010"
        Me.txt003BRIVIVEL050F010.Size = New System.Drawing.Size(166, 22)
        Me.txt003BRIVIVEL050F010.TabIndex = 2
        Me.txt003BRIVIVEL050F010.Text = "頭書タイトル１"
        '
        'rdo010BRIVIVEL050F010
        '
        Me.rdo010BRIVIVEL050F010.Location = New System.Drawing.Point(744, 18)
        Me.rdo010BRIVIVEL050F010.Name = "rdo010BRIVIVEL050F010"
        Me.rdo010BRIVIVEL050F010.Size = New System.Drawing.Size(14, 13)
        Me.rdo010BRIVIVEL050F010.TabIndex = 9
        Me.rdo010BRIVIVEL050F010.UseVisualStyleBackColor = True
        '
        'rdo008BRIVIVEL050F010
        '
        Me.rdo008BRIVIVEL050F010.Location = New System.Drawing.Point(560, 18)
        Me.rdo008BRIVIVEL050F010.Name = "rdo008BRIVIVEL050F010"
        Me.rdo008BRIVIVEL050F010.Size = New System.Drawing.Size(14, 13)
        Me.rdo008BRIVIVEL050F010.TabIndex = 7
        Me.rdo008BRIVIVEL050F010.UseVisualStyleBackColor = True
        '
        'rdo006BRIVIVEL050F010
        '
        Me.rdo006BRIVIVEL050F010.Location = New System.Drawing.Point(376, 18)
        Me.rdo006BRIVIVEL050F010.Name = "rdo006BRIVIVEL050F010"
        Me.rdo006BRIVIVEL050F010.Size = New System.Drawing.Size(14, 13)
        Me.rdo006BRIVIVEL050F010.TabIndex = 5
        Me.rdo006BRIVIVEL050F010.UseVisualStyleBackColor = True
        '
        'rdo004BRIVIVEL050F010
        '
        Me.rdo004BRIVIVEL050F010.Location = New System.Drawing.Point(191, 18)
        Me.rdo004BRIVIVEL050F010.Name = "rdo004BRIVIVEL050F010"
        Me.rdo004BRIVIVEL050F010.Size = New System.Drawing.Size(14, 13)
        Me.rdo004BRIVIVEL050F010.TabIndex = 3
        Me.rdo004BRIVIVEL050F010.UseVisualStyleBackColor = True
        '
        'rdo002BRIVIVEL050F010
        '
        Me.rdo002BRIVIVEL050F010.Location = New System.Drawing.Point(6, 18)
        Me.rdo002BRIVIVEL050F010.Name = "rdo002BRIVIVEL050F010"
        Me.rdo002BRIVIVEL050F010.Size = New System.Drawing.Size(14, 13)
        Me.rdo002BRIVIVEL050F010.TabIndex = 1
        Me.rdo002BRIVIVEL050F010.UseVisualStyleBackColor = True
        '
        'txt013BRIVIVEL050F010
        '
        Me.txt013BRIVIVEL050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!)
        Me.txt013BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt013BRIVIVEL050F010.Location = New System.Drawing.Point(109, 16)
        Me.txt013BRIVIVEL050F010.MaxLength = 40
        Me.txt013BRIVIVEL050F010.Name = "txt013BRIVIVEL050F010"
        Me.txt013BRIVIVEL050F010.Size = New System.Drawing.Size(681, 31)
        Me.txt013BRIVIVEL050F010.TabIndex = 11
        Me.txt013BRIVIVEL050F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt017BRIVIVEL050F010
        '
        Me.txt017BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt017BRIVIVEL050F010.Location = New System.Drawing.Point(11, 63)
        Me.txt017BRIVIVEL050F010.MaxLength = 20
        Me.txt017BRIVIVEL050F010.Name = "txt017BRIVIVEL050F010"
        Me.txt017BRIVIVEL050F010.Size = New System.Drawing.Size(329, 22)
        Me.txt017BRIVIVEL050F010.TabIndex = 13
        '
        'lbl014BRIVIVEL050F010
        '
        Me.lbl014BRIVIVEL050F010.Location = New System.Drawing.Point(6, 66)
        Me.lbl014BRIVIVEL050F010.Name = "lbl014BRIVIVEL050F010"
        Me.lbl014BRIVIVEL050F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl014BRIVIVEL050F010.TabIndex = 0
        Me.lbl014BRIVIVEL050F010.Text = "○○○○"
        '
        'lbl016BRIVIVEL050F010
        '
        Me.lbl016BRIVIVEL050F010.Location = New System.Drawing.Point(88, 90)
        Me.lbl016BRIVIVEL050F010.Name = "lbl016BRIVIVEL050F010"
        Me.lbl016BRIVIVEL050F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl016BRIVIVEL050F010.TabIndex = 0
        Me.lbl016BRIVIVEL050F010.Text = "敬称"
        '
        'txt015BRIVIVEL050F010
        '
        Me.txt015BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt015BRIVIVEL050F010.Location = New System.Drawing.Point(85, 63)
        Me.txt015BRIVIVEL050F010.MaxLength = 20
        Me.txt015BRIVIVEL050F010.Name = "txt015BRIVIVEL050F010"
        Me.txt015BRIVIVEL050F010.Size = New System.Drawing.Size(329, 22)
        Me.txt015BRIVIVEL050F010.TabIndex = 12
        '
        'txt018BRIVIVEL050F010
        '
        Me.txt018BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt018BRIVIVEL050F010.Location = New System.Drawing.Point(576, 81)
        Me.txt018BRIVIVEL050F010.MaxLength = 20
        Me.txt018BRIVIVEL050F010.Name = "txt018BRIVIVEL050F010"
        Me.txt018BRIVIVEL050F010.Size = New System.Drawing.Size(329, 22)
        Me.txt018BRIVIVEL050F010.TabIndex = 14
        Me.txt018BRIVIVEL050F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt019BRIVIVEL050F010
        '
        Me.txt019BRIVIVEL050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!)
        Me.txt019BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt019BRIVIVEL050F010.Location = New System.Drawing.Point(109, 118)
        Me.txt019BRIVIVEL050F010.MaxLength = 40
        Me.txt019BRIVIVEL050F010.Name = "txt019BRIVIVEL050F010"
        Me.txt019BRIVIVEL050F010.Size = New System.Drawing.Size(681, 28)
        Me.txt019BRIVIVEL050F010.TabIndex = 15
        Me.txt019BRIVIVEL050F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt020BRIVIVEL050F010
        '
        Me.txt020BRIVIVEL050F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt020BRIVIVEL050F010.Location = New System.Drawing.Point(109, 152)
        Me.txt020BRIVIVEL050F010.MaxLength = 200
        Me.txt020BRIVIVEL050F010.Multiline = True
        Me.txt020BRIVIVEL050F010.Name = "txt020BRIVIVEL050F010"
        Me.txt020BRIVIVEL050F010.Size = New System.Drawing.Size(681, 82)
        Me.txt020BRIVIVEL050F010.TabIndex = 16
        '
        'lbl021BRIVIVEL050F010
        '
        Me.lbl021BRIVIVEL050F010.Location = New System.Drawing.Point(106, 237)
        Me.lbl021BRIVIVEL050F010.Name = "lbl021BRIVIVEL050F010"
        Me.lbl021BRIVIVEL050F010.Size = New System.Drawing.Size(351, 15)
        Me.lbl021BRIVIVEL050F010.TabIndex = 0
        Me.lbl021BRIVIVEL050F010.Text = "Ctrl+Enterで改行、5行以内で入力してください"
        '
        'btn012BRIVIVEL050F010
        '
        Me.btn012BRIVIVEL050F010.Location = New System.Drawing.Point(840, 14)
        Me.btn012BRIVIVEL050F010.Name = "btn012BRIVIVEL050F010"
        Me.btn012BRIVIVEL050F010.Size = New System.Drawing.Size(85, 40)
        Me.btn012BRIVIVEL050F010.TabIndex = 0
        Me.btn012BRIVIVEL050F010.TabStop = False
        Me.btn012BRIVIVEL050F010.Text = "クリア"
        Me.btn012BRIVIVEL050F010.UseVisualStyleBackColor = True
        '
        'grp023BRIVIVEL050F010
        '
        Me.grp023BRIVIVEL050F010.Controls.Add(Me.lbl014BRIVIVEL050F010)
        Me.grp023BRIVIVEL050F010.Controls.Add(Me.lbl016BRIVIVEL050F010)
        Me.grp023BRIVIVEL050F010.Controls.Add(Me.btn012BRIVIVEL050F010)
        Me.grp023BRIVIVEL050F010.Controls.Add(Me.txt015BRIVIVEL050F010)
        Me.grp023BRIVIVEL050F010.Controls.Add(Me.txt013BRIVIVEL050F010)
        Me.grp023BRIVIVEL050F010.Controls.Add(Me.txt017BRIVIVEL050F010)
        Me.grp023BRIVIVEL050F010.Controls.Add(Me.txt018BRIVIVEL050F010)
        Me.grp023BRIVIVEL050F010.Controls.Add(Me.lbl021BRIVIVEL050F010)
        Me.grp023BRIVIVEL050F010.Controls.Add(Me.txt019BRIVIVEL050F010)
        Me.grp023BRIVIVEL050F010.Controls.Add(Me.txt020BRIVIVEL050F010)
        Me.grp023BRIVIVEL050F010.Location = New System.Drawing.Point(7, 124)
        Me.grp023BRIVIVEL050F010.Name = "grp023BRIVIVEL050F010"
        Me.grp023BRIVIVEL050F010.Size = New System.Drawing.Size(931, 259)
        Me.grp023BRIVIVEL050F010.TabIndex = 2
        Me.grp023BRIVIVEL050F010.TabStop = False
        '
        'BRIVIVEL050F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(945, 414)
        Me.Controls.Add(Me.grp001BRIVIVEL050F010)
        Me.Controls.Add(Me.grp023BRIVIVEL050F010)
        Me.Name = "BRIVIVEL050F010"
        Me.Text = "頭書入力"
        Me.Title = "頭 書 入 力"
        Me.Controls.SetChildIndex(Me.grp023BRIVIVEL050F010, 0)
        Me.Controls.SetChildIndex(Me.grp001BRIVIVEL050F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.grp001BRIVIVEL050F010.ResumeLayout(False)
        Me.grp001BRIVIVEL050F010.PerformLayout()
        Me.grp023BRIVIVEL050F010.ResumeLayout(False)
        Me.grp023BRIVIVEL050F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents grp001BRIVIVEL050F010 As System.Windows.Forms.GroupBox
    Private WithEvents rdo010BRIVIVEL050F010 As System.Windows.Forms.RadioButton
    Private WithEvents rdo008BRIVIVEL050F010 As System.Windows.Forms.RadioButton
    Private WithEvents rdo006BRIVIVEL050F010 As System.Windows.Forms.RadioButton
    Private WithEvents rdo004BRIVIVEL050F010 As System.Windows.Forms.RadioButton
    Private WithEvents rdo002BRIVIVEL050F010 As System.Windows.Forms.RadioButton
    Private WithEvents txt013BRIVIVEL050F010 As TELREMEX.BT_TextBox
    Private WithEvents txt017BRIVIVEL050F010 As TELREMEX.BT_TextBox
    Private WithEvents lbl014BRIVIVEL050F010 As System.Windows.Forms.Label
    Private WithEvents lbl016BRIVIVEL050F010 As System.Windows.Forms.Label
    Private WithEvents txt015BRIVIVEL050F010 As Global.TELREMEX.BT_TextBox
    Private WithEvents txt018BRIVIVEL050F010 As Global.TELREMEX.BT_TextBox
    Private WithEvents txt019BRIVIVEL050F010 As Global.TELREMEX.BT_TextBox
    Private WithEvents txt020BRIVIVEL050F010 As Global.TELREMEX.BT_TextBox
    Private WithEvents lbl021BRIVIVEL050F010 As System.Windows.Forms.Label
    Private WithEvents btn012BRIVIVEL050F010 As System.Windows.Forms.Button
    Private WithEvents txt003BRIVIVEL050F010 As Global.TELREMEX.BT_TextBox
    Private WithEvents txt005BRIVIVEL050F010 As Global.TELREMEX.BT_TextBox
    Private WithEvents txt007BRIVIVEL050F010 As Global.TELREMEX.BT_TextBox
    Private WithEvents txt011BRIVIVEL050F010 As Global.TELREMEX.BT_TextBox
    Private WithEvents txt009BRIVIVEL050F010 As Global.TELREMEX.BT_TextBox
    Private WithEvents grp023BRIVIVEL050F010 As System.Windows.Forms.GroupBox
    Private WithEvents lbl022BRIVIVEL050F010 As System.Windows.Forms.Label
End Class
