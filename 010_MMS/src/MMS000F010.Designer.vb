<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMS000F010
    Inherits TELREMEX.frmBase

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
        Me.pnl001MMS000F010 = New System.Windows.Forms.Panel()
        Me.lbl002MMS000F010 = New System.Windows.Forms.Label()
        Me.pct003MMS000F010 = New System.Windows.Forms.PictureBox()
        Me.btn003MMS000F010 = New System.Windows.Forms.Button()
        Me.btn004MMS000F010 = New System.Windows.Forms.Button()
        Me.btn005MMS000F010 = New System.Windows.Forms.Button()
        Me.btn007MMS000F010 = New System.Windows.Forms.Button()
        Me.btn006MMS000F010 = New System.Windows.Forms.Button()
        Me.pnl001MMS000F010.SuspendLayout()
        CType(Me.pct003MMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MMS000F010
        '
        Me.pnl001MMS000F010.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl001MMS000F010.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001MMS000F010.Controls.Add(Me.lbl002MMS000F010)
        Me.pnl001MMS000F010.Controls.Add(Me.pct003MMS000F010)
        Me.pnl001MMS000F010.Controls.Add(Me.btn003MMS000F010)
        Me.pnl001MMS000F010.Controls.Add(Me.btn004MMS000F010)
        Me.pnl001MMS000F010.Controls.Add(Me.btn005MMS000F010)
        Me.pnl001MMS000F010.Controls.Add(Me.btn007MMS000F010)
        Me.pnl001MMS000F010.Controls.Add(Me.btn006MMS000F010)
        Me.pnl001MMS000F010.Location = New System.Drawing.Point(2, 1)
        Me.pnl001MMS000F010.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl001MMS000F010.Name = "pnl001MMS000F010"
        Me.pnl001MMS000F010.Size = New System.Drawing.Size(871, 55)
        Me.pnl001MMS000F010.TabIndex = 0
        '
        'lbl002MMS000F010
        '
        Me.lbl002MMS000F010.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl002MMS000F010.AutoSize = True
        Me.lbl002MMS000F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002MMS000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!)
        Me.lbl002MMS000F010.ForeColor = System.Drawing.Color.White
        Me.lbl002MMS000F010.Location = New System.Drawing.Point(11, 8)
        Me.lbl002MMS000F010.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lbl002MMS000F010.Name = "lbl002MMS000F010"
        Me.lbl002MMS000F010.Size = New System.Drawing.Size(145, 35)
        Me.lbl002MMS000F010.TabIndex = 0
        Me.lbl002MMS000F010.Text = "タイトル"
        Me.lbl002MMS000F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pct003MMS000F010
        '
        Me.pct003MMS000F010.BackColor = System.Drawing.Color.Black
        Me.pct003MMS000F010.Location = New System.Drawing.Point(16, 14)
        Me.pct003MMS000F010.Name = "pct003MMS000F010"
        Me.pct003MMS000F010.Size = New System.Drawing.Size(144, 33)
        Me.pct003MMS000F010.TabIndex = 6
        Me.pct003MMS000F010.TabStop = False
        '
        'btn003MMS000F010
        '
        Me.btn003MMS000F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn003MMS000F010.AutoSize = True
        Me.btn003MMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn003MMS000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.btn003MMS000F010.Location = New System.Drawing.Point(415, 7)
        Me.btn003MMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn003MMS000F010.Name = "btn003MMS000F010"
        Me.btn003MMS000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn003MMS000F010.TabIndex = 1
        Me.btn003MMS000F010.TabStop = False
        Me.btn003MMS000F010.Text = "ﾌﾟﾚﾋﾞｭｰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&L)"
        Me.btn003MMS000F010.UseVisualStyleBackColor = True
        Me.btn003MMS000F010.Visible = False
        '
        'btn004MMS000F010
        '
        Me.btn004MMS000F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn004MMS000F010.AutoSize = True
        Me.btn004MMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004MMS000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.btn004MMS000F010.Location = New System.Drawing.Point(506, 7)
        Me.btn004MMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn004MMS000F010.Name = "btn004MMS000F010"
        Me.btn004MMS000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn004MMS000F010.TabIndex = 2
        Me.btn004MMS000F010.TabStop = False
        Me.btn004MMS000F010.Text = "印刷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&P)"
        Me.btn004MMS000F010.UseVisualStyleBackColor = True
        Me.btn004MMS000F010.Visible = False
        '
        'btn005MMS000F010
        '
        Me.btn005MMS000F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn005MMS000F010.AutoSize = True
        Me.btn005MMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005MMS000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.btn005MMS000F010.Location = New System.Drawing.Point(597, 7)
        Me.btn005MMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn005MMS000F010.Name = "btn005MMS000F010"
        Me.btn005MMS000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn005MMS000F010.TabIndex = 3
        Me.btn005MMS000F010.TabStop = False
        Me.btn005MMS000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn005MMS000F010.UseVisualStyleBackColor = True
        Me.btn005MMS000F010.Visible = False
        '
        'btn007MMS000F010
        '
        Me.btn007MMS000F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn007MMS000F010.AutoSize = True
        Me.btn007MMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn007MMS000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.btn007MMS000F010.Location = New System.Drawing.Point(779, 7)
        Me.btn007MMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn007MMS000F010.Name = "btn007MMS000F010"
        Me.btn007MMS000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn007MMS000F010.TabIndex = 5
        Me.btn007MMS000F010.TabStop = False
        Me.btn007MMS000F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn007MMS000F010.UseVisualStyleBackColor = True
        '
        'btn006MMS000F010
        '
        Me.btn006MMS000F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn006MMS000F010.AutoSize = True
        Me.btn006MMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn006MMS000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.btn006MMS000F010.Location = New System.Drawing.Point(688, 7)
        Me.btn006MMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn006MMS000F010.Name = "btn006MMS000F010"
        Me.btn006MMS000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn006MMS000F010.TabIndex = 4
        Me.btn006MMS000F010.TabStop = False
        Me.btn006MMS000F010.Text = "削除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btn006MMS000F010.UseVisualStyleBackColor = True
        Me.btn006MMS000F010.Visible = False
        '
        'MMS000F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 524)
        Me.Controls.Add(Me.pnl001MMS000F010)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "MMS000F010"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.Controls.SetChildIndex(Me.pnl001MMS000F010, 0)
        Me.pnl001MMS000F010.ResumeLayout(False)
        Me.pnl001MMS000F010.PerformLayout()
        CType(Me.pct003MMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents btn006MMS000F010 As System.Windows.Forms.Button
    Protected WithEvents btn003MMS000F010 As System.Windows.Forms.Button
    Protected WithEvents btn004MMS000F010 As System.Windows.Forms.Button
    Protected WithEvents btn005MMS000F010 As System.Windows.Forms.Button
    Protected WithEvents btn007MMS000F010 As System.Windows.Forms.Button
    Protected WithEvents lbl002MMS000F010 As System.Windows.Forms.Label
    Protected WithEvents pnl001MMS000F010 As System.Windows.Forms.Panel
    Protected WithEvents pct003MMS000F010 As System.Windows.Forms.PictureBox
End Class
