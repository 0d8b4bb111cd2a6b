<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL070F010
    Inherits BRIVIVEL.BRIVIVEL000F030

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
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001BRIVIVEL000F030.SuspendLayout()
        Me.grp007BRIVIVEL000F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl002BRIVIVEL000F030
        '
        Me.lbl002BRIVIVEL000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002BRIVIVEL000F030.Location = New System.Drawing.Point(11, 3)
        Me.lbl002BRIVIVEL000F030.Size = New System.Drawing.Size(216, 26)
        '
        'pnl001BRIVIVEL000F030
        '
        Me.pnl001BRIVIVEL000F030.Size = New System.Drawing.Size(914, 35)
        '
        'btn006BRIVIVEL000F030
        '
        Me.btn006BRIVIVEL000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn006BRIVIVEL000F030.Location = New System.Drawing.Point(794, 2)
        Me.btn006BRIVIVEL000F030.Size = New System.Drawing.Size(115, 30)
        Me.btn006BRIVIVEL000F030.Text = CST_EXIT_TEXT
        '
        'btn005BRIVIVEL000F030
        '
        Me.btn005BRIVIVEL000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn005BRIVIVEL000F030.Location = New System.Drawing.Point(676, 2)
        Me.btn005BRIVIVEL000F030.Margin = New System.Windows.Forms.Padding(3, 7, 0, 3)
        Me.btn005BRIVIVEL000F030.Size = New System.Drawing.Size(115, 30)
        Me.btn005BRIVIVEL000F030.Text = "患者削除(F5)"
        '
        'grp007BRIVIVEL000F030
        '
        Me.grp007BRIVIVEL000F030.Location = New System.Drawing.Point(4, 31)
        '
        'lbl036BRIVIVEL000F030
        '
        Me.lbl036BRIVIVEL000F030.Location = New System.Drawing.Point(745, 272)
        '
        'lbl035BRIVIVEL000F030
        '
        Me.lbl035BRIVIVEL000F030.Location = New System.Drawing.Point(656, 275)
        '
        'btn004BRIVIVEL000F030
        '
        Me.btn004BRIVIVEL000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn004BRIVIVEL000F030.Location = New System.Drawing.Point(558, 2)
        Me.btn004BRIVIVEL000F030.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.btn004BRIVIVEL000F030.Size = New System.Drawing.Size(115, 30)
        Me.btn004BRIVIVEL000F030.Text = CST_ADD_TEXT
        '
        'lbl045BRIVIVEL000F030
        '
        Me.lbl045BRIVIVEL000F030.Visible = True
        '
        'lbl044BRIVIVEL000F030
        '
        Me.lbl044BRIVIVEL000F030.Visible = True
        '
        'lbl046BRIVIVEL000F030
        '
        Me.lbl046BRIVIVEL000F030.Visible = True
        '
        'BRIVIVEL070F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(914, 355)
        Me.Name = "BRIVIVEL070F010"
        Me.Title = "患 者 基 本 情 報"
        Me.pnl001BRIVIVEL000F030.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F030.PerformLayout()
        Me.grp007BRIVIVEL000F030.ResumeLayout(False)
        Me.grp007BRIVIVEL000F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
