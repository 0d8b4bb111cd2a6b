<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSS010F030
    Inherits MSS.MSS000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl001MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl002MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl003MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl004MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl008MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl007MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl006MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl005MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl012MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl011MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl010MSS010F030 = New System.Windows.Forms.Label()
        Me.lbl009MSS010F030 = New System.Windows.Forms.Label()
        Me.pnl001MSS000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005MSS000F010
        '
        Me.btn005MSS000F010.Visible = False
        '
        'pnl001MSS000F010
        '
        Me.pnl001MSS000F010.Size = New System.Drawing.Size(870, 55)
        '
        'lbl001MSS010F030
        '
        Me.lbl001MSS010F030.AutoEllipsis = True
        Me.lbl001MSS010F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl001MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001MSS010F030.Location = New System.Drawing.Point(30, 90)
        Me.lbl001MSS010F030.Name = "lbl001MSS010F030"
        Me.lbl001MSS010F030.Size = New System.Drawing.Size(73, 28)
        Me.lbl001MSS010F030.TabIndex = 0
        Me.lbl001MSS010F030.Text = "X99999"
        Me.lbl001MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl002MSS010F030
        '
        Me.lbl002MSS010F030.AutoEllipsis = True
        Me.lbl002MSS010F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl002MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MSS010F030.Location = New System.Drawing.Point(106, 90)
        Me.lbl002MSS010F030.Name = "lbl002MSS010F030"
        Me.lbl002MSS010F030.Size = New System.Drawing.Size(617, 28)
        Me.lbl002MSS010F030.TabIndex = 0
        Me.lbl002MSS010F030.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        Me.lbl002MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl003MSS010F030
        '
        Me.lbl003MSS010F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl003MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl003MSS010F030.Location = New System.Drawing.Point(727, 90)
        Me.lbl003MSS010F030.Name = "lbl003MSS010F030"
        Me.lbl003MSS010F030.Size = New System.Drawing.Size(89, 28)
        Me.lbl003MSS010F030.TabIndex = 0
        Me.lbl003MSS010F030.Text = "999,999"
        Me.lbl003MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl004MSS010F030
        '
        Me.lbl004MSS010F030.AutoSize = True
        Me.lbl004MSS010F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl004MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl004MSS010F030.Location = New System.Drawing.Point(815, 94)
        Me.lbl004MSS010F030.Name = "lbl004MSS010F030"
        Me.lbl004MSS010F030.Size = New System.Drawing.Size(29, 19)
        Me.lbl004MSS010F030.TabIndex = 0
        Me.lbl004MSS010F030.Text = "件"
        Me.lbl004MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl008MSS010F030
        '
        Me.lbl008MSS010F030.AutoSize = True
        Me.lbl008MSS010F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl008MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl008MSS010F030.Location = New System.Drawing.Point(815, 139)
        Me.lbl008MSS010F030.Name = "lbl008MSS010F030"
        Me.lbl008MSS010F030.Size = New System.Drawing.Size(29, 19)
        Me.lbl008MSS010F030.TabIndex = 0
        Me.lbl008MSS010F030.Text = "件"
        Me.lbl008MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl007MSS010F030
        '
        Me.lbl007MSS010F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl007MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl007MSS010F030.Location = New System.Drawing.Point(727, 135)
        Me.lbl007MSS010F030.Name = "lbl007MSS010F030"
        Me.lbl007MSS010F030.Size = New System.Drawing.Size(89, 28)
        Me.lbl007MSS010F030.TabIndex = 0
        Me.lbl007MSS010F030.Text = "999,999"
        Me.lbl007MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl006MSS010F030
        '
        Me.lbl006MSS010F030.AutoEllipsis = True
        Me.lbl006MSS010F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl006MSS010F030.Location = New System.Drawing.Point(106, 135)
        Me.lbl006MSS010F030.Name = "lbl006MSS010F030"
        Me.lbl006MSS010F030.Size = New System.Drawing.Size(617, 28)
        Me.lbl006MSS010F030.TabIndex = 0
        Me.lbl006MSS010F030.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        Me.lbl006MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl005MSS010F030
        '
        Me.lbl005MSS010F030.AutoEllipsis = True
        Me.lbl005MSS010F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl005MSS010F030.Location = New System.Drawing.Point(30, 135)
        Me.lbl005MSS010F030.Name = "lbl005MSS010F030"
        Me.lbl005MSS010F030.Size = New System.Drawing.Size(73, 28)
        Me.lbl005MSS010F030.TabIndex = 0
        Me.lbl005MSS010F030.Text = "X99999"
        Me.lbl005MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012MSS010F030
        '
        Me.lbl012MSS010F030.AutoSize = True
        Me.lbl012MSS010F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl012MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl012MSS010F030.Location = New System.Drawing.Point(815, 184)
        Me.lbl012MSS010F030.Name = "lbl012MSS010F030"
        Me.lbl012MSS010F030.Size = New System.Drawing.Size(29, 19)
        Me.lbl012MSS010F030.TabIndex = 0
        Me.lbl012MSS010F030.Text = "件"
        Me.lbl012MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl011MSS010F030
        '
        Me.lbl011MSS010F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl011MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl011MSS010F030.Location = New System.Drawing.Point(727, 180)
        Me.lbl011MSS010F030.Name = "lbl011MSS010F030"
        Me.lbl011MSS010F030.Size = New System.Drawing.Size(89, 28)
        Me.lbl011MSS010F030.TabIndex = 0
        Me.lbl011MSS010F030.Text = "999,999"
        Me.lbl011MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl010MSS010F030
        '
        Me.lbl010MSS010F030.AutoEllipsis = True
        Me.lbl010MSS010F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010MSS010F030.Location = New System.Drawing.Point(106, 180)
        Me.lbl010MSS010F030.Name = "lbl010MSS010F030"
        Me.lbl010MSS010F030.Size = New System.Drawing.Size(617, 28)
        Me.lbl010MSS010F030.TabIndex = 0
        Me.lbl010MSS010F030.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        Me.lbl010MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl009MSS010F030
        '
        Me.lbl009MSS010F030.AutoEllipsis = True
        Me.lbl009MSS010F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009MSS010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl009MSS010F030.Location = New System.Drawing.Point(30, 180)
        Me.lbl009MSS010F030.Name = "lbl009MSS010F030"
        Me.lbl009MSS010F030.Size = New System.Drawing.Size(73, 28)
        Me.lbl009MSS010F030.TabIndex = 0
        Me.lbl009MSS010F030.Text = "X99999"
        Me.lbl009MSS010F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSS010F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(874, 265)
        Me.Controls.Add(Me.lbl012MSS010F030)
        Me.Controls.Add(Me.lbl011MSS010F030)
        Me.Controls.Add(Me.lbl010MSS010F030)
        Me.Controls.Add(Me.lbl009MSS010F030)
        Me.Controls.Add(Me.lbl008MSS010F030)
        Me.Controls.Add(Me.lbl007MSS010F030)
        Me.Controls.Add(Me.lbl006MSS010F030)
        Me.Controls.Add(Me.lbl005MSS010F030)
        Me.Controls.Add(Me.lbl004MSS010F030)
        Me.Controls.Add(Me.lbl003MSS010F030)
        Me.Controls.Add(Me.lbl002MSS010F030)
        Me.Controls.Add(Me.lbl001MSS010F030)
        Me.Name = "MSS010F030"
        Me.Text = "上位一覧"
        Me.Controls.SetChildIndex(Me.lbl001MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSS000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl002MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl003MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl004MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl005MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl006MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl007MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl008MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl009MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl010MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl011MSS010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl012MSS010F030, 0)
        Me.pnl001MSS000F010.ResumeLayout(False)
        Me.pnl001MSS000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl002MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl003MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl004MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl008MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl007MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl006MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl005MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl012MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl011MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl010MSS010F030 As System.Windows.Forms.Label
    Friend WithEvents lbl009MSS010F030 As System.Windows.Forms.Label
End Class
