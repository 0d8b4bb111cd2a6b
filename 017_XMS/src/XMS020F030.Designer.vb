<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XMS020F030
    Inherits XMS000F010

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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl001XMS020F030 = New System.Windows.Forms.Label()
        Me.lbl003XMS020F030 = New System.Windows.Forms.Label()
        Me.lbl005XMS020F030 = New System.Windows.Forms.Label()
        Me.lbl007XMS020F030 = New System.Windows.Forms.Label()
        Me.lbl010XMS020F030 = New System.Windows.Forms.Label()
        Me.dgv013XMS020F030 = New System.Windows.Forms.DataGridView()
        Me.c01013XMS020F030 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02013XMS020F030 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03013XMS020F030 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04013XMS020F030 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05013XMS020F030 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl012XMS020F030 = New System.Windows.Forms.Label()
        Me.cmb011XMS020F030 = New TELREMEX.BT_MultiComboBox()
        Me.grp009XMS020F030 = New System.Windows.Forms.GroupBox()
        Me.txt002XMS020F030 = New TELREMEX.BT_TextBox()
        Me.txt004XMS020F030 = New TELREMEX.BT_TextBox()
        Me.txt006XMS020F030 = New TELREMEX.BT_TextBox()
        Me.num008XMS020F030 = New TELREMEX.BT_Number()
        Me.pnl001XMS000F010.SuspendLayout()
        CType(Me.dgv013XMS020F030, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp009XMS020F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.Location = New System.Drawing.Point(257, 7)
        Me.btn004XMS000F010.Visible = True
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.CausesValidation = False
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
        Me.lbl002XMS000F010.Text = "職 員 職 種"
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.Size = New System.Drawing.Size(713, 55)
        '
        'lbl001XMS020F030
        '
        Me.lbl001XMS020F030.AutoSize = True
        Me.lbl001XMS020F030.ForeColor = System.Drawing.Color.Blue
        Me.lbl001XMS020F030.Location = New System.Drawing.Point(51, 78)
        Me.lbl001XMS020F030.Name = "lbl001XMS020F030"
        Me.lbl001XMS020F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl001XMS020F030.TabIndex = 1
        Me.lbl001XMS020F030.Text = "コード"
        '
        'lbl003XMS020F030
        '
        Me.lbl003XMS020F030.AutoSize = True
        Me.lbl003XMS020F030.ForeColor = System.Drawing.Color.Blue
        Me.lbl003XMS020F030.Location = New System.Drawing.Point(51, 107)
        Me.lbl003XMS020F030.Name = "lbl003XMS020F030"
        Me.lbl003XMS020F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl003XMS020F030.TabIndex = 3
        Me.lbl003XMS020F030.Text = "職員職種"
        '
        'lbl005XMS020F030
        '
        Me.lbl005XMS020F030.AutoSize = True
        Me.lbl005XMS020F030.ForeColor = System.Drawing.Color.Blue
        Me.lbl005XMS020F030.Location = New System.Drawing.Point(51, 136)
        Me.lbl005XMS020F030.Name = "lbl005XMS020F030"
        Me.lbl005XMS020F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl005XMS020F030.TabIndex = 5
        Me.lbl005XMS020F030.Text = "略称名"
        '
        'lbl007XMS020F030
        '
        Me.lbl007XMS020F030.AutoSize = True
        Me.lbl007XMS020F030.Location = New System.Drawing.Point(434, 78)
        Me.lbl007XMS020F030.Name = "lbl007XMS020F030"
        Me.lbl007XMS020F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl007XMS020F030.TabIndex = 7
        Me.lbl007XMS020F030.Text = "表示順"
        '
        'lbl010XMS020F030
        '
        Me.lbl010XMS020F030.AutoSize = True
        Me.lbl010XMS020F030.Location = New System.Drawing.Point(7, 18)
        Me.lbl010XMS020F030.Name = "lbl010XMS020F030"
        Me.lbl010XMS020F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl010XMS020F030.TabIndex = 9
        Me.lbl010XMS020F030.Text = "固定コード１"
        '
        'dgv013XMS020F030
        '
        Me.dgv013XMS020F030.AllowUserToAddRows = False
        Me.dgv013XMS020F030.AllowUserToDeleteRows = False
        Me.dgv013XMS020F030.AllowUserToResizeRows = False
        Me.dgv013XMS020F030.ColumnHeadersHeight = 21
        Me.dgv013XMS020F030.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv013XMS020F030.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01013XMS020F030, Me.c02013XMS020F030, Me.c03013XMS020F030, Me.c04013XMS020F030, Me.c05013XMS020F030})
        Me.dgv013XMS020F030.EnableHeadersVisualStyles = False
        Me.dgv013XMS020F030.Location = New System.Drawing.Point(17, 175)
        Me.dgv013XMS020F030.MultiSelect = False
        Me.dgv013XMS020F030.Name = "dgv013XMS020F030"
        Me.dgv013XMS020F030.ReadOnly = True
        Me.dgv013XMS020F030.RowHeadersVisible = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv013XMS020F030.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgv013XMS020F030.RowTemplate.Height = 21
        Me.dgv013XMS020F030.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv013XMS020F030.Size = New System.Drawing.Size(680, 353)
        Me.dgv013XMS020F030.TabIndex = 12
        Me.dgv013XMS020F030.TabStop = False
        '
        'c01013XMS020F030
        '
        Me.c01013XMS020F030.DataPropertyName = "STAFFOPK_CD"
        Me.c01013XMS020F030.HeaderText = "コード"
        Me.c01013XMS020F030.Name = "c01013XMS020F030"
        Me.c01013XMS020F030.ReadOnly = True
        Me.c01013XMS020F030.ToolTipText = "職員職種コード"
        Me.c01013XMS020F030.Width = 110
        '
        'c02013XMS020F030
        '
        Me.c02013XMS020F030.DataPropertyName = "STAFFOPK_NM"
        Me.c02013XMS020F030.HeaderText = "職員職種"
        Me.c02013XMS020F030.Name = "c02013XMS020F030"
        Me.c02013XMS020F030.ReadOnly = True
        Me.c02013XMS020F030.ToolTipText = "職員職種"
        Me.c02013XMS020F030.Width = 180
        '
        'c03013XMS020F030
        '
        Me.c03013XMS020F030.DataPropertyName = "STAFFOPK_RNM"
        Me.c03013XMS020F030.HeaderText = "略称名"
        Me.c03013XMS020F030.Name = "c03013XMS020F030"
        Me.c03013XMS020F030.ReadOnly = True
        Me.c03013XMS020F030.ToolTipText = "職員職種略称名"
        Me.c03013XMS020F030.Width = 150
        '
        'c04013XMS020F030
        '
        Me.c04013XMS020F030.DataPropertyName = "DSPORDER"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.c04013XMS020F030.DefaultCellStyle = DataGridViewCellStyle9
        Me.c04013XMS020F030.HeaderText = "表示順"
        Me.c04013XMS020F030.Name = "c04013XMS020F030"
        Me.c04013XMS020F030.ReadOnly = True
        Me.c04013XMS020F030.ToolTipText = "表示順"
        Me.c04013XMS020F030.Width = 110
        '
        'c05013XMS020F030
        '
        Me.c05013XMS020F030.DataPropertyName = "FIXED_CD1"
        Me.c05013XMS020F030.HeaderText = "固定１"
        Me.c05013XMS020F030.Name = "c05013XMS020F030"
        Me.c05013XMS020F030.ReadOnly = True
        Me.c05013XMS020F030.ToolTipText = "固定コード１"
        Me.c05013XMS020F030.Width = 110
        '
        'lbl012XMS020F030
        '
        Me.lbl012XMS020F030.AutoSize = True
        Me.lbl012XMS020F030.Location = New System.Drawing.Point(7, 39)
        Me.lbl012XMS020F030.Name = "lbl012XMS020F030"
        Me.lbl012XMS020F030.Size = New System.Drawing.Size(183, 15)
        Me.lbl012XMS020F030.TabIndex = 11
        Me.lbl012XMS020F030.Text = "１：医師（複数登録可）"
        '
        'cmb011XMS020F030
        '
        Me.cmb011XMS020F030.ColWidths = New String() {"1", "10"}
        Me.cmb011XMS020F030.DisplayMemberEx = Nothing
        Me.cmb011XMS020F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011XMS020F030.DropDownWidth = 110
        Me.cmb011XMS020F030.FirstValue = Nothing
        Me.cmb011XMS020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb011XMS020F030.FormattingEnabled = True
        Me.cmb011XMS020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb011XMS020F030.LinkControl = ""
        Me.cmb011XMS020F030.Location = New System.Drawing.Point(125, 15)
        Me.cmb011XMS020F030.MaxLength = 1
        Me.cmb011XMS020F030.Name = "cmb011XMS020F030"
        Me.cmb011XMS020F030.Size = New System.Drawing.Size(39, 23)
        Me.cmb011XMS020F030.TabIndex = 10
        '
        'grp009XMS020F030
        '
        Me.grp009XMS020F030.Controls.Add(Me.cmb011XMS020F030)
        Me.grp009XMS020F030.Controls.Add(Me.lbl012XMS020F030)
        Me.grp009XMS020F030.Controls.Add(Me.lbl010XMS020F030)
        Me.grp009XMS020F030.Location = New System.Drawing.Point(427, 98)
        Me.grp009XMS020F030.Name = "grp009XMS020F030"
        Me.grp009XMS020F030.Size = New System.Drawing.Size(206, 63)
        Me.grp009XMS020F030.TabIndex = 13
        Me.grp009XMS020F030.TabStop = False
        '
        'txt002XMS020F030
        '
        Me.txt002XMS020F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt002XMS020F030.Location = New System.Drawing.Point(194, 75)
        Me.txt002XMS020F030.MaxLength = 2
        Me.txt002XMS020F030.Name = "txt002XMS020F030"
        Me.txt002XMS020F030.Size = New System.Drawing.Size(24, 22)
        Me.txt002XMS020F030.TabIndex = 2
        '
        'txt004XMS020F030
        '
        Me.txt004XMS020F030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt004XMS020F030.Location = New System.Drawing.Point(194, 104)
        Me.txt004XMS020F030.MaxLength = 10
        Me.txt004XMS020F030.Name = "txt004XMS020F030"
        Me.txt004XMS020F030.Size = New System.Drawing.Size(171, 22)
        Me.txt004XMS020F030.TabIndex = 4
        '
        'txt006XMS020F030
        '
        Me.txt006XMS020F030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt006XMS020F030.Location = New System.Drawing.Point(194, 133)
        Me.txt006XMS020F030.MaxLength = 3
        Me.txt006XMS020F030.Name = "txt006XMS020F030"
        Me.txt006XMS020F030.Size = New System.Drawing.Size(57, 22)
        Me.txt006XMS020F030.TabIndex = 6
        '
        'num008XMS020F030
        '
        Me.num008XMS020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num008XMS020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num008XMS020F030.Location = New System.Drawing.Point(552, 75)
        Me.num008XMS020F030.Maximum = "99"
        Me.num008XMS020F030.MaxLength = 2
        Me.num008XMS020F030.Minimum = "0"
        Me.num008XMS020F030.Name = "num008XMS020F030"
        Me.num008XMS020F030.Size = New System.Drawing.Size(24, 22)
        Me.num008XMS020F030.TabIndex = 8
        Me.num008XMS020F030.Text = ""
        Me.num008XMS020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'XMS020F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(713, 561)
        Me.Controls.Add(Me.num008XMS020F030)
        Me.Controls.Add(Me.txt006XMS020F030)
        Me.Controls.Add(Me.txt004XMS020F030)
        Me.Controls.Add(Me.txt002XMS020F030)
        Me.Controls.Add(Me.lbl001XMS020F030)
        Me.Controls.Add(Me.dgv013XMS020F030)
        Me.Controls.Add(Me.lbl007XMS020F030)
        Me.Controls.Add(Me.lbl005XMS020F030)
        Me.Controls.Add(Me.lbl003XMS020F030)
        Me.Controls.Add(Me.grp009XMS020F030)
        Me.Name = "XMS020F030"
        Me.Text = "職員職種"
        Me.Title = "職 員 職 種"
        Me.Controls.SetChildIndex(Me.grp009XMS020F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001XMS000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl003XMS020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl005XMS020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl007XMS020F030, 0)
        Me.Controls.SetChildIndex(Me.dgv013XMS020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl001XMS020F030, 0)
        Me.Controls.SetChildIndex(Me.txt002XMS020F030, 0)
        Me.Controls.SetChildIndex(Me.txt004XMS020F030, 0)
        Me.Controls.SetChildIndex(Me.txt006XMS020F030, 0)
        Me.Controls.SetChildIndex(Me.num008XMS020F030, 0)
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        CType(Me.dgv013XMS020F030, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp009XMS020F030.ResumeLayout(False)
        Me.grp009XMS020F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001XMS020F030 As System.Windows.Forms.Label
    Friend WithEvents lbl003XMS020F030 As System.Windows.Forms.Label
    Friend WithEvents lbl005XMS020F030 As System.Windows.Forms.Label
    Friend WithEvents lbl007XMS020F030 As System.Windows.Forms.Label
    Friend WithEvents lbl010XMS020F030 As System.Windows.Forms.Label
    Friend WithEvents dgv013XMS020F030 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl012XMS020F030 As System.Windows.Forms.Label
    Friend WithEvents cmb011XMS020F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents grp009XMS020F030 As System.Windows.Forms.GroupBox
    Friend WithEvents c01013XMS020F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02013XMS020F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03013XMS020F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04013XMS020F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05013XMS020F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txt002XMS020F030 As TELREMEX.BT_TextBox
    Friend WithEvents txt004XMS020F030 As TELREMEX.BT_TextBox
    Friend WithEvents txt006XMS020F030 As TELREMEX.BT_TextBox
    Friend WithEvents num008XMS020F030 As TELREMEX.BT_Number
End Class
