<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BT_Button
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn001BT_Button = New System.Windows.Forms.Button
        Me.lbl002BT_Button = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btn001BT_Button
        '
        Me.btn001BT_Button.Location = New System.Drawing.Point(0, 0)
        Me.btn001BT_Button.Name = "btn001BT_Button"
        Me.btn001BT_Button.Size = New System.Drawing.Size(86, 27)
        Me.btn001BT_Button.TabIndex = 0
        Me.btn001BT_Button.Text = "Button1"
        Me.btn001BT_Button.UseVisualStyleBackColor = True
        '
        'lbl002BT_Button
        '
        Me.lbl002BT_Button.Location = New System.Drawing.Point(0, 0)
        Me.lbl002BT_Button.Name = "lbl002BT_Button"
        Me.lbl002BT_Button.Size = New System.Drawing.Size(86, 27)
        Me.lbl002BT_Button.TabIndex = 1
        Me.lbl002BT_Button.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BT_Button
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btn001BT_Button)
        Me.Controls.Add(Me.lbl002BT_Button)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "BT_Button"
        Me.Size = New System.Drawing.Size(86, 27)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn001BT_Button As System.Windows.Forms.Button
    Friend WithEvents lbl002BT_Button As System.Windows.Forms.Label

End Class
