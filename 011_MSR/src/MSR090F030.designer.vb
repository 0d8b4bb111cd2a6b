Partial Class MSR090F030
    Inherits MSR.MSR000F040

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windowsフォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windowsフォーム デザイナーで必要です。
    'Windowsフォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp005MSR000F040.SuspendLayout()
        Me.grp013MSR000F040.SuspendLayout()
        Me.grp028MSR000F040.SuspendLayout()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl012MSR000F040
        '
        Me.lbl012MSR000F040.Size = New System.Drawing.Size(71, 15)
        Me.lbl012MSR000F040.Text = "検査名を"
        '
        'lbl001MSR000F040
        '
        Me.lbl001MSR000F040.Size = New System.Drawing.Size(39, 15)
        Me.lbl001MSR000F040.Text = "検査"
        '
        'MSR090F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(934, 349)
        Me.Name = "MSR090F030"
        Me.grp005MSR000F040.ResumeLayout(False)
        Me.grp005MSR000F040.PerformLayout()
        Me.grp013MSR000F040.ResumeLayout(False)
        Me.grp013MSR000F040.PerformLayout()
        Me.grp028MSR000F040.ResumeLayout(False)
        Me.grp028MSR000F040.PerformLayout()
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
