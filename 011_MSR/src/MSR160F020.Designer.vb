<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR160F020
    Inherits MSR000F030


    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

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
        'rdo016MSR000F030
        '
        Me.rdo016MSR000F030.Size = New System.Drawing.Size(235, 17)
        Me.rdo016MSR000F030.Text = "管理物情報一覧表（すべて詳細）"
        Me.rdo016MSR000F030.Visible = True
        '
        'rdo015MSR000F030
        '
        Me.rdo015MSR000F030.Size = New System.Drawing.Size(207, 17)
        Me.rdo015MSR000F030.Text = "管理物情報一覧表（すべて）"
        Me.rdo015MSR000F030.Visible = True
        '
        'rdo014MSR000F030
        '
        Me.rdo014MSR000F030.Size = New System.Drawing.Size(137, 17)
        Me.rdo014MSR000F030.Text = "管理物情報一覧表"
        '
        'rdo020MSR000F030
        '
        Me.rdo020MSR000F030.Size = New System.Drawing.Size(235, 17)
        Me.rdo020MSR000F030.Text = "管理物情報一覧表（貸出情報有）"
        Me.rdo020MSR000F030.Visible = True
        '
        'MSR160F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(786, 532)
        Me.Name = "MSR160F020"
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
