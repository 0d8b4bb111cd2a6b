<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR000C020
    Inherits MSR.MSR000C010

    'Control はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab001MSR000C020 = New System.Windows.Forms.TabControl
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.ItemSize = New System.Drawing.Size(94, 21)
        Me.tab001MSR000C020.Location = New System.Drawing.Point(0, 0)
        Me.tab001MSR000C020.Margin = New System.Windows.Forms.Padding(0)
        Me.tab001MSR000C020.Name = "tab001MSR000C020"
        Me.tab001MSR000C020.Padding = New System.Drawing.Point(3, 3)
        Me.tab001MSR000C020.SelectedIndex = 0
        Me.tab001MSR000C020.Size = New System.Drawing.Size(1140, 440)
        Me.tab001MSR000C020.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab001MSR000C020.TabIndex = 1
        Me.tab001MSR000C020.TabStop = False
        '
        'MSR000C020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.Controls.Add(Me.tab001MSR000C020)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "MSR000C020"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents tab001MSR000C020 As System.Windows.Forms.TabControl
End Class
