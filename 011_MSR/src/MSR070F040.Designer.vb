<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR070F040
    Inherits MSR.MSR000F010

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
        Me.lbl003MSR070F040 = New System.Windows.Forms.Label()
        Me.ctl002MSR070F040 = New MSR.MSR010C030()
        Me.btn001MSR070F040 = New System.Windows.Forms.Button()
        Me.ctl002MSR060F040 = New MSR.MSR010C030()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004MSR000F010
        '
        Me.btn004MSR000F010.Location = New System.Drawing.Point(1048, 8)
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Text = "再 検 索"
        '
        'pnl001MSR000F010
        '
        Me.pnl001MSR000F010.Controls.Add(Me.btn001MSR070F040)
        Me.pnl001MSR000F010.Controls.Add(Me.lbl003MSR070F040)
        Me.pnl001MSR000F010.Size = New System.Drawing.Size(1141, 55)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn004MSR000F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.lbl002MSR000F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn005MSR000F010, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.lbl003MSR070F040, 0)
        Me.pnl001MSR000F010.Controls.SetChildIndex(Me.btn001MSR070F040, 0)
        '
        'btn005MSR000F010
        '
        Me.btn005MSR000F010.Location = New System.Drawing.Point(958, 8)
        '
        'lbl003MSR070F040
        '
        Me.lbl003MSR070F040.AutoSize = True
        Me.lbl003MSR070F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl003MSR070F040.ForeColor = System.Drawing.Color.White
        Me.lbl003MSR070F040.Location = New System.Drawing.Point(172, 14)
        Me.lbl003MSR070F040.Name = "lbl003MSR070F040"
        Me.lbl003MSR070F040.Size = New System.Drawing.Size(96, 27)
        Me.lbl003MSR070F040.TabIndex = 8
        Me.lbl003MSR070F040.Text = "ＡＮＤ"
        '
        'ctl002MSR070F040
        '
        Me.ctl002MSR070F040.ctlText = "詳細３"
        Me.ctl002MSR070F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl002MSR070F040.InitRadioBtn = New String(-1) {}
        Me.ctl002MSR070F040.localDoubleBuffer = True
        Me.ctl002MSR070F040.Location = New System.Drawing.Point(3, 60)
        Me.ctl002MSR070F040.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ctl002MSR070F040.Name = "ctl002MSR070F040"
        Me.ctl002MSR070F040.SearchTableCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE
        Me.ctl002MSR070F040.Size = New System.Drawing.Size(1140, 440)
        Me.ctl002MSR070F040.TabIndex = 1
        Me.ctl002MSR070F040.TabType = MSR000C010.ENUM_TAB_TYPE.ALL_TAB
        '
        'btn001MSR070F040
        '
        Me.btn001MSR070F040.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn001MSR070F040.BackColor = System.Drawing.SystemColors.Control
        Me.btn001MSR070F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn001MSR070F040.Location = New System.Drawing.Point(958, 9)
        Me.btn001MSR070F040.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn001MSR070F040.Name = "btn001MSR070F040"
        Me.btn001MSR070F040.Size = New System.Drawing.Size(85, 40)
        Me.btn001MSR070F040.TabIndex = 9
        Me.btn001MSR070F040.TabStop = False
        Me.btn001MSR070F040.Text = "実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btn001MSR070F040.UseVisualStyleBackColor = True
        '
        'ctl002MSR060F040
        '
        Me.ctl002MSR060F040.ctlText = "詳細３"
        Me.ctl002MSR060F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl002MSR060F040.InitRadioBtn = New String(-1) {}
        Me.ctl002MSR060F040.localDoubleBuffer = True
        Me.ctl002MSR060F040.Location = New System.Drawing.Point(3, 60)
        Me.ctl002MSR060F040.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ctl002MSR060F040.Name = "ctl002MSR060F040"
        Me.ctl002MSR060F040.SearchTableCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE
        Me.ctl002MSR060F040.Size = New System.Drawing.Size(1140, 500)
        Me.ctl002MSR060F040.TabIndex = 1
        Me.ctl002MSR060F040.TabType = MSR000C010.ENUM_TAB_TYPE.ALL_TAB
        '
        'MSR070F040
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1144, 528)
        Me.Controls.Add(Me.ctl002MSR070F040)
        Me.Name = "MSR070F040"
        Me.Text = "再検索"
        Me.Title = "再 検 索"
        Me.Controls.SetChildIndex(Me.ctl002MSR070F040, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl003MSR070F040 As System.Windows.Forms.Label
    Friend WithEvents ctl002MSR070F040 As MSR.MSR010C030
    Protected WithEvents btn001MSR070F040 As System.Windows.Forms.Button
    Friend WithEvents ctl002MSR060F040 As MSR.MSR010C030
End Class
