<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BT_Like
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp001BT_LIKE = New System.Windows.Forms.GroupBox
        Me.rdo005BT_LIKE = New TELREMEX.BT_RadioButton
        Me.rdo004BT_LIKE = New TELREMEX.BT_RadioButton
        Me.rdo003BT_LIKE = New TELREMEX.BT_RadioButton
        Me.rdo002BT_LIKE = New TELREMEX.BT_RadioButton
        Me.grp001BT_LIKE.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp001BT_LIKE
        '
        Me.grp001BT_LIKE.Controls.Add(Me.rdo005BT_LIKE)
        Me.grp001BT_LIKE.Controls.Add(Me.rdo004BT_LIKE)
        Me.grp001BT_LIKE.Controls.Add(Me.rdo003BT_LIKE)
        Me.grp001BT_LIKE.Controls.Add(Me.rdo002BT_LIKE)
        Me.grp001BT_LIKE.Location = New System.Drawing.Point(0, -7)
        Me.grp001BT_LIKE.Margin = New System.Windows.Forms.Padding(4)
        Me.grp001BT_LIKE.Name = "grp001BT_LIKE"
        Me.grp001BT_LIKE.Padding = New System.Windows.Forms.Padding(4)
        Me.grp001BT_LIKE.Size = New System.Drawing.Size(193, 29)
        Me.grp001BT_LIKE.TabIndex = 0
        Me.grp001BT_LIKE.TabStop = False
        '
        'rdo005BT_LIKE
        '
        Me.rdo005BT_LIKE.Location = New System.Drawing.Point(148, 9)
        Me.rdo005BT_LIKE.Name = "rdo005BT_LIKE"
        Me.rdo005BT_LIKE.Size = New System.Drawing.Size(41, 18)
        Me.rdo005BT_LIKE.TabIndex = 3
        Me.rdo005BT_LIKE.TabStop = True
        Me.rdo005BT_LIKE.Text = "完"
        Me.rdo005BT_LIKE.UseVisualStyleBackColor = True
        '
        'rdo004BT_LIKE
        '
        Me.rdo004BT_LIKE.Location = New System.Drawing.Point(101, 9)
        Me.rdo004BT_LIKE.Name = "rdo004BT_LIKE"
        Me.rdo004BT_LIKE.Size = New System.Drawing.Size(41, 18)
        Me.rdo004BT_LIKE.TabIndex = 2
        Me.rdo004BT_LIKE.TabStop = True
        Me.rdo004BT_LIKE.Text = "含"
        Me.rdo004BT_LIKE.UseVisualStyleBackColor = True
        '
        'rdo003BT_LIKE
        '
        Me.rdo003BT_LIKE.Location = New System.Drawing.Point(54, 9)
        Me.rdo003BT_LIKE.Name = "rdo003BT_LIKE"
        Me.rdo003BT_LIKE.Size = New System.Drawing.Size(41, 18)
        Me.rdo003BT_LIKE.TabIndex = 1
        Me.rdo003BT_LIKE.TabStop = True
        Me.rdo003BT_LIKE.Text = "後"
        Me.rdo003BT_LIKE.UseVisualStyleBackColor = True
        '
        'rdo002BT_LIKE
        '
        Me.rdo002BT_LIKE.Location = New System.Drawing.Point(7, 9)
        Me.rdo002BT_LIKE.Name = "rdo002BT_LIKE"
        Me.rdo002BT_LIKE.Size = New System.Drawing.Size(41, 18)
        Me.rdo002BT_LIKE.TabIndex = 0
        Me.rdo002BT_LIKE.TabStop = True
        Me.rdo002BT_LIKE.Text = "前"
        Me.rdo002BT_LIKE.UseVisualStyleBackColor = True
        '
        'BT_Like
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grp001BT_LIKE)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "BT_Like"
        Me.Size = New System.Drawing.Size(193, 22)
        Me.grp001BT_LIKE.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grp001BT_LIKE As System.Windows.Forms.GroupBox
    Friend WithEvents rdo005BT_LIKE As TELREMEX.BT_RadioButton
    Friend WithEvents rdo004BT_LIKE As TELREMEX.BT_RadioButton
    Friend WithEvents rdo003BT_LIKE As TELREMEX.BT_RadioButton
    Friend WithEvents rdo002BT_LIKE As TELREMEX.BT_RadioButton

End Class
