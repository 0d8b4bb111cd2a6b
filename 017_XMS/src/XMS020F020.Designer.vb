<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XMS020F020
    Inherits XMS000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lbl001XMS020F020 = New System.Windows.Forms.Label
        Me.lbl003XMS020F020 = New System.Windows.Forms.Label
        Me.lbl005XMS020F020 = New System.Windows.Forms.Label
        Me.lbl009XMS020F020 = New System.Windows.Forms.Label
        Me.dgv011XMS020F020 = New System.Windows.Forms.DataGridView
        Me.c01011XMS020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02011XMS020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03011XMS020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04011XMS020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05011XMS020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chk008XMS020F020 = New System.Windows.Forms.CheckBox
        Me.txt002XMS020F020 = New TELREMEX.BT_TextBox
        Me.txt004XMS020F020 = New TELREMEX.BT_TextBox
        Me.txt006XMS020F020 = New TELREMEX.BT_TextBox
        Me.num010XMS020F020 = New TELREMEX.BT_Number
        Me.pnl001XMS000F010.SuspendLayout()
        CType(Me.dgv011XMS020F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.Location = New System.Drawing.Point(257, 7)
        Me.btn004XMS000F010.Visible = True
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.Location = New System.Drawing.Point(621, 7)
        '
        'btn007XMS000F010
        '
        Me.btn007XMS000F010.Location = New System.Drawing.Point(530, 7)
        '
        'btn006XMS000F010
        '
        Me.btn006XMS000F010.Location = New System.Drawing.Point(439, 7)
        '
        'btn005XMS000F010
        '
        Me.btn005XMS000F010.Location = New System.Drawing.Point(348, 7)
        Me.btn005XMS000F010.Visible = True
        '
        'lbl002XMS000F010
        '
        Me.lbl002XMS000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002XMS000F010.Text = "職 員 部 門"
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.Size = New System.Drawing.Size(713, 55)
        '
        'lbl001XMS020F020
        '
        Me.lbl001XMS020F020.AutoSize = True
        Me.lbl001XMS020F020.BackColor = System.Drawing.SystemColors.Control
        Me.lbl001XMS020F020.ForeColor = System.Drawing.Color.Blue
        Me.lbl001XMS020F020.Location = New System.Drawing.Point(51, 78)
        Me.lbl001XMS020F020.Name = "lbl001XMS020F020"
        Me.lbl001XMS020F020.Size = New System.Drawing.Size(55, 15)
        Me.lbl001XMS020F020.TabIndex = 1
        Me.lbl001XMS020F020.Text = "コード"
        '
        'lbl003XMS020F020
        '
        Me.lbl003XMS020F020.AutoSize = True
        Me.lbl003XMS020F020.ForeColor = System.Drawing.Color.Blue
        Me.lbl003XMS020F020.Location = New System.Drawing.Point(51, 107)
        Me.lbl003XMS020F020.Name = "lbl003XMS020F020"
        Me.lbl003XMS020F020.Size = New System.Drawing.Size(71, 15)
        Me.lbl003XMS020F020.TabIndex = 3
        Me.lbl003XMS020F020.Text = "職員部門"
        '
        'lbl005XMS020F020
        '
        Me.lbl005XMS020F020.AutoSize = True
        Me.lbl005XMS020F020.ForeColor = System.Drawing.Color.Blue
        Me.lbl005XMS020F020.Location = New System.Drawing.Point(51, 136)
        Me.lbl005XMS020F020.Name = "lbl005XMS020F020"
        Me.lbl005XMS020F020.Size = New System.Drawing.Size(55, 15)
        Me.lbl005XMS020F020.TabIndex = 5
        Me.lbl005XMS020F020.Text = "略称名"
        '
        'lbl009XMS020F020
        '
        Me.lbl009XMS020F020.AutoSize = True
        Me.lbl009XMS020F020.Location = New System.Drawing.Point(434, 78)
        Me.lbl009XMS020F020.Name = "lbl009XMS020F020"
        Me.lbl009XMS020F020.Size = New System.Drawing.Size(55, 15)
        Me.lbl009XMS020F020.TabIndex = 10
        Me.lbl009XMS020F020.Text = "表示順"
        '
        'dgv011XMS020F020
        '
        Me.dgv011XMS020F020.AllowUserToAddRows = False
        Me.dgv011XMS020F020.AllowUserToDeleteRows = False
        Me.dgv011XMS020F020.AllowUserToResizeRows = False
        Me.dgv011XMS020F020.ColumnHeadersHeight = 21
        Me.dgv011XMS020F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv011XMS020F020.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01011XMS020F020, Me.c02011XMS020F020, Me.c03011XMS020F020, Me.c04011XMS020F020, Me.c05011XMS020F020})
        Me.dgv011XMS020F020.EnableHeadersVisualStyles = False
        Me.dgv011XMS020F020.Location = New System.Drawing.Point(17, 194)
        Me.dgv011XMS020F020.MultiSelect = False
        Me.dgv011XMS020F020.Name = "dgv011XMS020F020"
        Me.dgv011XMS020F020.ReadOnly = True
        Me.dgv011XMS020F020.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv011XMS020F020.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv011XMS020F020.RowTemplate.Height = 21
        Me.dgv011XMS020F020.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv011XMS020F020.Size = New System.Drawing.Size(680, 353)
        Me.dgv011XMS020F020.TabIndex = 12
        Me.dgv011XMS020F020.TabStop = False
        '
        'c01011XMS020F020
        '
        Me.c01011XMS020F020.DataPropertyName = "STAFFDIV_CD"
        Me.c01011XMS020F020.HeaderText = "コード"
        Me.c01011XMS020F020.Name = "c01011XMS020F020"
        Me.c01011XMS020F020.ReadOnly = True
        Me.c01011XMS020F020.ToolTipText = "職員部門コード"
        Me.c01011XMS020F020.Width = 130
        '
        'c02011XMS020F020
        '
        Me.c02011XMS020F020.DataPropertyName = "STAFFDIV_NM"
        Me.c02011XMS020F020.HeaderText = "職員部門"
        Me.c02011XMS020F020.Name = "c02011XMS020F020"
        Me.c02011XMS020F020.ReadOnly = True
        Me.c02011XMS020F020.ToolTipText = "職員部門"
        Me.c02011XMS020F020.Width = 170
        '
        'c03011XMS020F020
        '
        Me.c03011XMS020F020.DataPropertyName = "STAFFDIV_RNM"
        Me.c03011XMS020F020.HeaderText = "略称名"
        Me.c03011XMS020F020.Name = "c03011XMS020F020"
        Me.c03011XMS020F020.ReadOnly = True
        Me.c03011XMS020F020.ToolTipText = "職員部門略称名"
        Me.c03011XMS020F020.Width = 130
        '
        'c04011XMS020F020
        '
        Me.c04011XMS020F020.DataPropertyName = "NONDSP_FLG"
        Me.c04011XMS020F020.HeaderText = "非表示"
        Me.c04011XMS020F020.Name = "c04011XMS020F020"
        Me.c04011XMS020F020.ReadOnly = True
        Me.c04011XMS020F020.ToolTipText = "非表示フラグ"
        Me.c04011XMS020F020.Width = 115
        '
        'c05011XMS020F020
        '
        Me.c05011XMS020F020.DataPropertyName = "DSPORDER"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.c05011XMS020F020.DefaultCellStyle = DataGridViewCellStyle2
        Me.c05011XMS020F020.HeaderText = "表示順"
        Me.c05011XMS020F020.Name = "c05011XMS020F020"
        Me.c05011XMS020F020.ReadOnly = True
        Me.c05011XMS020F020.ToolTipText = "表示順"
        Me.c05011XMS020F020.Width = 115
        '
        'chk008XMS020F020
        '
        Me.chk008XMS020F020.AutoSize = True
        Me.chk008XMS020F020.Location = New System.Drawing.Point(194, 164)
        Me.chk008XMS020F020.Name = "chk008XMS020F020"
        Me.chk008XMS020F020.Size = New System.Drawing.Size(106, 19)
        Me.chk008XMS020F020.TabIndex = 8
        Me.chk008XMS020F020.Text = "表示しない"
        Me.chk008XMS020F020.UseVisualStyleBackColor = True
        '
        'txt002XMS020F020
        '
        Me.txt002XMS020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt002XMS020F020.Location = New System.Drawing.Point(194, 75)
        Me.txt002XMS020F020.MaxLength = 3
        Me.txt002XMS020F020.Name = "txt002XMS020F020"
        Me.txt002XMS020F020.Size = New System.Drawing.Size(39, 22)
        Me.txt002XMS020F020.TabIndex = 2
        '
        'txt004XMS020F020
        '
        Me.txt004XMS020F020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt004XMS020F020.Location = New System.Drawing.Point(194, 104)
        Me.txt004XMS020F020.MaxLength = 10
        Me.txt004XMS020F020.Name = "txt004XMS020F020"
        Me.txt004XMS020F020.Size = New System.Drawing.Size(171, 22)
        Me.txt004XMS020F020.TabIndex = 4
        '
        'txt006XMS020F020
        '
        Me.txt006XMS020F020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt006XMS020F020.Location = New System.Drawing.Point(194, 133)
        Me.txt006XMS020F020.MaxLength = 3
        Me.txt006XMS020F020.Name = "txt006XMS020F020"
        Me.txt006XMS020F020.Size = New System.Drawing.Size(57, 22)
        Me.txt006XMS020F020.TabIndex = 6
        '
        'num010XMS020F020
        '
        Me.num010XMS020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num010XMS020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num010XMS020F020.Location = New System.Drawing.Point(544, 75)
        Me.num010XMS020F020.Maximum = "999"
        Me.num010XMS020F020.MaxLength = 3
        Me.num010XMS020F020.Minimum = "0"
        Me.num010XMS020F020.Name = "num010XMS020F020"
        Me.num010XMS020F020.Size = New System.Drawing.Size(31, 22)
        Me.num010XMS020F020.TabIndex = 11
        Me.num010XMS020F020.Text = ""
        Me.num010XMS020F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'XMS020F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(713, 579)
        Me.Controls.Add(Me.num010XMS020F020)
        Me.Controls.Add(Me.txt006XMS020F020)
        Me.Controls.Add(Me.txt004XMS020F020)
        Me.Controls.Add(Me.txt002XMS020F020)
        Me.Controls.Add(Me.lbl001XMS020F020)
        Me.Controls.Add(Me.chk008XMS020F020)
        Me.Controls.Add(Me.dgv011XMS020F020)
        Me.Controls.Add(Me.lbl009XMS020F020)
        Me.Controls.Add(Me.lbl005XMS020F020)
        Me.Controls.Add(Me.lbl003XMS020F020)
        Me.Name = "XMS020F020"
        Me.Text = "職員部門"
        Me.Title = "職 員 部 門"
        Me.Controls.SetChildIndex(Me.pnl001XMS000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl003XMS020F020, 0)
        Me.Controls.SetChildIndex(Me.lbl005XMS020F020, 0)
        Me.Controls.SetChildIndex(Me.lbl009XMS020F020, 0)
        Me.Controls.SetChildIndex(Me.dgv011XMS020F020, 0)
        Me.Controls.SetChildIndex(Me.chk008XMS020F020, 0)
        Me.Controls.SetChildIndex(Me.lbl001XMS020F020, 0)
        Me.Controls.SetChildIndex(Me.txt002XMS020F020, 0)
        Me.Controls.SetChildIndex(Me.txt004XMS020F020, 0)
        Me.Controls.SetChildIndex(Me.txt006XMS020F020, 0)
        Me.Controls.SetChildIndex(Me.num010XMS020F020, 0)
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        CType(Me.dgv011XMS020F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001XMS020F020 As System.Windows.Forms.Label
    Friend WithEvents lbl003XMS020F020 As System.Windows.Forms.Label
    Friend WithEvents lbl005XMS020F020 As System.Windows.Forms.Label
    Friend WithEvents lbl009XMS020F020 As System.Windows.Forms.Label
    Friend WithEvents dgv011XMS020F020 As System.Windows.Forms.DataGridView
    Friend WithEvents chk008XMS020F020 As System.Windows.Forms.CheckBox
    Friend WithEvents c01011XMS020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02011XMS020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03011XMS020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04011XMS020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05011XMS020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txt002XMS020F020 As TELREMEX.BT_TextBox
    Friend WithEvents txt004XMS020F020 As TELREMEX.BT_TextBox
    Friend WithEvents txt006XMS020F020 As TELREMEX.BT_TextBox
    Friend WithEvents num010XMS020F020 As TELREMEX.BT_Number
End Class
