<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR170F020
    Inherits MSR000F030

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナに必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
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
        Me.grp028MSR000F030.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp028MSR000F030.Location = New System.Drawing.Point(2, 237)
        '
        'grp046MSR000F030
        '
        Me.grp046MSR000F030.Location = New System.Drawing.Point(2, 373)
        '
        'rdo016MSR000F030
        '
        Me.rdo016MSR000F030.Size = New System.Drawing.Size(313, 19)
        Me.rdo016MSR000F030.Text = "貸出情報一覧表（詳細・借用者部門別）"
        Me.rdo016MSR000F030.Visible = True
        '
        'rdo015MSR000F030
        '
        Me.rdo015MSR000F030.Size = New System.Drawing.Size(201, 19)
        Me.rdo015MSR000F030.Text = "貸出情報一覧表（詳細）"
        Me.rdo015MSR000F030.Visible = True
        '
        'rdo014MSR000F030
        '
        Me.rdo014MSR000F030.Size = New System.Drawing.Size(137, 19)
        Me.rdo014MSR000F030.Text = "貸出情報一覧表"
        '
        'rdo021MSR000F030
        '
        Me.rdo021MSR000F030.Size = New System.Drawing.Size(265, 19)
        Me.rdo021MSR000F030.Text = "貸出情報一覧表（詳細・病棟別）"
        Me.rdo021MSR000F030.Visible = True
        '
        'rdo020MSR000F030
        '
        Me.rdo020MSR000F030.Size = New System.Drawing.Size(281, 19)
        Me.rdo020MSR000F030.Text = "貸出情報一覧表（詳細・借用者別）"
        Me.rdo020MSR000F030.Visible = True
        '
        'MSR170F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(786, 533)
        Me.Name = "MSR170F020"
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
