<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BT_Date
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
        Me.mst001BT_Date = New System.Windows.Forms.MaskedTextBox()
        Me.btn002BT_Date = New System.Windows.Forms.Button()
        Me.lbl003BT_Date = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'mst001BT_Date
        '
        Me.mst001BT_Date.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mst001BT_Date.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mst001BT_Date.Location = New System.Drawing.Point(0, 1)
        Me.mst001BT_Date.Margin = New System.Windows.Forms.Padding(0)
        Me.mst001BT_Date.Mask = "0000/00/00"
        Me.mst001BT_Date.Name = "mst001BT_Date"
        Me.mst001BT_Date.RejectInputOnFirstFailure = True
        Me.mst001BT_Date.Size = New System.Drawing.Size(87, 22)
        Me.mst001BT_Date.TabIndex = 0
        Me.mst001BT_Date.ValidatingType = GetType(Date)
        '
        'btn002BT_Date
        '
        Me.btn002BT_Date.BackColor = System.Drawing.SystemColors.Control
        Me.btn002BT_Date.Image = My.Resources.Resources.Calendar
        Me.btn002BT_Date.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn002BT_Date.Location = New System.Drawing.Point(87, 0)
        Me.btn002BT_Date.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.btn002BT_Date.Name = "btn002BT_Date"
        Me.btn002BT_Date.Size = New System.Drawing.Size(24, 24)
        Me.btn002BT_Date.TabIndex = 1
        Me.btn002BT_Date.TabStop = False
        Me.btn002BT_Date.UseVisualStyleBackColor = False
        '
        'lbl003BT_Date
        '
        Me.lbl003BT_Date.BackColor = System.Drawing.Color.Transparent
        Me.lbl003BT_Date.Location = New System.Drawing.Point(0, 0)
        Me.lbl003BT_Date.Name = "lbl003BT_Date"
        Me.lbl003BT_Date.Size = New System.Drawing.Size(111, 24)
        Me.lbl003BT_Date.TabIndex = 2
        Me.lbl003BT_Date.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_Date
        '
        Me.Controls.Add(Me.btn002BT_Date)
        Me.Controls.Add(Me.mst001BT_Date)
        Me.Controls.Add(Me.lbl003BT_Date)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Name = "BT_Date"
        Me.Size = New System.Drawing.Size(111, 24)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mst001BT_Date As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn002BT_Date As System.Windows.Forms.Button
    Friend WithEvents lbl003BT_Date As System.Windows.Forms.Label

End Class
