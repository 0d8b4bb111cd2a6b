' 受領貸出・督促画面の基底フォームの見出し（派生画面のデザイナが位置・文字を上書きする）
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ZALVANO000F010
    Inherits TELREMEX.frmBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001ZALVANO000F010 = New System.Windows.Forms.Panel()
        Me.lbl002ZALVANO000F010 = New System.Windows.Forms.Label()
        Me.btn004ZALVANO000F010 = New System.Windows.Forms.Button()
        Me.btn005ZALVANO000F010 = New System.Windows.Forms.Button()
        Me.pnl001ZALVANO000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001ZALVANO000F010
        '
        Me.pnl001ZALVANO000F010.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001ZALVANO000F010.Controls.Add(Me.lbl002ZALVANO000F010)
        Me.pnl001ZALVANO000F010.Controls.Add(Me.btn004ZALVANO000F010)
        Me.pnl001ZALVANO000F010.Controls.Add(Me.btn005ZALVANO000F010)
        Me.pnl001ZALVANO000F010.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl001ZALVANO000F010.Location = New System.Drawing.Point(0, 0)
        Me.pnl001ZALVANO000F010.Name = "pnl001ZALVANO000F010"
        Me.pnl001ZALVANO000F010.Size = New System.Drawing.Size(790, 55)
        Me.pnl001ZALVANO000F010.TabIndex = 0
        '
        'lbl002ZALVANO000F010
        '
        Me.lbl002ZALVANO000F010.BackColor = System.Drawing.Color.DarkRed
        Me.lbl002ZALVANO000F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002ZALVANO000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002ZALVANO000F010.ForeColor = System.Drawing.Color.White
        Me.lbl002ZALVANO000F010.Location = New System.Drawing.Point(11, 6)
        Me.lbl002ZALVANO000F010.Name = "lbl002ZALVANO000F010"
        Me.lbl002ZALVANO000F010.Size = New System.Drawing.Size(150, 35)
        Me.lbl002ZALVANO000F010.TabIndex = 0
        Me.lbl002ZALVANO000F010.Text = "処理名称"
        Me.lbl002ZALVANO000F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn004ZALVANO000F010
        '
        Me.btn004ZALVANO000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004ZALVANO000F010.Location = New System.Drawing.Point(600, 7)
        Me.btn004ZALVANO000F010.Name = "btn004ZALVANO000F010"
        Me.btn004ZALVANO000F010.Size = New System.Drawing.Size(88, 42)
        Me.btn004ZALVANO000F010.TabIndex = 2
        Me.btn004ZALVANO000F010.TabStop = False
        Me.btn004ZALVANO000F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10)"
        Me.btn004ZALVANO000F010.UseVisualStyleBackColor = False
        '
        'btn005ZALVANO000F010
        '
        Me.btn005ZALVANO000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005ZALVANO000F010.CausesValidation = False
        Me.btn005ZALVANO000F010.Location = New System.Drawing.Point(691, 7)
        Me.btn005ZALVANO000F010.Name = "btn005ZALVANO000F010"
        Me.btn005ZALVANO000F010.Size = New System.Drawing.Size(88, 42)
        Me.btn005ZALVANO000F010.TabIndex = 3
        Me.btn005ZALVANO000F010.TabStop = False
        Me.btn005ZALVANO000F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn005ZALVANO000F010.UseVisualStyleBackColor = False
        '
        'ZALVANO000F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(790, 364)
        Me.Controls.Add(Me.pnl001ZALVANO000F010)
        Me.Name = "ZALVANO000F010"
        Me.Text = "処理名称"
        Me.Controls.SetChildIndex(Me.pnl001ZALVANO000F010, 0)
        Me.pnl001ZALVANO000F010.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents pnl001ZALVANO000F010 As System.Windows.Forms.Panel
    Protected WithEvents lbl002ZALVANO000F010 As System.Windows.Forms.Label
    Protected WithEvents btn004ZALVANO000F010 As System.Windows.Forms.Button
    Protected WithEvents btn005ZALVANO000F010 As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
