<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XMS000F030
    Inherits XMS.XMS000F020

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
        Me.btn001XMS000F030 = New System.Windows.Forms.Button()
        Me.btn002XMS000F030 = New System.Windows.Forms.Button()
        Me.pnl001XMS000F010.SuspendLayout()
        CType(Me.pct003XMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.Location = New System.Drawing.Point(401, 2)
        Me.btn004XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.Location = New System.Drawing.Point(872, 2)
        '
        'btn007XMS000F010
        '
        Me.btn007XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        '
        'btn006XMS000F010
        '
        Me.btn006XMS000F010.Location = New System.Drawing.Point(637, 2)
        Me.btn006XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        '
        'btn005XMS000F010
        '
        Me.btn005XMS000F010.Location = New System.Drawing.Point(519, 2)
        Me.btn005XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.Size = New System.Drawing.Size(990, 35)
        '
        'btn001XMS000F030
        '
        Me.btn001XMS000F030.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn001XMS000F030.AutoSize = True
        Me.btn001XMS000F030.BackColor = System.Drawing.SystemColors.Control
        Me.btn001XMS000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.btn001XMS000F030.Location = New System.Drawing.Point(785, 143)
        Me.btn001XMS000F030.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn001XMS000F030.Name = "btn001XMS000F030"
        Me.btn001XMS000F030.Size = New System.Drawing.Size(89, 40)
        Me.btn001XMS000F030.TabIndex = 0
        Me.btn001XMS000F030.TabStop = False
        Me.btn001XMS000F030.Text = "検索(F11)"
        Me.btn001XMS000F030.UseVisualStyleBackColor = True
        '
        'btn002XMS000F030
        '
        Me.btn002XMS000F030.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn002XMS000F030.AutoSize = True
        Me.btn002XMS000F030.BackColor = System.Drawing.SystemColors.Control
        Me.btn002XMS000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.btn002XMS000F030.Location = New System.Drawing.Point(880, 143)
        Me.btn002XMS000F030.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn002XMS000F030.Name = "btn002XMS000F030"
        Me.btn002XMS000F030.Size = New System.Drawing.Size(89, 40)
        Me.btn002XMS000F030.TabIndex = 1
        Me.btn002XMS000F030.TabStop = False
        Me.btn002XMS000F030.Text = "クリア(&C)"
        Me.btn002XMS000F030.UseVisualStyleBackColor = True
        '
        'XMS000F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 555)
        Me.Controls.Add(Me.btn002XMS000F030)
        Me.Controls.Add(Me.btn001XMS000F030)
        Me.Name = "XMS000F030"
        Me.Text = "XMS000F030"
        Me.Controls.SetChildIndex(Me.pnl001XMS000F010, 0)
        Me.Controls.SetChildIndex(Me.btn001XMS000F030, 0)
        Me.Controls.SetChildIndex(Me.btn002XMS000F030, 0)
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        CType(Me.pct003XMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents btn001XMS000F030 As System.Windows.Forms.Button
    Protected WithEvents btn002XMS000F030 As System.Windows.Forms.Button

End Class
