<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBase
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBase))
        Me.sst001frmBase = New System.Windows.Forms.StatusStrip
        Me.tsl002frmBase = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsl003frmBase = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsl004frmBase = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsl005frmBase = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsl006frmBase = New System.Windows.Forms.ToolStripStatusLabel
        Me.sst001frmBase.SuspendLayout()
        Me.SuspendLayout()
        '
        'sst001frmBase
        '
        Me.sst001frmBase.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl002frmBase, Me.tsl003frmBase, Me.tsl004frmBase, Me.tsl005frmBase, Me.tsl006frmBase})
        Me.sst001frmBase.Location = New System.Drawing.Point(0, 316)
        Me.sst001frmBase.Name = "sst001frmBase"
        Me.sst001frmBase.Padding = New System.Windows.Forms.Padding(1, 0, 18, 0)
        Me.sst001frmBase.Size = New System.Drawing.Size(630, 22)
        Me.sst001frmBase.TabIndex = 0
        Me.sst001frmBase.Text = "StatusStrip1"
        '
        'tsl002frmBase
        '
        Me.tsl002frmBase.Name = "tsl002frmBase"
        Me.tsl002frmBase.Size = New System.Drawing.Size(0, 17)
        Me.tsl002frmBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsl003frmBase
        '
        Me.tsl003frmBase.Name = "tsl003frmBase"
        Me.tsl003frmBase.Size = New System.Drawing.Size(494, 17)
        Me.tsl003frmBase.Spring = True
        Me.tsl003frmBase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsl004frmBase
        '
        Me.tsl004frmBase.Name = "tsl004frmBase"
        Me.tsl004frmBase.Size = New System.Drawing.Size(0, 17)
        '
        'tsl005frmBase
        '
        Me.tsl005frmBase.Name = "tsl005frmBase"
        Me.tsl005frmBase.Size = New System.Drawing.Size(0, 17)
        '
        'tsl006frmBase
        '
        Me.tsl006frmBase.Name = "tsl006frmBase"
        Me.tsl006frmBase.Size = New System.Drawing.Size(117, 17)
        Me.tsl006frmBase.Text = "ToolStripStatusLabel1"
        '
        'frmBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 338)
        Me.Controls.Add(Me.sst001frmBase)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBase"
        Me.sst001frmBase.ResumeLayout(False)
        Me.sst001frmBase.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents sst001frmBase As System.Windows.Forms.StatusStrip
    Public WithEvents tsl004frmBase As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tsl002frmBase As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tsl003frmBase As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tsl005frmBase As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tsl006frmBase As System.Windows.Forms.ToolStripStatusLabel

End Class
