<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XMS000F020
    Inherits XMS.XMS000F010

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgv001XMS000F020 = New System.Windows.Forms.DataGridView
        Me.pnl001XMS000F010.SuspendLayout()
        CType(Me.pct003XMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv001XMS000F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.Location = New System.Drawing.Point(404, 2)
        Me.btn004XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        Me.btn004XMS000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn004XMS000F010.Text = "ﾌﾟﾚﾋﾞｭｰ(&L)"
        Me.btn004XMS000F010.Visible = True
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.Location = New System.Drawing.Point(876, 2)
        Me.btn008XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.btn008XMS000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn008XMS000F010.Text = "閉じる(F12)"
        '
        'btn007XMS000F010
        '
        Me.btn007XMS000F010.Location = New System.Drawing.Point(758, 2)
        Me.btn007XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        Me.btn007XMS000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn007XMS000F010.Text = "削除(F5)"
        '
        'btn006XMS000F010
        '
        Me.btn006XMS000F010.Location = New System.Drawing.Point(640, 2)
        Me.btn006XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        Me.btn006XMS000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn006XMS000F010.Text = "保存(F7)"
        '
        'btn005XMS000F010
        '
        Me.btn005XMS000F010.Location = New System.Drawing.Point(522, 2)
        Me.btn005XMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 0, 3)
        Me.btn005XMS000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn005XMS000F010.Text = "印刷(&P)"
        Me.btn005XMS000F010.Visible = True
        '
        'lbl002XMS000F010
        '
        Me.lbl002XMS000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002XMS000F010.Location = New System.Drawing.Point(10, 3)
        Me.lbl002XMS000F010.Size = New System.Drawing.Size(108, 26)
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.Size = New System.Drawing.Size(994, 35)
        '
        'pct003XMS000F010
        '
        Me.pct003XMS000F010.Location = New System.Drawing.Point(13, 6)
        Me.pct003XMS000F010.Size = New System.Drawing.Size(108, 26)
        '
        'dgv001XMS000F020
        '
        Me.dgv001XMS000F020.AllowUserToAddRows = False
        Me.dgv001XMS000F020.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001XMS000F020.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001XMS000F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001XMS000F020.EnableHeadersVisualStyles = False
        Me.dgv001XMS000F020.Location = New System.Drawing.Point(20, 190)
        Me.dgv001XMS000F020.MultiSelect = False
        Me.dgv001XMS000F020.Name = "dgv001XMS000F020"
        Me.dgv001XMS000F020.ReadOnly = True
        Me.dgv001XMS000F020.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001XMS000F020.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv001XMS000F020.RowTemplate.Height = 21
        Me.dgv001XMS000F020.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001XMS000F020.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001XMS000F020.Size = New System.Drawing.Size(956, 321)
        Me.dgv001XMS000F020.TabIndex = 1
        Me.dgv001XMS000F020.TabStop = False
        '
        'XMS000F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 551)
        Me.Controls.Add(Me.dgv001XMS000F020)
        Me.Name = "XMS000F020"
        Me.Text = "XMS000F020"
        Me.Controls.SetChildIndex(Me.dgv001XMS000F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001XMS000F010, 0)
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        CType(Me.pct003XMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv001XMS000F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents dgv001XMS000F020 As System.Windows.Forms.DataGridView
End Class
