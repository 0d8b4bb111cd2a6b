<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZALROREN010F010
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZALROREN010F010))
        Me.pnl001ZALROREN010F010 = New System.Windows.Forms.Panel()
        Me.btn005ZALROREN010F010 = New System.Windows.Forms.Button()
        Me.btn004ZALROREN010F010 = New System.Windows.Forms.Button()
        Me.lbl002ZALROREN010F010 = New System.Windows.Forms.Label()
        Me.pct003ZALROREN010F010 = New System.Windows.Forms.PictureBox()
        Me.lbl006ZALROREN010F010 = New System.Windows.Forms.Label()
        Me.txt007ZALROREN010F010 = New System.Windows.Forms.TextBox()
        Me.btn008ZALROREN010F010 = New System.Windows.Forms.Button()
        Me.lbl009ZALROREN010F010 = New System.Windows.Forms.Label()
        Me.grp010ZALROREN010F010 = New System.Windows.Forms.GroupBox()
        Me.txt015ZALROREN010F010 = New System.Windows.Forms.TextBox()
        Me.lbl014ZALROREN010F010 = New System.Windows.Forms.Label()
        Me.pgb013ZALROREN010F010 = New System.Windows.Forms.ProgressBar()
        Me.txt012ZALROREN010F010 = New System.Windows.Forms.TextBox()
        Me.lbl011ZALROREN010F010 = New System.Windows.Forms.Label()
        Me.lbl016ZALROREN010F010 = New System.Windows.Forms.Label()
        Me.pnl001ZALROREN010F010.SuspendLayout()
        CType(Me.pct003ZALROREN010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp010ZALROREN010F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001ZALROREN010F010
        '
        Me.pnl001ZALROREN010F010.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl001ZALROREN010F010.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001ZALROREN010F010.Controls.Add(Me.btn005ZALROREN010F010)
        Me.pnl001ZALROREN010F010.Controls.Add(Me.btn004ZALROREN010F010)
        Me.pnl001ZALROREN010F010.Controls.Add(Me.lbl002ZALROREN010F010)
        Me.pnl001ZALROREN010F010.Controls.Add(Me.pct003ZALROREN010F010)
        Me.pnl001ZALROREN010F010.Location = New System.Drawing.Point(0, 0)
        Me.pnl001ZALROREN010F010.Name = "pnl001ZALROREN010F010"
        Me.pnl001ZALROREN010F010.Size = New System.Drawing.Size(749, 55)
        Me.pnl001ZALROREN010F010.TabIndex = 0
        '
        'btn005ZALROREN010F010
        '
        Me.btn005ZALROREN010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn005ZALROREN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005ZALROREN010F010.Location = New System.Drawing.Point(657, 7)
        Me.btn005ZALROREN010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn005ZALROREN010F010.Name = "btn005ZALROREN010F010"
        Me.btn005ZALROREN010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn005ZALROREN010F010.TabIndex = 0
        Me.btn005ZALROREN010F010.TabStop = False
        Me.btn005ZALROREN010F010.Text = "終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn005ZALROREN010F010.UseVisualStyleBackColor = True
        '
        'btn004ZALROREN010F010
        '
        Me.btn004ZALROREN010F010.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn004ZALROREN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004ZALROREN010F010.Location = New System.Drawing.Point(566, 7)
        Me.btn004ZALROREN010F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn004ZALROREN010F010.Name = "btn004ZALROREN010F010"
        Me.btn004ZALROREN010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn004ZALROREN010F010.TabIndex = 0
        Me.btn004ZALROREN010F010.TabStop = False
        Me.btn004ZALROREN010F010.Text = "実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn004ZALROREN010F010.UseVisualStyleBackColor = True
        '
        'lbl002ZALROREN010F010
        '
        Me.lbl002ZALROREN010F010.AutoSize = True
        Me.lbl002ZALROREN010F010.BackColor = System.Drawing.Color.DarkRed
        Me.lbl002ZALROREN010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002ZALROREN010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002ZALROREN010F010.ForeColor = System.Drawing.Color.White
        Me.lbl002ZALROREN010F010.Location = New System.Drawing.Point(11, 8)
        Me.lbl002ZALROREN010F010.Name = "lbl002ZALROREN010F010"
        Me.lbl002ZALROREN010F010.Size = New System.Drawing.Size(273, 35)
        Me.lbl002ZALROREN010F010.TabIndex = 0
        Me.lbl002ZALROREN010F010.Text = "ＤＢレベルアップ"
        '
        'pct003ZALROREN010F010
        '
        Me.pct003ZALROREN010F010.BackColor = System.Drawing.Color.Black
        Me.pct003ZALROREN010F010.Location = New System.Drawing.Point(15, 11)
        Me.pct003ZALROREN010F010.Name = "pct003ZALROREN010F010"
        Me.pct003ZALROREN010F010.Size = New System.Drawing.Size(273, 35)
        Me.pct003ZALROREN010F010.TabIndex = 5
        Me.pct003ZALROREN010F010.TabStop = False
        '
        'lbl006ZALROREN010F010
        '
        Me.lbl006ZALROREN010F010.Location = New System.Drawing.Point(19, 76)
        Me.lbl006ZALROREN010F010.Name = "lbl006ZALROREN010F010"
        Me.lbl006ZALROREN010F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl006ZALROREN010F010.TabIndex = 0
        Me.lbl006ZALROREN010F010.Text = "SV_BT4"
        '
        'txt007ZALROREN010F010
        '
        Me.txt007ZALROREN010F010.BackColor = System.Drawing.SystemColors.Window
        Me.txt007ZALROREN010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt007ZALROREN010F010.Location = New System.Drawing.Point(80, 73)
        Me.txt007ZALROREN010F010.MaxLength = 200
        Me.txt007ZALROREN010F010.Name = "txt007ZALROREN010F010"
        Me.txt007ZALROREN010F010.Size = New System.Drawing.Size(630, 22)
        Me.txt007ZALROREN010F010.TabIndex = 1
        '
        'btn008ZALROREN010F010
        '
        Me.btn008ZALROREN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn008ZALROREN010F010.Location = New System.Drawing.Point(712, 72)
        Me.btn008ZALROREN010F010.Name = "btn008ZALROREN010F010"
        Me.btn008ZALROREN010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn008ZALROREN010F010.TabIndex = 0
        Me.btn008ZALROREN010F010.TabStop = False
        Me.btn008ZALROREN010F010.UseVisualStyleBackColor = True
        '
        'lbl009ZALROREN010F010
        '
        Me.lbl009ZALROREN010F010.Location = New System.Drawing.Point(75, 98)
        Me.lbl009ZALROREN010F010.Name = "lbl009ZALROREN010F010"
        Me.lbl009ZALROREN010F010.Size = New System.Drawing.Size(539, 15)
        Me.lbl009ZALROREN010F010.TabIndex = 0
        Me.lbl009ZALROREN010F010.Text = "※媒体(CDまたはDVD)よりコピーしたSV_BT4フォルダを指定してください"
        '
        'grp010ZALROREN010F010
        '
        Me.grp010ZALROREN010F010.Controls.Add(Me.txt015ZALROREN010F010)
        Me.grp010ZALROREN010F010.Controls.Add(Me.lbl014ZALROREN010F010)
        Me.grp010ZALROREN010F010.Controls.Add(Me.pgb013ZALROREN010F010)
        Me.grp010ZALROREN010F010.Controls.Add(Me.txt012ZALROREN010F010)
        Me.grp010ZALROREN010F010.Controls.Add(Me.lbl011ZALROREN010F010)
        Me.grp010ZALROREN010F010.Location = New System.Drawing.Point(10, 120)
        Me.grp010ZALROREN010F010.Name = "grp010ZALROREN010F010"
        Me.grp010ZALROREN010F010.Size = New System.Drawing.Size(729, 67)
        Me.grp010ZALROREN010F010.TabIndex = 0
        Me.grp010ZALROREN010F010.TabStop = False
        '
        'txt015ZALROREN010F010
        '
        Me.txt015ZALROREN010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt015ZALROREN010F010.Location = New System.Drawing.Point(611, 34)
        Me.txt015ZALROREN010F010.MaxLength = 11
        Me.txt015ZALROREN010F010.Name = "txt015ZALROREN010F010"
        Me.txt015ZALROREN010F010.ReadOnly = True
        Me.txt015ZALROREN010F010.Size = New System.Drawing.Size(106, 22)
        Me.txt015ZALROREN010F010.TabIndex = 0
        Me.txt015ZALROREN010F010.TabStop = False
        Me.txt015ZALROREN010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl014ZALROREN010F010
        '
        Me.lbl014ZALROREN010F010.Location = New System.Drawing.Point(569, 16)
        Me.lbl014ZALROREN010F010.Name = "lbl014ZALROREN010F010"
        Me.lbl014ZALROREN010F010.Size = New System.Drawing.Size(151, 15)
        Me.lbl014ZALROREN010F010.TabIndex = 0
        Me.lbl014ZALROREN010F010.Text = "実行後のバージョン"
        '
        'pgb013ZALROREN010F010
        '
        Me.pgb013ZALROREN010F010.Location = New System.Drawing.Point(160, 15)
        Me.pgb013ZALROREN010F010.Name = "pgb013ZALROREN010F010"
        Me.pgb013ZALROREN010F010.Size = New System.Drawing.Size(407, 42)
        Me.pgb013ZALROREN010F010.TabIndex = 0
        '
        'txt012ZALROREN010F010
        '
        Me.txt012ZALROREN010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt012ZALROREN010F010.Location = New System.Drawing.Point(12, 34)
        Me.txt012ZALROREN010F010.MaxLength = 11
        Me.txt012ZALROREN010F010.Name = "txt012ZALROREN010F010"
        Me.txt012ZALROREN010F010.ReadOnly = True
        Me.txt012ZALROREN010F010.Size = New System.Drawing.Size(110, 22)
        Me.txt012ZALROREN010F010.TabIndex = 0
        Me.txt012ZALROREN010F010.TabStop = False
        '
        'lbl011ZALROREN010F010
        '
        Me.lbl011ZALROREN010F010.Location = New System.Drawing.Point(9, 16)
        Me.lbl011ZALROREN010F010.Name = "lbl011ZALROREN010F010"
        Me.lbl011ZALROREN010F010.Size = New System.Drawing.Size(151, 15)
        Me.lbl011ZALROREN010F010.TabIndex = 0
        Me.lbl011ZALROREN010F010.Text = "実行前のバージョン"
        '
        'lbl016ZALROREN010F010
        '
        Me.lbl016ZALROREN010F010.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl016ZALROREN010F010.Location = New System.Drawing.Point(0, 193)
        Me.lbl016ZALROREN010F010.Name = "lbl016ZALROREN010F010"
        Me.lbl016ZALROREN010F010.Size = New System.Drawing.Size(749, 16)
        Me.lbl016ZALROREN010F010.TabIndex = 0
        Me.lbl016ZALROREN010F010.Text = "Copyright 2014 Northwind Traders"
        Me.lbl016ZALROREN010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZALROREN010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(749, 209)
        Me.Controls.Add(Me.lbl016ZALROREN010F010)
        Me.Controls.Add(Me.grp010ZALROREN010F010)
        Me.Controls.Add(Me.lbl009ZALROREN010F010)
        Me.Controls.Add(Me.btn008ZALROREN010F010)
        Me.Controls.Add(Me.txt007ZALROREN010F010)
        Me.Controls.Add(Me.lbl006ZALROREN010F010)
        Me.Controls.Add(Me.pnl001ZALROREN010F010)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ZALROREN010F010"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ＤＢレベルアップ"
        Me.pnl001ZALROREN010F010.ResumeLayout(False)
        Me.pnl001ZALROREN010F010.PerformLayout()
        CType(Me.pct003ZALROREN010F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp010ZALROREN010F010.ResumeLayout(False)
        Me.grp010ZALROREN010F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl001ZALROREN010F010 As System.Windows.Forms.Panel
    Friend WithEvents lbl002ZALROREN010F010 As System.Windows.Forms.Label
    Friend WithEvents pct003ZALROREN010F010 As System.Windows.Forms.PictureBox
    Friend WithEvents btn004ZALROREN010F010 As System.Windows.Forms.Button
    Friend WithEvents btn005ZALROREN010F010 As System.Windows.Forms.Button
    Friend WithEvents lbl006ZALROREN010F010 As System.Windows.Forms.Label
    Friend WithEvents txt007ZALROREN010F010 As System.Windows.Forms.TextBox
    Friend WithEvents btn008ZALROREN010F010 As System.Windows.Forms.Button
    Friend WithEvents lbl009ZALROREN010F010 As System.Windows.Forms.Label
    Friend WithEvents grp010ZALROREN010F010 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl011ZALROREN010F010 As System.Windows.Forms.Label
    Friend WithEvents txt012ZALROREN010F010 As System.Windows.Forms.TextBox
    Friend WithEvents pgb013ZALROREN010F010 As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl014ZALROREN010F010 As System.Windows.Forms.Label
    Friend WithEvents txt015ZALROREN010F010 As System.Windows.Forms.TextBox
    Friend WithEvents lbl016ZALROREN010F010 As System.Windows.Forms.Label

End Class
