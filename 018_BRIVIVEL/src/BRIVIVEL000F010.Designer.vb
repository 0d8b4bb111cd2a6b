<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL000F010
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
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001BRIVIVEL000F010 = New System.Windows.Forms.Panel()
        Me.lbl002BRIVIVEL000F010 = New System.Windows.Forms.Label()
        Me.pct003BRIVIVEL000F010 = New System.Windows.Forms.PictureBox()
        Me.btn004BRIVIVEL000F010 = New System.Windows.Forms.Button()
        Me.btn005BRIVIVEL000F010 = New System.Windows.Forms.Button()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        CType(Me.pct003BRIVIVEL000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.lbl002BRIVIVEL000F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.pct003BRIVIVEL000F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn004BRIVIVEL000F010)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn005BRIVIVEL000F010)
        Me.pnl001BRIVIVEL000F010.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl001BRIVIVEL000F010.Location = New System.Drawing.Point(0, 0)
        Me.pnl001BRIVIVEL000F010.Name = "pnl001BRIVIVEL000F010"
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(790, 55)
        Me.pnl001BRIVIVEL000F010.TabIndex = 0
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.AutoSize = True
        Me.lbl002BRIVIVEL000F010.BackColor = System.Drawing.Color.DarkRed
        Me.lbl002BRIVIVEL000F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002BRIVIVEL000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002BRIVIVEL000F010.ForeColor = System.Drawing.Color.White
        Me.lbl002BRIVIVEL000F010.Location = New System.Drawing.Point(11, 8)
        Me.lbl002BRIVIVEL000F010.Name = "lbl002BRIVIVEL000F010"
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(145, 35)
        Me.lbl002BRIVIVEL000F010.TabIndex = 0
        Me.lbl002BRIVIVEL000F010.Text = "タイトル"
        '
        'pct003BRIVIVEL000F010
        '
        Me.pct003BRIVIVEL000F010.BackColor = System.Drawing.Color.Black
        Me.pct003BRIVIVEL000F010.Location = New System.Drawing.Point(14, 11)
        Me.pct003BRIVIVEL000F010.Name = "pct003BRIVIVEL000F010"
        Me.pct003BRIVIVEL000F010.Size = New System.Drawing.Size(145, 35)
        Me.pct003BRIVIVEL000F010.TabIndex = 2
        Me.pct003BRIVIVEL000F010.TabStop = False
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(607, 7)
        Me.btn004BRIVIVEL000F010.Name = "btn004BRIVIVEL000F010"
        Me.btn004BRIVIVEL000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn004BRIVIVEL000F010.TabIndex = 0
        Me.btn004BRIVIVEL000F010.TabStop = False
        Me.btn004BRIVIVEL000F010.Text = "確定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn004BRIVIVEL000F010.UseVisualStyleBackColor = True
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(698, 7)
        Me.btn005BRIVIVEL000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn005BRIVIVEL000F010.Name = "btn005BRIVIVEL000F010"
        Me.btn005BRIVIVEL000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn005BRIVIVEL000F010.TabIndex = 0
        Me.btn005BRIVIVEL000F010.TabStop = False
        Me.btn005BRIVIVEL000F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn005BRIVIVEL000F010.UseVisualStyleBackColor = True
        '
        'BRIVIVEL000F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(790, 364)
        Me.Controls.Add(Me.pnl001BRIVIVEL000F010)
        Me.Name = "BRIVIVEL000F010"
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        CType(Me.pct003BRIVIVEL000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pct003BRIVIVEL000F010 As System.Windows.Forms.PictureBox
    Public WithEvents btn005BRIVIVEL000F010 As System.Windows.Forms.Button
    Public WithEvents btn004BRIVIVEL000F010 As System.Windows.Forms.Button
    Public WithEvents lbl002BRIVIVEL000F010 As System.Windows.Forms.Label
    Public WithEvents pnl001BRIVIVEL000F010 As System.Windows.Forms.Panel

End Class
