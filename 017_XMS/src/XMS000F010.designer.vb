<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XMS000F010
    Inherits TELREMEX.frmBase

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
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001XMS000F010 = New System.Windows.Forms.Panel()
        Me.btn004XMS000F010 = New System.Windows.Forms.Button()
        Me.btn005XMS000F010 = New System.Windows.Forms.Button()
        Me.lbl002XMS000F010 = New System.Windows.Forms.Label()
        Me.pct003XMS000F010 = New System.Windows.Forms.PictureBox()
        Me.btn007XMS000F010 = New System.Windows.Forms.Button()
        Me.btn006XMS000F010 = New System.Windows.Forms.Button()
        Me.btn008XMS000F010 = New System.Windows.Forms.Button()
        Me.pnl001XMS000F010.SuspendLayout()
        CType(Me.pct003XMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001XMS000F010.Controls.Add(Me.btn004XMS000F010)
        Me.pnl001XMS000F010.Controls.Add(Me.btn005XMS000F010)
        Me.pnl001XMS000F010.Controls.Add(Me.lbl002XMS000F010)
        Me.pnl001XMS000F010.Controls.Add(Me.pct003XMS000F010)
        Me.pnl001XMS000F010.Controls.Add(Me.btn007XMS000F010)
        Me.pnl001XMS000F010.Controls.Add(Me.btn006XMS000F010)
        Me.pnl001XMS000F010.Controls.Add(Me.btn008XMS000F010)
        Me.pnl001XMS000F010.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl001XMS000F010.Location = New System.Drawing.Point(0, 0)
        Me.pnl001XMS000F010.Name = "pnl001XMS000F010"
        Me.pnl001XMS000F010.Size = New System.Drawing.Size(790, 55)
        Me.pnl001XMS000F010.TabIndex = 1
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004XMS000F010.Location = New System.Drawing.Point(334, 7)
        Me.btn004XMS000F010.Name = "btn004XMS000F010"
        Me.btn004XMS000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn004XMS000F010.TabIndex = 1
        Me.btn004XMS000F010.TabStop = False
        Me.btn004XMS000F010.Text = "ﾌﾟﾚﾋﾞｭｰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&L)"
        Me.btn004XMS000F010.UseVisualStyleBackColor = True
        Me.btn004XMS000F010.Visible = False
        '
        'btn005XMS000F010
        '
        Me.btn005XMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005XMS000F010.Location = New System.Drawing.Point(425, 7)
        Me.btn005XMS000F010.Name = "btn005XMS000F010"
        Me.btn005XMS000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn005XMS000F010.TabIndex = 2
        Me.btn005XMS000F010.TabStop = False
        Me.btn005XMS000F010.Text = "印刷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&P)"
        Me.btn005XMS000F010.UseVisualStyleBackColor = True
        Me.btn005XMS000F010.Visible = False
        '
        'lbl002XMS000F010
        '
        Me.lbl002XMS000F010.AutoSize = True
        Me.lbl002XMS000F010.BackColor = System.Drawing.Color.DarkRed
        Me.lbl002XMS000F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002XMS000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002XMS000F010.ForeColor = System.Drawing.Color.White
        Me.lbl002XMS000F010.Location = New System.Drawing.Point(11, 8)
        Me.lbl002XMS000F010.Name = "lbl002XMS000F010"
        Me.lbl002XMS000F010.Size = New System.Drawing.Size(145, 35)
        Me.lbl002XMS000F010.TabIndex = 0
        Me.lbl002XMS000F010.Text = "タイトル"
        '
        'pct003XMS000F010
        '
        Me.pct003XMS000F010.BackColor = System.Drawing.Color.Black
        Me.pct003XMS000F010.Location = New System.Drawing.Point(14, 11)
        Me.pct003XMS000F010.Name = "pct003XMS000F010"
        Me.pct003XMS000F010.Size = New System.Drawing.Size(145, 35)
        Me.pct003XMS000F010.TabIndex = 2
        Me.pct003XMS000F010.TabStop = False
        '
        'btn007XMS000F010
        '
        Me.btn007XMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn007XMS000F010.Location = New System.Drawing.Point(607, 7)
        Me.btn007XMS000F010.Name = "btn007XMS000F010"
        Me.btn007XMS000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn007XMS000F010.TabIndex = 4
        Me.btn007XMS000F010.TabStop = False
        Me.btn007XMS000F010.Text = "削除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btn007XMS000F010.UseVisualStyleBackColor = True
        '
        'btn006XMS000F010
        '
        Me.btn006XMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn006XMS000F010.Location = New System.Drawing.Point(516, 7)
        Me.btn006XMS000F010.Name = "btn006XMS000F010"
        Me.btn006XMS000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn006XMS000F010.TabIndex = 3
        Me.btn006XMS000F010.TabStop = False
        Me.btn006XMS000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn006XMS000F010.UseVisualStyleBackColor = True
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn008XMS000F010.CausesValidation = False
        Me.btn008XMS000F010.Location = New System.Drawing.Point(698, 7)
        Me.btn008XMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn008XMS000F010.Name = "btn008XMS000F010"
        Me.btn008XMS000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn008XMS000F010.TabIndex = 5
        Me.btn008XMS000F010.TabStop = False
        Me.btn008XMS000F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn008XMS000F010.UseVisualStyleBackColor = True
        '
        'XMS000F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(790, 364)
        Me.Controls.Add(Me.pnl001XMS000F010)
        Me.Name = "XMS000F010"
        Me.Text = "タイトル"
        Me.Controls.SetChildIndex(Me.pnl001XMS000F010, 0)
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        CType(Me.pct003XMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents btn004XMS000F010 As System.Windows.Forms.Button
    Public WithEvents btn008XMS000F010 As System.Windows.Forms.Button
    Public WithEvents btn007XMS000F010 As System.Windows.Forms.Button
    Public WithEvents btn006XMS000F010 As System.Windows.Forms.Button
    Public WithEvents btn005XMS000F010 As System.Windows.Forms.Button
    Public WithEvents lbl002XMS000F010 As System.Windows.Forms.Label
    Public WithEvents pnl001XMS000F010 As System.Windows.Forms.Panel
    Public WithEvents pct003XMS000F010 As System.Windows.Forms.PictureBox
End Class
