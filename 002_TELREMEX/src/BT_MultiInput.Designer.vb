<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BT_MultiInput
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
        Me.BT_InputLabel = New System.Windows.Forms.Label()
        Me.BT_InputDate = New TELREMEX.BT_Date()
        Me.BT_InputMultiComboBox = New TELREMEX.BT_MultiComboBox()
        Me.BT_InputNumber = New TELREMEX.BT_Number()
        Me.BT_InputTextBox = New TELREMEX.BT_TextBox()
        Me.SuspendLayout()
        '
        'BT_InputLabel
        '
        Me.BT_InputLabel.AutoEllipsis = True
        Me.BT_InputLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_InputLabel.Location = New System.Drawing.Point(103, 1)
        Me.BT_InputLabel.Name = "BT_InputLabel"
        Me.BT_InputLabel.Size = New System.Drawing.Size(146, 21)
        Me.BT_InputLabel.TabIndex = 3
        Me.BT_InputLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_InputDate
        '
        Me.BT_InputDate.DateValue = New Date(CType(0, Long))
        Me.BT_InputDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BT_InputDate.Location = New System.Drawing.Point(0, 0)
        Me.BT_InputDate.Name = "BT_InputDate"
        Me.BT_InputDate.Size = New System.Drawing.Size(113, 23)
        Me.BT_InputDate.TabIndex = 0
        '
        'BT_InputMultiComboBox
        '
        Me.BT_InputMultiComboBox.ColWidths = New String() {"5", "20"}
        Me.BT_InputMultiComboBox.DisplayMemberEx = Nothing
        Me.BT_InputMultiComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.BT_InputMultiComboBox.DropDownWidth = 211
        Me.BT_InputMultiComboBox.FormattingEnabled = True
        Me.BT_InputMultiComboBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BT_InputMultiComboBox.LinkControl = "BT_InputLabel"
        Me.BT_InputMultiComboBox.Location = New System.Drawing.Point(0, 0)
        Me.BT_InputMultiComboBox.Name = "BT_InputMultiComboBox"
        Me.BT_InputMultiComboBox.Size = New System.Drawing.Size(100, 23)
        Me.BT_InputMultiComboBox.TabIndex = 2
        '
        'BT_InputNumber
        '
        Me.BT_InputNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BT_InputNumber.Location = New System.Drawing.Point(0, 0)
        Me.BT_InputNumber.Maximum = "999999999"
        Me.BT_InputNumber.MaxLength = 10
        Me.BT_InputNumber.Minimum = "-999999999"
        Me.BT_InputNumber.Name = "BT_InputNumber"
        Me.BT_InputNumber.Size = New System.Drawing.Size(100, 22)
        Me.BT_InputNumber.TabIndex = 4
        Me.BT_InputNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BT_InputTextBox
        '
        Me.BT_InputTextBox.Location = New System.Drawing.Point(0, 0)
        Me.BT_InputTextBox.MaxLength = 30
        Me.BT_InputTextBox.Name = "BT_InputTextBox"
        Me.BT_InputTextBox.Size = New System.Drawing.Size(250, 22)
        Me.BT_InputTextBox.TabIndex = 1
        '
        'BT_MultiInput
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.BT_InputDate)
        Me.Controls.Add(Me.BT_InputLabel)
        Me.Controls.Add(Me.BT_InputMultiComboBox)
        Me.Controls.Add(Me.BT_InputNumber)
        Me.Controls.Add(Me.BT_InputTextBox)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "BT_MultiInput"
        Me.Size = New System.Drawing.Size(250, 24)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BT_InputTextBox As TELREMEX.BT_TextBox
    Friend WithEvents BT_InputMultiComboBox As TELREMEX.BT_MultiComboBox
    Friend WithEvents BT_InputLabel As System.Windows.Forms.Label
    Friend WithEvents BT_InputNumber As TELREMEX.BT_Number
    Private WithEvents BT_InputDate As BT_Date
End Class
