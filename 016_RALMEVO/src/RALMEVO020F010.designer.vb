<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RALMEVO020F010
    Inherits RALMEVO.RALMEVO000F010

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
        Me.lbl001RALMEVO020F010 = New System.Windows.Forms.Label
        Me.lbl002RALMEVO020F010 = New System.Windows.Forms.Label
        Me.rdo003RALMEVO020F010 = New TELREMEX.BT_RadioButton
        Me.rdo007RALMEVO020F010 = New TELREMEX.BT_RadioButton
        Me.rdo009RALMEVO020F010 = New TELREMEX.BT_RadioButton
        Me.lbl005RALMEVO020F010 = New System.Windows.Forms.Label
        Me.dte004RALMEVO020F010 = New TELREMEX.BT_Date
        Me.dte006RALMEVO020F010 = New TELREMEX.BT_Date
        Me.msk008RALMEVO020F010 = New TELREMEX.BT_Mask
        Me.lbl011RALMEVO020F010 = New System.Windows.Forms.Label
        Me.dte010RALMEVO020F010 = New TELREMEX.BT_Date
        Me.dte012RALMEVO020F010 = New TELREMEX.BT_Date
        Me.pnl001RALMEVO000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005RALMEVO000F010
        '
        Me.btn005RALMEVO000F010.Location = New System.Drawing.Point(407, 7)
        '
        'btn004RALMEVO000F010
        '
        Me.btn004RALMEVO000F010.Location = New System.Drawing.Point(499, 7)
        '
        'lbl002RALMEVO000F010
        '
        Me.lbl002RALMEVO000F010.Size = New System.Drawing.Size(241, 35)
        Me.lbl002RALMEVO000F010.Text = "医 療 費 更 新"
        '
        'pnl001RALMEVO000F010
        '
        Me.pnl001RALMEVO000F010.Size = New System.Drawing.Size(591, 55)
        '
        'lbl001RALMEVO020F010
        '
        Me.lbl001RALMEVO020F010.BackColor = System.Drawing.SystemColors.Control
        Me.lbl001RALMEVO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl001RALMEVO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001RALMEVO020F010.ForeColor = System.Drawing.Color.Teal
        Me.lbl001RALMEVO020F010.Location = New System.Drawing.Point(9, 72)
        Me.lbl001RALMEVO020F010.Name = "lbl001RALMEVO020F010"
        Me.lbl001RALMEVO020F010.Size = New System.Drawing.Size(118, 25)
        Me.lbl001RALMEVO020F010.TabIndex = 0
        Me.lbl001RALMEVO020F010.Text = "更新対象"
        Me.lbl001RALMEVO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl002RALMEVO020F010
        '
        Me.lbl002RALMEVO020F010.AutoSize = True
        Me.lbl002RALMEVO020F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl002RALMEVO020F010.Location = New System.Drawing.Point(148, 72)
        Me.lbl002RALMEVO020F010.Name = "lbl002RALMEVO020F010"
        Me.lbl002RALMEVO020F010.Size = New System.Drawing.Size(407, 30)
        Me.lbl002RALMEVO020F010.TabIndex = 0
        Me.lbl002RALMEVO020F010.Text = "指定条件範囲内の入退院歴について、入院日～退院日の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "範囲内の医療費明細情報を集計します。"
        '
        'rdo003RALMEVO020F010
        '
        Me.rdo003RALMEVO020F010.AutoSize = True
        Me.rdo003RALMEVO020F010.BackColorLinkControls = New String(-1) {}
        Me.rdo003RALMEVO020F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo003RALMEVO020F010.LinkControls = New String(-1) {}
        Me.rdo003RALMEVO020F010.Location = New System.Drawing.Point(95, 133)
        Me.rdo003RALMEVO020F010.Name = "rdo003RALMEVO020F010"
        Me.rdo003RALMEVO020F010.Size = New System.Drawing.Size(121, 19)
        Me.rdo003RALMEVO020F010.TabIndex = 1
        Me.rdo003RALMEVO020F010.TabStop = True
        Me.rdo003RALMEVO020F010.Text = "データ取込日"
        Me.rdo003RALMEVO020F010.UseVisualStyleBackColor = True
        '
        'rdo007RALMEVO020F010
        '
        Me.rdo007RALMEVO020F010.AutoSize = True
        Me.rdo007RALMEVO020F010.BackColorLinkControls = New String(-1) {}
        Me.rdo007RALMEVO020F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo007RALMEVO020F010.LinkControls = New String(-1) {}
        Me.rdo007RALMEVO020F010.Location = New System.Drawing.Point(95, 168)
        Me.rdo007RALMEVO020F010.Name = "rdo007RALMEVO020F010"
        Me.rdo007RALMEVO020F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo007RALMEVO020F010.TabIndex = 4
        Me.rdo007RALMEVO020F010.TabStop = True
        Me.rdo007RALMEVO020F010.Text = "患者番号"
        Me.rdo007RALMEVO020F010.UseVisualStyleBackColor = True
        '
        'rdo009RALMEVO020F010
        '
        Me.rdo009RALMEVO020F010.AutoSize = True
        Me.rdo009RALMEVO020F010.BackColorLinkControls = New String(-1) {}
        Me.rdo009RALMEVO020F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo009RALMEVO020F010.LinkControls = New String(-1) {}
        Me.rdo009RALMEVO020F010.Location = New System.Drawing.Point(95, 203)
        Me.rdo009RALMEVO020F010.Name = "rdo009RALMEVO020F010"
        Me.rdo009RALMEVO020F010.Size = New System.Drawing.Size(73, 19)
        Me.rdo009RALMEVO020F010.TabIndex = 6
        Me.rdo009RALMEVO020F010.TabStop = True
        Me.rdo009RALMEVO020F010.Text = "退院日"
        Me.rdo009RALMEVO020F010.UseVisualStyleBackColor = True
        '
        'lbl005RALMEVO020F010
        '
        Me.lbl005RALMEVO020F010.AutoSize = True
        Me.lbl005RALMEVO020F010.Location = New System.Drawing.Point(346, 135)
        Me.lbl005RALMEVO020F010.Name = "lbl005RALMEVO020F010"
        Me.lbl005RALMEVO020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl005RALMEVO020F010.TabIndex = 0
        Me.lbl005RALMEVO020F010.Text = "～"
        '
        'dte004RALMEVO020F010
        '
        Me.dte004RALMEVO020F010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Wst_Style
        Me.dte004RALMEVO020F010.DateValue = New Date(CType(0, Long))
        Me.dte004RALMEVO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte004RALMEVO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte004RALMEVO020F010.Location = New System.Drawing.Point(224, 130)
        Me.dte004RALMEVO020F010.Name = "dte004RALMEVO020F010"
        Me.dte004RALMEVO020F010.Size = New System.Drawing.Size(119, 24)
        Me.dte004RALMEVO020F010.TabIndex = 2
        Me.dte004RALMEVO020F010.ToDateLinkControl = "dte006RALMEVO020F010"
        '
        'dte006RALMEVO020F010
        '
        Me.dte006RALMEVO020F010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Wst_Style
        Me.dte006RALMEVO020F010.DateValue = New Date(CType(0, Long))
        Me.dte006RALMEVO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte006RALMEVO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte006RALMEVO020F010.Location = New System.Drawing.Point(380, 130)
        Me.dte006RALMEVO020F010.Name = "dte006RALMEVO020F010"
        Me.dte006RALMEVO020F010.Size = New System.Drawing.Size(119, 24)
        Me.dte006RALMEVO020F010.TabIndex = 3
        '
        'msk008RALMEVO020F010
        '
        Me.msk008RALMEVO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk008RALMEVO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk008RALMEVO020F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk008RALMEVO020F010.Location = New System.Drawing.Point(224, 166)
        Me.msk008RALMEVO020F010.Mask = "9999999999"
        Me.msk008RALMEVO020F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.PID
        Me.msk008RALMEVO020F010.Name = "msk008RALMEVO020F010"
        Me.msk008RALMEVO020F010.ResetOnSpace = False
        Me.msk008RALMEVO020F010.Size = New System.Drawing.Size(87, 22)
        Me.msk008RALMEVO020F010.TabIndex = 5
        '
        'lbl011RALMEVO020F010
        '
        Me.lbl011RALMEVO020F010.AutoSize = True
        Me.lbl011RALMEVO020F010.Location = New System.Drawing.Point(346, 205)
        Me.lbl011RALMEVO020F010.Name = "lbl011RALMEVO020F010"
        Me.lbl011RALMEVO020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl011RALMEVO020F010.TabIndex = 0
        Me.lbl011RALMEVO020F010.Text = "～"
        '
        'dte010RALMEVO020F010
        '
        Me.dte010RALMEVO020F010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Wst_Style
        Me.dte010RALMEVO020F010.DateValue = New Date(CType(0, Long))
        Me.dte010RALMEVO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte010RALMEVO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte010RALMEVO020F010.Location = New System.Drawing.Point(224, 200)
        Me.dte010RALMEVO020F010.Name = "dte010RALMEVO020F010"
        Me.dte010RALMEVO020F010.Size = New System.Drawing.Size(119, 24)
        Me.dte010RALMEVO020F010.TabIndex = 7
        Me.dte010RALMEVO020F010.ToDateLinkControl = "dte012RALMEVO020F010"
        '
        'dte012RALMEVO020F010
        '
        Me.dte012RALMEVO020F010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Wst_Style
        Me.dte012RALMEVO020F010.DateValue = New Date(CType(0, Long))
        Me.dte012RALMEVO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte012RALMEVO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte012RALMEVO020F010.Location = New System.Drawing.Point(380, 200)
        Me.dte012RALMEVO020F010.Name = "dte012RALMEVO020F010"
        Me.dte012RALMEVO020F010.Size = New System.Drawing.Size(119, 24)
        Me.dte012RALMEVO020F010.TabIndex = 8
        '
        'RALMEVO020F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(594, 275)
        Me.Controls.Add(Me.lbl011RALMEVO020F010)
        Me.Controls.Add(Me.dte010RALMEVO020F010)
        Me.Controls.Add(Me.dte012RALMEVO020F010)
        Me.Controls.Add(Me.msk008RALMEVO020F010)
        Me.Controls.Add(Me.lbl005RALMEVO020F010)
        Me.Controls.Add(Me.dte004RALMEVO020F010)
        Me.Controls.Add(Me.dte006RALMEVO020F010)
        Me.Controls.Add(Me.rdo009RALMEVO020F010)
        Me.Controls.Add(Me.rdo007RALMEVO020F010)
        Me.Controls.Add(Me.rdo003RALMEVO020F010)
        Me.Controls.Add(Me.lbl001RALMEVO020F010)
        Me.Controls.Add(Me.lbl002RALMEVO020F010)
        Me.Name = "RALMEVO020F010"
        Me.Text = "医療費更新"
        Me.Title = "医 療 費 更 新"
        Me.Controls.SetChildIndex(Me.lbl002RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl001RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.rdo003RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001RALMEVO000F010, 0)
        Me.Controls.SetChildIndex(Me.rdo007RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.rdo009RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.dte006RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.dte004RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl005RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.msk008RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.dte012RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.dte010RALMEVO020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011RALMEVO020F010, 0)
        Me.pnl001RALMEVO000F010.ResumeLayout(False)
        Me.pnl001RALMEVO000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001RALMEVO020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl002RALMEVO020F010 As System.Windows.Forms.Label
    Friend WithEvents rdo003RALMEVO020F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo007RALMEVO020F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo009RALMEVO020F010 As TELREMEX.BT_RadioButton
    Friend WithEvents lbl005RALMEVO020F010 As System.Windows.Forms.Label
    Friend WithEvents dte004RALMEVO020F010 As TELREMEX.BT_Date
    Friend WithEvents dte006RALMEVO020F010 As TELREMEX.BT_Date
    Friend WithEvents msk008RALMEVO020F010 As TELREMEX.BT_Mask
    Friend WithEvents lbl011RALMEVO020F010 As System.Windows.Forms.Label
    Friend WithEvents dte010RALMEVO020F010 As TELREMEX.BT_Date
    Friend WithEvents dte012RALMEVO020F010 As TELREMEX.BT_Date
End Class
