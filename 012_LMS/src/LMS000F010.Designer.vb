' 貸出管理マスタ画面の基底フォーム（XMS000F010 と同じ部品）
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LMS000F010
    Inherits TELREMEX.frmBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001LMS000F010 = New System.Windows.Forms.Panel()
        Me.btn004LMS000F010 = New System.Windows.Forms.Button()
        Me.btn005LMS000F010 = New System.Windows.Forms.Button()
        Me.lbl002LMS000F010 = New System.Windows.Forms.Label()
        Me.pct003LMS000F010 = New System.Windows.Forms.PictureBox()
        Me.btn007LMS000F010 = New System.Windows.Forms.Button()
        Me.btn006LMS000F010 = New System.Windows.Forms.Button()
        Me.btn008LMS000F010 = New System.Windows.Forms.Button()
        Me.pnl001LMS000F010.SuspendLayout()
        CType(Me.pct003LMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001LMS000F010
        '
        Me.pnl001LMS000F010.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001LMS000F010.Controls.Add(Me.btn004LMS000F010)
        Me.pnl001LMS000F010.Controls.Add(Me.btn005LMS000F010)
        Me.pnl001LMS000F010.Controls.Add(Me.lbl002LMS000F010)
        Me.pnl001LMS000F010.Controls.Add(Me.pct003LMS000F010)
        Me.pnl001LMS000F010.Controls.Add(Me.btn007LMS000F010)
        Me.pnl001LMS000F010.Controls.Add(Me.btn006LMS000F010)
        Me.pnl001LMS000F010.Controls.Add(Me.btn008LMS000F010)
        Me.pnl001LMS000F010.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl001LMS000F010.Location = New System.Drawing.Point(0, 0)
        Me.pnl001LMS000F010.Name = "pnl001LMS000F010"
        Me.pnl001LMS000F010.Size = New System.Drawing.Size(790, 35)
        Me.pnl001LMS000F010.TabIndex = 1
        '
        'btn004LMS000F010
        '
        Me.btn004LMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004LMS000F010.Location = New System.Drawing.Point(210, 3)
        Me.btn004LMS000F010.Name = "btn004LMS000F010"
        Me.btn004LMS000F010.Size = New System.Drawing.Size(112, 30)
        Me.btn004LMS000F010.TabIndex = 1
        Me.btn004LMS000F010.TabStop = False
        Me.btn004LMS000F010.Text = "ﾌﾟﾚﾋﾞｭｰ(&L)"
        Me.btn004LMS000F010.UseVisualStyleBackColor = True
        '
        'btn005LMS000F010
        '
        Me.btn005LMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005LMS000F010.Location = New System.Drawing.Point(325, 3)
        Me.btn005LMS000F010.Name = "btn005LMS000F010"
        Me.btn005LMS000F010.Size = New System.Drawing.Size(112, 30)
        Me.btn005LMS000F010.TabIndex = 2
        Me.btn005LMS000F010.TabStop = False
        Me.btn005LMS000F010.Text = "印刷(&P)"
        Me.btn005LMS000F010.UseVisualStyleBackColor = True
        '
        'lbl002LMS000F010
        '
        Me.lbl002LMS000F010.AutoSize = True
        Me.lbl002LMS000F010.BackColor = System.Drawing.Color.DarkRed
        Me.lbl002LMS000F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002LMS000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002LMS000F010.ForeColor = System.Drawing.Color.White
        Me.lbl002LMS000F010.Location = New System.Drawing.Point(5, 3)
        Me.lbl002LMS000F010.Name = "lbl002LMS000F010"
        Me.lbl002LMS000F010.Size = New System.Drawing.Size(100, 23)
        Me.lbl002LMS000F010.TabIndex = 0
        Me.lbl002LMS000F010.Text = "タイトル"
        '
        'pct003LMS000F010
        '
        Me.pct003LMS000F010.BackColor = System.Drawing.Color.Black
        Me.pct003LMS000F010.Location = New System.Drawing.Point(8, 6)
        Me.pct003LMS000F010.Name = "pct003LMS000F010"
        Me.pct003LMS000F010.Size = New System.Drawing.Size(100, 23)
        Me.pct003LMS000F010.TabIndex = 2
        Me.pct003LMS000F010.TabStop = False
        '
        'btn007LMS000F010
        '
        Me.btn007LMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn007LMS000F010.Location = New System.Drawing.Point(555, 3)
        Me.btn007LMS000F010.Name = "btn007LMS000F010"
        Me.btn007LMS000F010.Size = New System.Drawing.Size(112, 30)
        Me.btn007LMS000F010.TabIndex = 4
        Me.btn007LMS000F010.TabStop = False
        Me.btn007LMS000F010.Text = "削除(F5)"
        Me.btn007LMS000F010.UseVisualStyleBackColor = True
        '
        'btn006LMS000F010
        '
        Me.btn006LMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn006LMS000F010.Location = New System.Drawing.Point(440, 3)
        Me.btn006LMS000F010.Name = "btn006LMS000F010"
        Me.btn006LMS000F010.Size = New System.Drawing.Size(112, 30)
        Me.btn006LMS000F010.TabIndex = 3
        Me.btn006LMS000F010.TabStop = False
        Me.btn006LMS000F010.Text = "保存(F7)"
        Me.btn006LMS000F010.UseVisualStyleBackColor = True
        '
        'btn008LMS000F010
        '
        Me.btn008LMS000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn008LMS000F010.CausesValidation = False
        Me.btn008LMS000F010.Location = New System.Drawing.Point(670, 3)
        Me.btn008LMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn008LMS000F010.Name = "btn008LMS000F010"
        Me.btn008LMS000F010.Size = New System.Drawing.Size(112, 30)
        Me.btn008LMS000F010.TabIndex = 5
        Me.btn008LMS000F010.TabStop = False
        Me.btn008LMS000F010.Text = "閉じる(F12)"
        Me.btn008LMS000F010.UseVisualStyleBackColor = True
        '
        'LMS000F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(790, 364)
        Me.Controls.Add(Me.pnl001LMS000F010)
        Me.Name = "LMS000F010"
        Me.Text = "タイトル"
        Me.Controls.SetChildIndex(Me.pnl001LMS000F010, 0)
        Me.pnl001LMS000F010.ResumeLayout(False)
        Me.pnl001LMS000F010.PerformLayout()
        CType(Me.pct003LMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents btn004LMS000F010 As System.Windows.Forms.Button
    Public WithEvents btn008LMS000F010 As System.Windows.Forms.Button
    Public WithEvents btn007LMS000F010 As System.Windows.Forms.Button
    Public WithEvents btn006LMS000F010 As System.Windows.Forms.Button
    Public WithEvents btn005LMS000F010 As System.Windows.Forms.Button
    Public WithEvents lbl002LMS000F010 As System.Windows.Forms.Label
    Public WithEvents pnl001LMS000F010 As System.Windows.Forms.Panel
    Public WithEvents pct003LMS000F010 As System.Windows.Forms.PictureBox
End Class
