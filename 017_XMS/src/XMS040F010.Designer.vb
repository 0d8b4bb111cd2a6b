<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XMS040F010
    Inherits XMS.XMS000F010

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
        Me.lbl001XMS040F010 = New System.Windows.Forms.Label
        Me.lbl003XMS040F010 = New System.Windows.Forms.Label
        Me.lbl005XMS040F010 = New System.Windows.Forms.Label
        Me.lbl007XMS040F010 = New System.Windows.Forms.Label
        Me.lbl009XMS040F010 = New System.Windows.Forms.Label
        Me.lbl011XMS040F010 = New System.Windows.Forms.Label
        Me.lbl013XMS040F010 = New System.Windows.Forms.Label
        Me.lbl015XMS040F010 = New System.Windows.Forms.Label
        Me.txt002XMS040F010 = New TELREMEX.BT_TextBox
        Me.txt004XMS040F010 = New TELREMEX.BT_TextBox
        Me.txt008XMS040F010 = New TELREMEX.BT_TextBox
        Me.txt010XMS040F010 = New TELREMEX.BT_TextBox
        Me.num016XMS040F010 = New TELREMEX.BT_Number
        Me.msk006XMS040F010 = New TELREMEX.BT_Mask
        Me.txt012XMS040F010 = New TELREMEX.BT_TextBox
        Me.txt014XMS040F010 = New TELREMEX.BT_TextBox
        Me.pnl001XMS000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.Location = New System.Drawing.Point(533, 7)
        Me.btn004XMS000F010.Visible = True
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.Location = New System.Drawing.Point(897, 7)
        Me.btn008XMS000F010.Margin = New System.Windows.Forms.Padding(3, 8, 8, 3)
        '
        'btn007XMS000F010
        '
        Me.btn007XMS000F010.Location = New System.Drawing.Point(806, 7)
        Me.btn007XMS000F010.Visible = False
        '
        'btn006XMS000F010
        '
        Me.btn006XMS000F010.Location = New System.Drawing.Point(715, 7)
        '
        'btn005XMS000F010
        '
        Me.btn005XMS000F010.Location = New System.Drawing.Point(624, 7)
        Me.btn005XMS000F010.Visible = True
        '
        'lbl002XMS000F010
        '
        Me.lbl002XMS000F010.Text = "病 院 名"
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.Size = New System.Drawing.Size(990, 55)
        '
        'lbl001XMS040F010
        '
        Me.lbl001XMS040F010.AutoSize = True
        Me.lbl001XMS040F010.Location = New System.Drawing.Point(39, 87)
        Me.lbl001XMS040F010.Name = "lbl001XMS040F010"
        Me.lbl001XMS040F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl001XMS040F010.TabIndex = 1
        Me.lbl001XMS040F010.Text = "病院コード"
        '
        'lbl003XMS040F010
        '
        Me.lbl003XMS040F010.AutoSize = True
        Me.lbl003XMS040F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl003XMS040F010.Location = New System.Drawing.Point(39, 115)
        Me.lbl003XMS040F010.Name = "lbl003XMS040F010"
        Me.lbl003XMS040F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl003XMS040F010.TabIndex = 3
        Me.lbl003XMS040F010.Text = "病院名"
        '
        'lbl005XMS040F010
        '
        Me.lbl005XMS040F010.AutoSize = True
        Me.lbl005XMS040F010.Location = New System.Drawing.Point(39, 144)
        Me.lbl005XMS040F010.Name = "lbl005XMS040F010"
        Me.lbl005XMS040F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl005XMS040F010.TabIndex = 5
        Me.lbl005XMS040F010.Text = "郵便番号"
        '
        'lbl007XMS040F010
        '
        Me.lbl007XMS040F010.AutoSize = True
        Me.lbl007XMS040F010.Location = New System.Drawing.Point(39, 173)
        Me.lbl007XMS040F010.Name = "lbl007XMS040F010"
        Me.lbl007XMS040F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl007XMS040F010.TabIndex = 7
        Me.lbl007XMS040F010.Text = "住所"
        '
        'lbl009XMS040F010
        '
        Me.lbl009XMS040F010.AutoSize = True
        Me.lbl009XMS040F010.Location = New System.Drawing.Point(39, 202)
        Me.lbl009XMS040F010.Name = "lbl009XMS040F010"
        Me.lbl009XMS040F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl009XMS040F010.TabIndex = 9
        Me.lbl009XMS040F010.Text = "部署名"
        '
        'lbl011XMS040F010
        '
        Me.lbl011XMS040F010.AutoSize = True
        Me.lbl011XMS040F010.Location = New System.Drawing.Point(39, 231)
        Me.lbl011XMS040F010.Name = "lbl011XMS040F010"
        Me.lbl011XMS040F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl011XMS040F010.TabIndex = 11
        Me.lbl011XMS040F010.Text = "ＴＥＬ"
        '
        'lbl013XMS040F010
        '
        Me.lbl013XMS040F010.AutoSize = True
        Me.lbl013XMS040F010.Location = New System.Drawing.Point(39, 260)
        Me.lbl013XMS040F010.Name = "lbl013XMS040F010"
        Me.lbl013XMS040F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl013XMS040F010.TabIndex = 13
        Me.lbl013XMS040F010.Text = "ＦＡＸ"
        '
        'lbl015XMS040F010
        '
        Me.lbl015XMS040F010.AutoSize = True
        Me.lbl015XMS040F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl015XMS040F010.Location = New System.Drawing.Point(39, 288)
        Me.lbl015XMS040F010.Name = "lbl015XMS040F010"
        Me.lbl015XMS040F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl015XMS040F010.TabIndex = 15
        Me.lbl015XMS040F010.Text = "病床数"
        '
        'txt002XMS040F010
        '
        Me.txt002XMS040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt002XMS040F010.Location = New System.Drawing.Point(147, 83)
        Me.txt002XMS040F010.MaxLength = 9
        Me.txt002XMS040F010.Name = "txt002XMS040F010"
        Me.txt002XMS040F010.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt002XMS040F010.Size = New System.Drawing.Size(80, 22)
        Me.txt002XMS040F010.TabIndex = 2
        '
        'txt004XMS040F010
        '
        Me.txt004XMS040F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt004XMS040F010.Location = New System.Drawing.Point(147, 112)
        Me.txt004XMS040F010.MaxLength = 20
        Me.txt004XMS040F010.Name = "txt004XMS040F010"
        Me.txt004XMS040F010.Size = New System.Drawing.Size(331, 22)
        Me.txt004XMS040F010.TabIndex = 4
        '
        'txt008XMS040F010
        '
        Me.txt008XMS040F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt008XMS040F010.Location = New System.Drawing.Point(147, 170)
        Me.txt008XMS040F010.MaxLength = 50
        Me.txt008XMS040F010.Name = "txt008XMS040F010"
        Me.txt008XMS040F010.Size = New System.Drawing.Size(811, 22)
        Me.txt008XMS040F010.TabIndex = 8
        '
        'txt010XMS040F010
        '
        Me.txt010XMS040F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt010XMS040F010.Location = New System.Drawing.Point(147, 198)
        Me.txt010XMS040F010.MaxLength = 50
        Me.txt010XMS040F010.Name = "txt010XMS040F010"
        Me.txt010XMS040F010.Size = New System.Drawing.Size(811, 22)
        Me.txt010XMS040F010.TabIndex = 10
        '
        'num016XMS040F010
        '
        Me.num016XMS040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num016XMS040F010.ForeColor = System.Drawing.SystemColors.WindowText
        Me.num016XMS040F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num016XMS040F010.Location = New System.Drawing.Point(147, 285)
        Me.num016XMS040F010.Maximum = "9999"
        Me.num016XMS040F010.MaxLength = 4
        Me.num016XMS040F010.Minimum = "0"
        Me.num016XMS040F010.Name = "num016XMS040F010"
        Me.num016XMS040F010.Size = New System.Drawing.Size(58, 22)
        Me.num016XMS040F010.TabIndex = 16
        Me.num016XMS040F010.Text = ""
        Me.num016XMS040F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk006XMS040F010
        '
        Me.msk006XMS040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk006XMS040F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk006XMS040F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk006XMS040F010.Location = New System.Drawing.Point(147, 141)
        Me.msk006XMS040F010.Mask = "000-0000"
        Me.msk006XMS040F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.POST
        Me.msk006XMS040F010.Name = "msk006XMS040F010"
        Me.msk006XMS040F010.ResetOnSpace = False
        Me.msk006XMS040F010.Size = New System.Drawing.Size(72, 22)
        Me.msk006XMS040F010.TabIndex = 6
        Me.msk006XMS040F010.Text = ""
        '
        'txt012XMS040F010
        '
        Me.txt012XMS040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt012XMS040F010.Location = New System.Drawing.Point(147, 228)
        Me.txt012XMS040F010.MaxLength = 15
        Me.txt012XMS040F010.Name = "txt012XMS040F010"
        Me.txt012XMS040F010.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt012XMS040F010.Size = New System.Drawing.Size(127, 22)
        Me.txt012XMS040F010.TabIndex = 12
        '
        'txt014XMS040F010
        '
        Me.txt014XMS040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt014XMS040F010.Location = New System.Drawing.Point(147, 257)
        Me.txt014XMS040F010.MaxLength = 15
        Me.txt014XMS040F010.Name = "txt014XMS040F010"
        Me.txt014XMS040F010.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt014XMS040F010.Size = New System.Drawing.Size(127, 22)
        Me.txt014XMS040F010.TabIndex = 14
        '
        'XMS040F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(990, 349)
        Me.Controls.Add(Me.txt014XMS040F010)
        Me.Controls.Add(Me.txt012XMS040F010)
        Me.Controls.Add(Me.msk006XMS040F010)
        Me.Controls.Add(Me.num016XMS040F010)
        Me.Controls.Add(Me.txt010XMS040F010)
        Me.Controls.Add(Me.txt008XMS040F010)
        Me.Controls.Add(Me.txt004XMS040F010)
        Me.Controls.Add(Me.txt002XMS040F010)
        Me.Controls.Add(Me.lbl015XMS040F010)
        Me.Controls.Add(Me.lbl013XMS040F010)
        Me.Controls.Add(Me.lbl011XMS040F010)
        Me.Controls.Add(Me.lbl009XMS040F010)
        Me.Controls.Add(Me.lbl007XMS040F010)
        Me.Controls.Add(Me.lbl005XMS040F010)
        Me.Controls.Add(Me.lbl003XMS040F010)
        Me.Controls.Add(Me.lbl001XMS040F010)
        Me.Name = "XMS040F010"
        Me.Text = "病院名"
        Me.Title = "病 院 名"
        Me.Controls.SetChildIndex(Me.pnl001XMS000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl001XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl003XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl005XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl007XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl009XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.txt002XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.txt004XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.txt008XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.txt010XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.num016XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.msk006XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.txt012XMS040F010, 0)
        Me.Controls.SetChildIndex(Me.txt014XMS040F010, 0)
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001XMS040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl003XMS040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl005XMS040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl007XMS040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl009XMS040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl011XMS040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl013XMS040F010 As System.Windows.Forms.Label
    Friend WithEvents lbl015XMS040F010 As System.Windows.Forms.Label
    Friend WithEvents txt002XMS040F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt004XMS040F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt008XMS040F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt010XMS040F010 As TELREMEX.BT_TextBox
    Friend WithEvents num016XMS040F010 As TELREMEX.BT_Number
    Friend WithEvents msk006XMS040F010 As TELREMEX.BT_Mask
    Friend WithEvents txt012XMS040F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt014XMS040F010 As TELREMEX.BT_TextBox
End Class
