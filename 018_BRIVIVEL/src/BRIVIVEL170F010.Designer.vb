<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL170F010
    Inherits BRIVIVEL.BRIVIVEL000F010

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
        Me.btn001BRIVIVEL170F010 = New TELREMEX.BT_Button()
        Me.msk002BRIVIVEL170F010 = New TELREMEX.BT_Mask()
        Me.btn003BRIVIVEL170F010 = New System.Windows.Forms.Button()
        Me.grp004BRIVIVEL170F010 = New System.Windows.Forms.GroupBox()
        Me.rdo006BRIVIVEL170F010 = New TELREMEX.BT_RadioButton()
        Me.rdo005BRIVIVEL170F010 = New TELREMEX.BT_RadioButton()
        Me.grp007BRIVIVEL170F010 = New System.Windows.Forms.GroupBox()
        Me.rdo009BRIVIVEL170F010 = New TELREMEX.BT_RadioButton()
        Me.rdo008BRIVIVEL170F010 = New TELREMEX.BT_RadioButton()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.grp004BRIVIVEL170F010.SuspendLayout()
        Me.grp007BRIVIVEL170F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(240, 203)
        Me.btn005BRIVIVEL000F010.Margin = New System.Windows.Forms.Padding(3)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(145, 203)
        Me.btn004BRIVIVEL000F010.Text = "了解" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002BRIVIVEL000F010.Text = "患 者 番 号 入 力"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(469, 55)
        '
        'btn001BRIVIVEL170F010
        '
        Me.btn001BRIVIVEL170F010.ButtonText = "患者番号"
        Me.btn001BRIVIVEL170F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn001BRIVIVEL170F010.ForeColor = System.Drawing.Color.Blue
        Me.btn001BRIVIVEL170F010.Location = New System.Drawing.Point(83, 90)
        Me.btn001BRIVIVEL170F010.Name = "btn001BRIVIVEL170F010"
        Me.btn001BRIVIVEL170F010.Size = New System.Drawing.Size(147, 32)
        Me.btn001BRIVIVEL170F010.TabIndex = 0
        Me.btn001BRIVIVEL170F010.TabStop = False
        '
        'msk002BRIVIVEL170F010
        '
        Me.msk002BRIVIVEL170F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk002BRIVIVEL170F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk002BRIVIVEL170F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk002BRIVIVEL170F010.Location = New System.Drawing.Point(240, 96)
        Me.msk002BRIVIVEL170F010.Mask = "9999999999"
        Me.msk002BRIVIVEL170F010.Name = "msk002BRIVIVEL170F010"
        Me.msk002BRIVIVEL170F010.ResetOnSpace = False
        Me.msk002BRIVIVEL170F010.Size = New System.Drawing.Size(87, 22)
        Me.msk002BRIVIVEL170F010.TabIndex = 1
        '
        'btn003BRIVIVEL170F010
        '
        Me.btn003BRIVIVEL170F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn003BRIVIVEL170F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn003BRIVIVEL170F010.Location = New System.Drawing.Point(333, 95)
        Me.btn003BRIVIVEL170F010.Name = "btn003BRIVIVEL170F010"
        Me.btn003BRIVIVEL170F010.Size = New System.Drawing.Size(24, 24)
        Me.btn003BRIVIVEL170F010.TabIndex = 0
        Me.btn003BRIVIVEL170F010.TabStop = False
        Me.btn003BRIVIVEL170F010.UseVisualStyleBackColor = True
        '
        'grp004BRIVIVEL170F010
        '
        Me.grp004BRIVIVEL170F010.Controls.Add(Me.rdo006BRIVIVEL170F010)
        Me.grp004BRIVIVEL170F010.Controls.Add(Me.rdo005BRIVIVEL170F010)
        Me.grp004BRIVIVEL170F010.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grp004BRIVIVEL170F010.Location = New System.Drawing.Point(64, 118)
        Me.grp004BRIVIVEL170F010.Name = "grp004BRIVIVEL170F010"
        Me.grp004BRIVIVEL170F010.Size = New System.Drawing.Size(331, 40)
        Me.grp004BRIVIVEL170F010.TabIndex = 2
        Me.grp004BRIVIVEL170F010.TabStop = False
        '
        'rdo006BRIVIVEL170F010
        '
        Me.rdo006BRIVIVEL170F010.BackColorLinkControls = New String(-1) {}
        Me.rdo006BRIVIVEL170F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo006BRIVIVEL170F010.LinkControls = New String() {"msk002BRIVIVEL170F010"}
        Me.rdo006BRIVIVEL170F010.Location = New System.Drawing.Point(175, 14)
        Me.rdo006BRIVIVEL170F010.Name = "rdo006BRIVIVEL170F010"
        Me.rdo006BRIVIVEL170F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo006BRIVIVEL170F010.TabIndex = 1
        Me.rdo006BRIVIVEL170F010.Text = "科歴一覧"
        Me.rdo006BRIVIVEL170F010.UseVisualStyleBackColor = True
        '
        'rdo005BRIVIVEL170F010
        '
        Me.rdo005BRIVIVEL170F010.BackColorLinkControls = New String(-1) {}
        Me.rdo005BRIVIVEL170F010.Checked = True
        Me.rdo005BRIVIVEL170F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo005BRIVIVEL170F010.LinkControls = New String() {"msk002BRIVIVEL170F010"}
        Me.rdo005BRIVIVEL170F010.Location = New System.Drawing.Point(9, 14)
        Me.rdo005BRIVIVEL170F010.Name = "rdo005BRIVIVEL170F010"
        Me.rdo005BRIVIVEL170F010.Size = New System.Drawing.Size(137, 19)
        Me.rdo005BRIVIVEL170F010.TabIndex = 0
        Me.rdo005BRIVIVEL170F010.TabStop = True
        Me.rdo005BRIVIVEL170F010.Text = "入退・科歴一覧"
        Me.rdo005BRIVIVEL170F010.UseVisualStyleBackColor = True
        '
        'grp007BRIVIVEL170F010
        '
        Me.grp007BRIVIVEL170F010.Controls.Add(Me.rdo009BRIVIVEL170F010)
        Me.grp007BRIVIVEL170F010.Controls.Add(Me.rdo008BRIVIVEL170F010)
        Me.grp007BRIVIVEL170F010.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grp007BRIVIVEL170F010.Location = New System.Drawing.Point(64, 157)
        Me.grp007BRIVIVEL170F010.Name = "grp007BRIVIVEL170F010"
        Me.grp007BRIVIVEL170F010.Size = New System.Drawing.Size(331, 40)
        Me.grp007BRIVIVEL170F010.TabIndex = 3
        Me.grp007BRIVIVEL170F010.TabStop = False
        '
        'rdo009BRIVIVEL170F010
        '
        Me.rdo009BRIVIVEL170F010.BackColorLinkControls = New String(-1) {}
        Me.rdo009BRIVIVEL170F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo009BRIVIVEL170F010.LinkControls = New String() {"msk002BRIVIVEL170F010"}
        Me.rdo009BRIVIVEL170F010.Location = New System.Drawing.Point(175, 14)
        Me.rdo009BRIVIVEL170F010.Name = "rdo009BRIVIVEL170F010"
        Me.rdo009BRIVIVEL170F010.Size = New System.Drawing.Size(137, 19)
        Me.rdo009BRIVIVEL170F010.TabIndex = 1
        Me.rdo009BRIVIVEL170F010.Text = "バーコード入力"
        Me.rdo009BRIVIVEL170F010.UseVisualStyleBackColor = True
        '
        'rdo008BRIVIVEL170F010
        '
        Me.rdo008BRIVIVEL170F010.BackColorLinkControls = New String(-1) {}
        Me.rdo008BRIVIVEL170F010.Checked = True
        Me.rdo008BRIVIVEL170F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo008BRIVIVEL170F010.LinkControls = New String() {"msk002BRIVIVEL170F010"}
        Me.rdo008BRIVIVEL170F010.Location = New System.Drawing.Point(9, 14)
        Me.rdo008BRIVIVEL170F010.Name = "rdo008BRIVIVEL170F010"
        Me.rdo008BRIVIVEL170F010.Size = New System.Drawing.Size(137, 19)
        Me.rdo008BRIVIVEL170F010.TabIndex = 0
        Me.rdo008BRIVIVEL170F010.TabStop = True
        Me.rdo008BRIVIVEL170F010.Text = "キーボード入力"
        Me.rdo008BRIVIVEL170F010.UseVisualStyleBackColor = True
        '
        'BRIVIVEL170F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(469, 310)
        Me.Controls.Add(Me.btn001BRIVIVEL170F010)
        Me.Controls.Add(Me.msk002BRIVIVEL170F010)
        Me.Controls.Add(Me.btn003BRIVIVEL170F010)
        Me.Controls.Add(Me.grp004BRIVIVEL170F010)
        Me.Controls.Add(Me.grp007BRIVIVEL170F010)
        Me.Controls.Add(Me.btn004BRIVIVEL000F010)
        Me.Controls.Add(Me.btn005BRIVIVEL000F010)
        Me.Name = "BRIVIVEL170F010"
        Me.Text = "患者番号入力"
        Me.Title = "患 者 番 号 入 力"
        Me.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.grp007BRIVIVEL170F010, 0)
        Me.Controls.SetChildIndex(Me.grp004BRIVIVEL170F010, 0)
        Me.Controls.SetChildIndex(Me.btn003BRIVIVEL170F010, 0)
        Me.Controls.SetChildIndex(Me.msk002BRIVIVEL170F010, 0)
        Me.Controls.SetChildIndex(Me.btn001BRIVIVEL170F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.grp004BRIVIVEL170F010.ResumeLayout(False)
        Me.grp007BRIVIVEL170F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn001BRIVIVEL170F010 As TELREMEX.BT_Button
    Friend WithEvents msk002BRIVIVEL170F010 As TELREMEX.BT_Mask
    Friend WithEvents btn003BRIVIVEL170F010 As System.Windows.Forms.Button
    Friend WithEvents grp004BRIVIVEL170F010 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo005BRIVIVEL170F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo006BRIVIVEL170F010 As TELREMEX.BT_RadioButton
    Friend WithEvents grp007BRIVIVEL170F010 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo008BRIVIVEL170F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo009BRIVIVEL170F010 As TELREMEX.BT_RadioButton
End Class
