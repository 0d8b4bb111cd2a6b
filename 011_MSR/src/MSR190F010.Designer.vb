<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR190F010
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
        Me.txt006MSR190F010 = New TELREMEX.BT_TextBox()
        Me.btn004MSR190F010 = New System.Windows.Forms.Button()
        Me.btn003MSR190F010 = New System.Windows.Forms.Button()
        Me.txt002MSR190F010 = New TELREMEX.BT_TextBox()
        Me.lbl005MSR190F010 = New System.Windows.Forms.Label()
        Me.lbl001MSR190F010 = New System.Windows.Forms.Label()
        Me.btn010MSR190F010 = New System.Windows.Forms.Button()
        Me.lbl007MSR190F010 = New System.Windows.Forms.Label()
        Me.lbl008MSR190F010 = New System.Windows.Forms.Label()
        Me.lbl009MSR190F010 = New System.Windows.Forms.Label()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004MSR000F010
        '
        Me.btn004MSR000F010.Location = New System.Drawing.Point(738, 8)
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F010.Text = "新 規 書 式 作 成"
        '
        'pnl001MSR000F010
        '
        Me.pnl001MSR000F010.Size = New System.Drawing.Size(831, 55)
        '
        'btn005MSR000F010
        '
        Me.btn005MSR000F010.Location = New System.Drawing.Point(648, 8)
        Me.btn005MSR000F010.Visible = False
        '
        'txt006MSR190F010
        '
        Me.txt006MSR190F010.Comment = "新用書式名"
        Me.txt006MSR190F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt006MSR190F010.Location = New System.Drawing.Point(145, 110)
        Me.txt006MSR190F010.MaxLength = 30
        Me.txt006MSR190F010.Name = "txt006MSR190F010"
        Me.txt006MSR190F010.Size = New System.Drawing.Size(490, 22)
        Me.txt006MSR190F010.TabIndex = 2
        '
        'btn004MSR190F010
        '
        Me.btn004MSR190F010.CausesValidation = False
        Me.btn004MSR190F010.Location = New System.Drawing.Point(735, 80)
        Me.btn004MSR190F010.Name = "btn004MSR190F010"
        Me.btn004MSR190F010.Size = New System.Drawing.Size(85, 26)
        Me.btn004MSR190F010.TabIndex = 0
        Me.btn004MSR190F010.TabStop = False
        Me.btn004MSR190F010.Text = "初期値"
        Me.btn004MSR190F010.UseVisualStyleBackColor = True
        '
        'btn003MSR190F010
        '
        Me.btn003MSR190F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn003MSR190F010.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn003MSR190F010.Location = New System.Drawing.Point(693, 79)
        Me.btn003MSR190F010.Name = "btn003MSR190F010"
        Me.btn003MSR190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn003MSR190F010.TabIndex = 0
        Me.btn003MSR190F010.TabStop = False
        '
        'txt002MSR190F010
        '
        Me.txt002MSR190F010.Comment = "使用書式名"
        Me.txt002MSR190F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt002MSR190F010.Location = New System.Drawing.Point(145, 80)
        Me.txt002MSR190F010.MaxLength = 200
        Me.txt002MSR190F010.Name = "txt002MSR190F010"
        Me.txt002MSR190F010.Size = New System.Drawing.Size(548, 22)
        Me.txt002MSR190F010.TabIndex = 1
        '
        'lbl005MSR190F010
        '
        Me.lbl005MSR190F010.AutoSize = True
        Me.lbl005MSR190F010.Location = New System.Drawing.Point(20, 114)
        Me.lbl005MSR190F010.Name = "lbl005MSR190F010"
        Me.lbl005MSR190F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl005MSR190F010.TabIndex = 0
        Me.lbl005MSR190F010.Text = "を基に新書式名"
        '
        'lbl001MSR190F010
        '
        Me.lbl001MSR190F010.AutoSize = True
        Me.lbl001MSR190F010.Location = New System.Drawing.Point(20, 84)
        Me.lbl001MSR190F010.Name = "lbl001MSR190F010"
        Me.lbl001MSR190F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl001MSR190F010.TabIndex = 0
        Me.lbl001MSR190F010.Text = "使用書式名"
        '
        'btn010MSR190F010
        '
        Me.btn010MSR190F010.CausesValidation = False
        Me.btn010MSR190F010.Location = New System.Drawing.Point(733, 140)
        Me.btn010MSR190F010.Name = "btn010MSR190F010"
        Me.btn010MSR190F010.Size = New System.Drawing.Size(85, 40)
        Me.btn010MSR190F010.TabIndex = 0
        Me.btn010MSR190F010.TabStop = False
        Me.btn010MSR190F010.Text = "作成"
        Me.btn010MSR190F010.UseVisualStyleBackColor = True
        '
        'lbl007MSR190F010
        '
        Me.lbl007MSR190F010.AutoSize = True
        Me.lbl007MSR190F010.Location = New System.Drawing.Point(635, 114)
        Me.lbl007MSR190F010.Name = "lbl007MSR190F010"
        Me.lbl007MSR190F010.Size = New System.Drawing.Size(159, 15)
        Me.lbl007MSR190F010.TabIndex = 0
        Me.lbl007MSR190F010.Text = "(EXCELファイル名)を"
        '
        'lbl008MSR190F010
        '
        Me.lbl008MSR190F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008MSR190F010.Location = New System.Drawing.Point(20, 141)
        Me.lbl008MSR190F010.Name = "lbl008MSR190F010"
        Me.lbl008MSR190F010.Size = New System.Drawing.Size(615, 24)
        Me.lbl008MSR190F010.TabIndex = 0
        Me.lbl008MSR190F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl009MSR190F010
        '
        Me.lbl009MSR190F010.AutoSize = True
        Me.lbl009MSR190F010.Location = New System.Drawing.Point(639, 146)
        Me.lbl009MSR190F010.Name = "lbl009MSR190F010"
        Me.lbl009MSR190F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl009MSR190F010.TabIndex = 0
        Me.lbl009MSR190F010.Text = "配下に"
        '
        'MSR190F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(834, 223)
        Me.Controls.Add(Me.lbl009MSR190F010)
        Me.Controls.Add(Me.lbl008MSR190F010)
        Me.Controls.Add(Me.lbl007MSR190F010)
        Me.Controls.Add(Me.txt006MSR190F010)
        Me.Controls.Add(Me.btn004MSR190F010)
        Me.Controls.Add(Me.btn003MSR190F010)
        Me.Controls.Add(Me.txt002MSR190F010)
        Me.Controls.Add(Me.lbl005MSR190F010)
        Me.Controls.Add(Me.lbl001MSR190F010)
        Me.Controls.Add(Me.btn010MSR190F010)
        Me.Name = "MSR190F010"
        Me.Text = "新規書式作成"
        Me.Title = "新 規 書 式 作 成"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.btn010MSR190F010, 0)
        Me.Controls.SetChildIndex(Me.lbl001MSR190F010, 0)
        Me.Controls.SetChildIndex(Me.lbl005MSR190F010, 0)
        Me.Controls.SetChildIndex(Me.txt002MSR190F010, 0)
        Me.Controls.SetChildIndex(Me.btn003MSR190F010, 0)
        Me.Controls.SetChildIndex(Me.btn004MSR190F010, 0)
        Me.Controls.SetChildIndex(Me.txt006MSR190F010, 0)
        Me.Controls.SetChildIndex(Me.lbl007MSR190F010, 0)
        Me.Controls.SetChildIndex(Me.lbl008MSR190F010, 0)
        Me.Controls.SetChildIndex(Me.lbl009MSR190F010, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents txt006MSR190F010 As TELREMEX.BT_TextBox
    Protected WithEvents btn004MSR190F010 As System.Windows.Forms.Button
    Protected WithEvents btn003MSR190F010 As System.Windows.Forms.Button
    Protected WithEvents txt002MSR190F010 As TELREMEX.BT_TextBox
    Protected WithEvents lbl005MSR190F010 As System.Windows.Forms.Label
    Protected WithEvents lbl001MSR190F010 As System.Windows.Forms.Label
    Protected WithEvents btn010MSR190F010 As System.Windows.Forms.Button
    Protected WithEvents lbl007MSR190F010 As System.Windows.Forms.Label
    Friend WithEvents lbl008MSR190F010 As System.Windows.Forms.Label
    Protected WithEvents lbl009MSR190F010 As System.Windows.Forms.Label

End Class
