Partial Class MSR090F020
    Inherits MSR.MSR000F030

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
        Me.pnl001MSR000F030.SuspendLayout()
        CType(Me.pct003MSR000F030, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp009MSR000F030.SuspendLayout()
        Me.grp028MSR000F030.SuspendLayout()
        Me.grp005MSR000F030.SuspendLayout()
        Me.grp046MSR000F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp028MSR000F030
        '
        Me.grp028MSR000F030.Location = New System.Drawing.Point(2, 239)
        '
        'grp046MSR000F030
        '
        Me.grp046MSR000F030.Location = New System.Drawing.Point(2, 375)
        '
        'rdo014MSR000F030
        '
        Me.rdo014MSR000F030.Size = New System.Drawing.Size(137, 19)
        Me.rdo014MSR000F030.Text = "検査情報一覧表"
        '
        'MSR090F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(786, 534)
        Me.Name = "MSR090F020"
        Me.pnl001MSR000F030.ResumeLayout(False)
        Me.pnl001MSR000F030.PerformLayout()
        CType(Me.pct003MSR000F030, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp009MSR000F030.ResumeLayout(False)
        Me.grp009MSR000F030.PerformLayout()
        Me.grp028MSR000F030.ResumeLayout(False)
        Me.grp028MSR000F030.PerformLayout()
        Me.grp005MSR000F030.ResumeLayout(False)
        Me.grp005MSR000F030.PerformLayout()
        Me.grp046MSR000F030.ResumeLayout(False)
        Me.grp046MSR000F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
