<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XMS000F040
    Inherits XMS.XMS000F010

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
        Me.pnl001XMS000F010.SuspendLayout()
        CType(Me.pct003XMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.Location = New System.Drawing.Point(200, 2)
        Me.btn004XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        Me.btn004XMS000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn004XMS000F010.Text = "ﾌﾟﾚﾋﾞｭｰ(&L)"
        Me.btn004XMS000F010.Visible = True
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.Location = New System.Drawing.Point(672, 2)
        Me.btn008XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.btn008XMS000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn008XMS000F010.Text = "閉じる(F12)"
        '
        'btn007XMS000F010
        '
        Me.btn007XMS000F010.Location = New System.Drawing.Point(554, 2)
        Me.btn007XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        Me.btn007XMS000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn007XMS000F010.Text = "削除(F5)"
        Me.btn007XMS000F010.Visible = False
        '
        'btn006XMS000F010
        '
        Me.btn006XMS000F010.Location = New System.Drawing.Point(436, 2)
        Me.btn006XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        Me.btn006XMS000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn006XMS000F010.Text = "保存(F7)"
        '
        'btn005XMS000F010
        '
        Me.btn005XMS000F010.Location = New System.Drawing.Point(318, 2)
        Me.btn005XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        Me.btn005XMS000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn005XMS000F010.Text = "印刷(&P)"
        Me.btn005XMS000F010.Visible = True
        '
        'lbl002XMS000F010
        '
        Me.lbl002XMS000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002XMS000F010.Location = New System.Drawing.Point(10, 3)
        Me.lbl002XMS000F010.Size = New System.Drawing.Size(108, 26)
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.Size = New System.Drawing.Size(790, 35)
        '
        'pct003XMS000F010
        '
        Me.pct003XMS000F010.Location = New System.Drawing.Point(13, 6)
        Me.pct003XMS000F010.Size = New System.Drawing.Size(108, 26)
        '
        'XMS000F040
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 364)
        Me.Name = "XMS000F040"
        Me.Text = "XMS000F040"
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        CType(Me.pct003XMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
