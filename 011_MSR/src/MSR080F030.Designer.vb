<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR080F030
    Inherits MSR.MSR000F040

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
        Me.grp005MSR000F040.SuspendLayout
        Me.grp013MSR000F040.SuspendLayout
        Me.grp028MSR000F040.SuspendLayout
        Me.pnl001MSR000F010.SuspendLayout
        Me.SuspendLayout
        '
        'MSR080F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 15!)
        Me.ClientSize = New System.Drawing.Size(934, 349)
        Me.Name = "MSR080F030"
        Me.grp005MSR000F040.ResumeLayout(false)
        Me.grp005MSR000F040.PerformLayout
        Me.grp013MSR000F040.ResumeLayout(false)
        Me.grp013MSR000F040.PerformLayout
        Me.grp028MSR000F040.ResumeLayout(false)
        Me.grp028MSR000F040.PerformLayout
        Me.pnl001MSR000F010.ResumeLayout(false)
        Me.pnl001MSR000F010.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
