<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BT_MultiRow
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
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.pnlDetail = New System.Windows.Forms.Panel
        Me.scrHScroll = New System.Windows.Forms.HScrollBar
        Me.scrVScroll = New System.Windows.Forms.VScrollBar
        Me.pnlScroll = New System.Windows.Forms.Panel
        Me.pnlDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlHeader
        '
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(296, 43)
        Me.pnlHeader.TabIndex = 1
        '
        'pnlDetail
        '
        Me.pnlDetail.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlDetail.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlDetail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDetail.Controls.Add(Me.scrHScroll)
        Me.pnlDetail.Controls.Add(Me.scrVScroll)
        Me.pnlDetail.Controls.Add(Me.pnlScroll)
        Me.pnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetail.Location = New System.Drawing.Point(0, 43)
        Me.pnlDetail.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(296, 124)
        Me.pnlDetail.TabIndex = 2
        '
        'scrHScroll
        '
        Me.scrHScroll.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.scrHScroll.Location = New System.Drawing.Point(1, 100)
        Me.scrHScroll.Name = "scrHScroll"
        Me.scrHScroll.Size = New System.Drawing.Size(272, 17)
        Me.scrHScroll.TabIndex = 2
        Me.scrHScroll.Visible = False
        '
        'scrVScroll
        '
        Me.scrVScroll.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.scrVScroll.Location = New System.Drawing.Point(273, 0)
        Me.scrVScroll.Name = "scrVScroll"
        Me.scrVScroll.Size = New System.Drawing.Size(17, 100)
        Me.scrVScroll.TabIndex = 1
        Me.scrVScroll.Visible = False
        '
        'pnlScroll
        '
        Me.pnlScroll.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlScroll.BackColor = System.Drawing.SystemColors.Control
        Me.pnlScroll.Location = New System.Drawing.Point(273, 100)
        Me.pnlScroll.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlScroll.Name = "pnlScroll"
        Me.pnlScroll.Size = New System.Drawing.Size(19, 20)
        Me.pnlScroll.TabIndex = 0
        Me.pnlScroll.Visible = False
        '
        'BT_MultiRow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.pnlDetail)
        Me.Controls.Add(Me.pnlHeader)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "BT_MultiRow"
        Me.Size = New System.Drawing.Size(296, 167)
        Me.pnlDetail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    Friend WithEvents scrHScroll As System.Windows.Forms.HScrollBar
    Friend WithEvents scrVScroll As System.Windows.Forms.VScrollBar
    Friend WithEvents pnlScroll As System.Windows.Forms.Panel

End Class
