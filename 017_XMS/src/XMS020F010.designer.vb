<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XMS020F010
    Inherits XMS.XMS000F010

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
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl001XMS020F010 = New System.Windows.Forms.Label()
        Me.lbl003XMS020F010 = New System.Windows.Forms.Label()
        Me.lbl005XMS020F010 = New System.Windows.Forms.Label()
        Me.btn007XMS020F010 = New System.Windows.Forms.Button()
        Me.btn010XMS020F010 = New System.Windows.Forms.Button()
        Me.lbl015XMS020F010 = New System.Windows.Forms.Label()
        Me.dgv019XMS020F010 = New System.Windows.Forms.DataGridView()
        Me.lbl009XMS020F010 = New System.Windows.Forms.Label()
        Me.lbl012XMS020F010 = New System.Windows.Forms.Label()
        Me.cmb008XMS020F010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb011XMS020F010 = New TELREMEX.BT_MultiComboBox()
        Me.chk014XMS020F010 = New System.Windows.Forms.CheckBox()
        Me.chk018XMS020F010 = New System.Windows.Forms.CheckBox()
        Me.txt002XMS020F010 = New TELREMEX.BT_TextBox()
        Me.txt004XMS020F010 = New TELREMEX.BT_TextBox()
        Me.txt006XMS020F010 = New TELREMEX.BT_TextBox()
        Me.num016XMS020F010 = New TELREMEX.BT_Number()
        Me.rdo021XMS020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo022XMS020F010 = New System.Windows.Forms.RadioButton()
        Me.btn020XMS020F010 = New System.Windows.Forms.Button()
        Me.c01019XMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02019XMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03019XMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04019XMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05019XMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06019XMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07019XMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08019XMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10019XMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09019XMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001XMS000F010.SuspendLayout()
        CType(Me.dgv019XMS020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.Location = New System.Drawing.Point(210, 7)
        Me.btn004XMS000F010.TabIndex = 101
        Me.btn004XMS000F010.Visible = True
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn008XMS000F010.TabIndex = 105
        '
        'btn007XMS000F010
        '
        Me.btn007XMS000F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn007XMS000F010.TabIndex = 104
        '
        'btn006XMS000F010
        '
        Me.btn006XMS000F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn006XMS000F010.TabIndex = 103
        '
        'btn005XMS000F010
        '
        Me.btn005XMS000F010.Location = New System.Drawing.Point(301, 7)
        Me.btn005XMS000F010.TabIndex = 102
        Me.btn005XMS000F010.Visible = True
        '
        'lbl002XMS000F010
        '
        Me.lbl002XMS000F010.Size = New System.Drawing.Size(97, 35)
        Me.lbl002XMS000F010.Text = "職 員"
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.Controls.Add(Me.btn020XMS020F010)
        Me.pnl001XMS000F010.Controls.Add(Me.rdo022XMS020F010)
        Me.pnl001XMS000F010.Controls.Add(Me.rdo021XMS020F010)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.rdo021XMS020F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn005XMS000F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.rdo022XMS020F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn020XMS020F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn008XMS000F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn006XMS000F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn007XMS000F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.lbl002XMS000F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn004XMS000F010, 0)
        '
        'lbl001XMS020F010
        '
        Me.lbl001XMS020F010.AutoSize = True
        Me.lbl001XMS020F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl001XMS020F010.Location = New System.Drawing.Point(51, 80)
        Me.lbl001XMS020F010.Name = "lbl001XMS020F010"
        Me.lbl001XMS020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl001XMS020F010.TabIndex = 1
        Me.lbl001XMS020F010.Text = "コード"
        '
        'lbl003XMS020F010
        '
        Me.lbl003XMS020F010.AutoSize = True
        Me.lbl003XMS020F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl003XMS020F010.Location = New System.Drawing.Point(51, 109)
        Me.lbl003XMS020F010.Name = "lbl003XMS020F010"
        Me.lbl003XMS020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl003XMS020F010.TabIndex = 3
        Me.lbl003XMS020F010.Text = "職員名"
        '
        'lbl005XMS020F010
        '
        Me.lbl005XMS020F010.AutoSize = True
        Me.lbl005XMS020F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl005XMS020F010.Location = New System.Drawing.Point(51, 138)
        Me.lbl005XMS020F010.Name = "lbl005XMS020F010"
        Me.lbl005XMS020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl005XMS020F010.TabIndex = 5
        Me.lbl005XMS020F010.Text = "カナ"
        '
        'btn007XMS020F010
        '
        Me.btn007XMS020F010.ForeColor = System.Drawing.Color.Blue
        Me.btn007XMS020F010.Location = New System.Drawing.Point(51, 163)
        Me.btn007XMS020F010.Name = "btn007XMS020F010"
        Me.btn007XMS020F010.Size = New System.Drawing.Size(103, 23)
        Me.btn007XMS020F010.TabIndex = 7
        Me.btn007XMS020F010.TabStop = False
        Me.btn007XMS020F010.Text = "職員部門"
        Me.btn007XMS020F010.UseVisualStyleBackColor = True
        '
        'btn010XMS020F010
        '
        Me.btn010XMS020F010.ForeColor = System.Drawing.Color.Blue
        Me.btn010XMS020F010.Location = New System.Drawing.Point(51, 192)
        Me.btn010XMS020F010.Name = "btn010XMS020F010"
        Me.btn010XMS020F010.Size = New System.Drawing.Size(103, 23)
        Me.btn010XMS020F010.TabIndex = 10
        Me.btn010XMS020F010.TabStop = False
        Me.btn010XMS020F010.Text = "職員職種"
        Me.btn010XMS020F010.UseVisualStyleBackColor = True
        '
        'lbl015XMS020F010
        '
        Me.lbl015XMS020F010.AutoSize = True
        Me.lbl015XMS020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl015XMS020F010.Location = New System.Drawing.Point(560, 80)
        Me.lbl015XMS020F010.Name = "lbl015XMS020F010"
        Me.lbl015XMS020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl015XMS020F010.TabIndex = 17
        Me.lbl015XMS020F010.Text = "表示順"
        '
        'dgv019XMS020F010
        '
        Me.dgv019XMS020F010.AllowUserToAddRows = False
        Me.dgv019XMS020F010.AllowUserToDeleteRows = False
        Me.dgv019XMS020F010.AllowUserToResizeRows = False
        Me.dgv019XMS020F010.ColumnHeadersHeight = 21
        Me.dgv019XMS020F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv019XMS020F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01019XMS020F010, Me.c02019XMS020F010, Me.c03019XMS020F010, Me.c04019XMS020F010, Me.c05019XMS020F010, Me.c06019XMS020F010, Me.c07019XMS020F010, Me.c08019XMS020F010, Me.c10019XMS020F010, Me.c09019XMS020F010})
        Me.dgv019XMS020F010.EnableHeadersVisualStyles = False
        Me.dgv019XMS020F010.Location = New System.Drawing.Point(17, 273)
        Me.dgv019XMS020F010.MultiSelect = False
        Me.dgv019XMS020F010.Name = "dgv019XMS020F010"
        Me.dgv019XMS020F010.ReadOnly = True
        Me.dgv019XMS020F010.RowHeadersVisible = False
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv019XMS020F010.RowsDefaultCellStyle = DataGridViewCellStyle26
        Me.dgv019XMS020F010.RowTemplate.Height = 21
        Me.dgv019XMS020F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv019XMS020F010.Size = New System.Drawing.Size(755, 287)
        Me.dgv019XMS020F010.TabIndex = 9
        Me.dgv019XMS020F010.TabStop = False
        '
        'lbl009XMS020F010
        '
        Me.lbl009XMS020F010.AutoEllipsis = True
        Me.lbl009XMS020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009XMS020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl009XMS020F010.Location = New System.Drawing.Point(238, 163)
        Me.lbl009XMS020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl009XMS020F010.Name = "lbl009XMS020F010"
        Me.lbl009XMS020F010.Size = New System.Drawing.Size(171, 23)
        Me.lbl009XMS020F010.TabIndex = 9
        Me.lbl009XMS020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012XMS020F010
        '
        Me.lbl012XMS020F010.AutoEllipsis = True
        Me.lbl012XMS020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012XMS020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl012XMS020F010.Location = New System.Drawing.Point(238, 192)
        Me.lbl012XMS020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl012XMS020F010.Name = "lbl012XMS020F010"
        Me.lbl012XMS020F010.Size = New System.Drawing.Size(171, 23)
        Me.lbl012XMS020F010.TabIndex = 12
        Me.lbl012XMS020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb008XMS020F010
        '
        Me.cmb008XMS020F010.ColWidths = New String() {"6", "20"}
        Me.cmb008XMS020F010.DisplayMemberEx = Nothing
        Me.cmb008XMS020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb008XMS020F010.DropDownWidth = 211
        Me.cmb008XMS020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb008XMS020F010.FormattingEnabled = True
        Me.cmb008XMS020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb008XMS020F010.LinkControl = "lbl009XMS020F010"
        Me.cmb008XMS020F010.Location = New System.Drawing.Point(180, 163)
        Me.cmb008XMS020F010.MaxLength = 3
        Me.cmb008XMS020F010.Name = "cmb008XMS020F010"
        Me.cmb008XMS020F010.Size = New System.Drawing.Size(55, 23)
        Me.cmb008XMS020F010.TabIndex = 4
        '
        'cmb011XMS020F010
        '
        Me.cmb011XMS020F010.ColWidths = New String() {"4", "20"}
        Me.cmb011XMS020F010.DisplayMemberEx = Nothing
        Me.cmb011XMS020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011XMS020F010.DropDownWidth = 204
        Me.cmb011XMS020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb011XMS020F010.FormattingEnabled = True
        Me.cmb011XMS020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb011XMS020F010.LinkControl = "lbl012XMS020F010"
        Me.cmb011XMS020F010.Location = New System.Drawing.Point(180, 192)
        Me.cmb011XMS020F010.MaxLength = 2
        Me.cmb011XMS020F010.Name = "cmb011XMS020F010"
        Me.cmb011XMS020F010.Size = New System.Drawing.Size(55, 23)
        Me.cmb011XMS020F010.TabIndex = 5
        '
        'chk014XMS020F010
        '
        Me.chk014XMS020F010.Location = New System.Drawing.Point(181, 223)
        Me.chk014XMS020F010.Name = "chk014XMS020F010"
        Me.chk014XMS020F010.Size = New System.Drawing.Size(108, 18)
        Me.chk014XMS020F010.TabIndex = 6
        Me.chk014XMS020F010.Text = "表示しない"
        Me.chk014XMS020F010.UseVisualStyleBackColor = True
        '
        'chk018XMS020F010
        '
        Me.chk018XMS020F010.Location = New System.Drawing.Point(181, 248)
        Me.chk018XMS020F010.Name = "chk018XMS020F010"
        Me.chk018XMS020F010.Size = New System.Drawing.Size(108, 18)
        Me.chk018XMS020F010.TabIndex = 7
        Me.chk018XMS020F010.Text = "印刷しない"
        Me.chk018XMS020F010.UseVisualStyleBackColor = True
        '
        'txt002XMS020F010
        '
        Me.txt002XMS020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt002XMS020F010.Location = New System.Drawing.Point(180, 77)
        Me.txt002XMS020F010.MaxLength = 8
        Me.txt002XMS020F010.Name = "txt002XMS020F010"
        Me.txt002XMS020F010.Size = New System.Drawing.Size(72, 22)
        Me.txt002XMS020F010.TabIndex = 1
        '
        'txt004XMS020F010
        '
        Me.txt004XMS020F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt004XMS020F010.LinkFuriControl = "txt006XMS020F010"
        Me.txt004XMS020F010.Location = New System.Drawing.Point(180, 106)
        Me.txt004XMS020F010.MaxLength = 20
        Me.txt004XMS020F010.Name = "txt004XMS020F010"
        Me.txt004XMS020F010.Size = New System.Drawing.Size(331, 22)
        Me.txt004XMS020F010.TabIndex = 2
        '
        'txt006XMS020F010
        '
        Me.txt006XMS020F010.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt006XMS020F010.Location = New System.Drawing.Point(180, 135)
        Me.txt006XMS020F010.MaxLength = 30
        Me.txt006XMS020F010.Name = "txt006XMS020F010"
        Me.txt006XMS020F010.Size = New System.Drawing.Size(331, 22)
        Me.txt006XMS020F010.TabIndex = 3
        '
        'num016XMS020F010
        '
        Me.num016XMS020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num016XMS020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num016XMS020F010.Location = New System.Drawing.Point(641, 77)
        Me.num016XMS020F010.Maximum = "99999999"
        Me.num016XMS020F010.MaxLength = 8
        Me.num016XMS020F010.Minimum = "0"
        Me.num016XMS020F010.Name = "num016XMS020F010"
        Me.num016XMS020F010.Size = New System.Drawing.Size(71, 22)
        Me.num016XMS020F010.TabIndex = 8
        Me.num016XMS020F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rdo021XMS020F010
        '
        Me.rdo021XMS020F010.AutoSize = True
        Me.rdo021XMS020F010.Checked = True
        Me.rdo021XMS020F010.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.rdo021XMS020F010.Location = New System.Drawing.Point(145, 8)
        Me.rdo021XMS020F010.Name = "rdo021XMS020F010"
        Me.rdo021XMS020F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo021XMS020F010.TabIndex = 106
        Me.rdo021XMS020F010.TabStop = True
        Me.rdo021XMS020F010.Text = "職員"
        Me.rdo021XMS020F010.UseVisualStyleBackColor = True
        '
        'rdo022XMS020F010
        '
        Me.rdo022XMS020F010.AutoSize = True
        Me.rdo022XMS020F010.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.rdo022XMS020F010.Location = New System.Drawing.Point(145, 28)
        Me.rdo022XMS020F010.Name = "rdo022XMS020F010"
        Me.rdo022XMS020F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo022XMS020F010.TabIndex = 107
        Me.rdo022XMS020F010.Text = "医師"
        Me.rdo022XMS020F010.UseVisualStyleBackColor = True
        '
        'btn020XMS020F010
        '
        Me.btn020XMS020F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn020XMS020F010.Location = New System.Drawing.Point(425, 7)
        Me.btn020XMS020F010.Name = "btn020XMS020F010"
        Me.btn020XMS020F010.Size = New System.Drawing.Size(85, 40)
        Me.btn020XMS020F010.TabIndex = 108
        Me.btn020XMS020F010.TabStop = False
        Me.btn020XMS020F010.Text = "CSV出力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&I)"
        Me.btn020XMS020F010.UseVisualStyleBackColor = True
        '
        'c01019XMS020F010
        '
        Me.c01019XMS020F010.DataPropertyName = "STAFF_CD"
        Me.c01019XMS020F010.HeaderText = "コード"
        Me.c01019XMS020F010.Name = "c01019XMS020F010"
        Me.c01019XMS020F010.ReadOnly = True
        Me.c01019XMS020F010.ToolTipText = "職員コード"
        Me.c01019XMS020F010.Width = 80
        '
        'c02019XMS020F010
        '
        Me.c02019XMS020F010.DataPropertyName = "STAFF_NM"
        Me.c02019XMS020F010.HeaderText = "職員名"
        Me.c02019XMS020F010.Name = "c02019XMS020F010"
        Me.c02019XMS020F010.ReadOnly = True
        Me.c02019XMS020F010.ToolTipText = "職員名"
        Me.c02019XMS020F010.Width = 130
        '
        'c03019XMS020F010
        '
        Me.c03019XMS020F010.DataPropertyName = "STAFF_KNM"
        Me.c03019XMS020F010.HeaderText = "カナ"
        Me.c03019XMS020F010.Name = "c03019XMS020F010"
        Me.c03019XMS020F010.ReadOnly = True
        Me.c03019XMS020F010.ToolTipText = "カナ"
        Me.c03019XMS020F010.Width = 160
        '
        'c04019XMS020F010
        '
        Me.c04019XMS020F010.DataPropertyName = "STAFFDIV_CD"
        Me.c04019XMS020F010.HeaderText = "職員部門コード"
        Me.c04019XMS020F010.Name = "c04019XMS020F010"
        Me.c04019XMS020F010.ReadOnly = True
        Me.c04019XMS020F010.ToolTipText = "職員部門コード"
        Me.c04019XMS020F010.Visible = False
        '
        'c05019XMS020F010
        '
        Me.c05019XMS020F010.DataPropertyName = "STAFFDIV_RNM"
        Me.c05019XMS020F010.HeaderText = "職員部門"
        Me.c05019XMS020F010.Name = "c05019XMS020F010"
        Me.c05019XMS020F010.ReadOnly = True
        Me.c05019XMS020F010.ToolTipText = "職員部門"
        Me.c05019XMS020F010.Width = 80
        '
        'c06019XMS020F010
        '
        Me.c06019XMS020F010.DataPropertyName = "STAFFOPK_CD"
        Me.c06019XMS020F010.HeaderText = "職員職種コード"
        Me.c06019XMS020F010.Name = "c06019XMS020F010"
        Me.c06019XMS020F010.ReadOnly = True
        Me.c06019XMS020F010.ToolTipText = "職員職種コード"
        Me.c06019XMS020F010.Visible = False
        '
        'c07019XMS020F010
        '
        Me.c07019XMS020F010.DataPropertyName = "STAFFOPK_RNM"
        Me.c07019XMS020F010.HeaderText = "職員職種"
        Me.c07019XMS020F010.Name = "c07019XMS020F010"
        Me.c07019XMS020F010.ReadOnly = True
        Me.c07019XMS020F010.ToolTipText = "職員職種"
        Me.c07019XMS020F010.Width = 80
        '
        'c08019XMS020F010
        '
        Me.c08019XMS020F010.DataPropertyName = "NONDSP_FLG_NM"
        Me.c08019XMS020F010.HeaderText = "表示"
        Me.c08019XMS020F010.Name = "c08019XMS020F010"
        Me.c08019XMS020F010.ReadOnly = True
        Me.c08019XMS020F010.ToolTipText = "表示"
        Me.c08019XMS020F010.Width = 65
        '
        'c10019XMS020F010
        '
        Me.c10019XMS020F010.DataPropertyName = "NONPRINT_FLG_NM"
        Me.c10019XMS020F010.HeaderText = "印刷"
        Me.c10019XMS020F010.Name = "c10019XMS020F010"
        Me.c10019XMS020F010.ReadOnly = True
        Me.c10019XMS020F010.ToolTipText = "印刷"
        Me.c10019XMS020F010.Width = 65
        '
        'c09019XMS020F010
        '
        Me.c09019XMS020F010.DataPropertyName = "DSPORDER"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c09019XMS020F010.DefaultCellStyle = DataGridViewCellStyle27
        Me.c09019XMS020F010.HeaderText = "表示順"
        Me.c09019XMS020F010.Name = "c09019XMS020F010"
        Me.c09019XMS020F010.ReadOnly = True
        Me.c09019XMS020F010.ToolTipText = "表示順"
        Me.c09019XMS020F010.Width = 75
        '
        'XMS020F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(790, 604)
        Me.Controls.Add(Me.num016XMS020F010)
        Me.Controls.Add(Me.txt006XMS020F010)
        Me.Controls.Add(Me.txt004XMS020F010)
        Me.Controls.Add(Me.txt002XMS020F010)
        Me.Controls.Add(Me.lbl001XMS020F010)
        Me.Controls.Add(Me.chk018XMS020F010)
        Me.Controls.Add(Me.chk014XMS020F010)
        Me.Controls.Add(Me.cmb011XMS020F010)
        Me.Controls.Add(Me.cmb008XMS020F010)
        Me.Controls.Add(Me.lbl012XMS020F010)
        Me.Controls.Add(Me.lbl009XMS020F010)
        Me.Controls.Add(Me.dgv019XMS020F010)
        Me.Controls.Add(Me.lbl015XMS020F010)
        Me.Controls.Add(Me.btn010XMS020F010)
        Me.Controls.Add(Me.btn007XMS020F010)
        Me.Controls.Add(Me.lbl005XMS020F010)
        Me.Controls.Add(Me.lbl003XMS020F010)
        Me.Name = "XMS020F010"
        Me.Text = "職員"
        Me.Title = "職 員"
        Me.Controls.SetChildIndex(Me.pnl001XMS000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl003XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl005XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.btn007XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.btn010XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.dgv019XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl009XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl012XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.cmb008XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.cmb011XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.chk014XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.chk018XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl001XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.txt002XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.txt004XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.txt006XMS020F010, 0)
        Me.Controls.SetChildIndex(Me.num016XMS020F010, 0)
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        CType(Me.dgv019XMS020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001XMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl003XMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl005XMS020F010 As System.Windows.Forms.Label
    Friend WithEvents btn007XMS020F010 As System.Windows.Forms.Button
    Friend WithEvents btn010XMS020F010 As System.Windows.Forms.Button
    Friend WithEvents lbl015XMS020F010 As System.Windows.Forms.Label
    Friend WithEvents dgv019XMS020F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl009XMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl012XMS020F010 As System.Windows.Forms.Label
    Friend WithEvents cmb008XMS020F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb011XMS020F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk014XMS020F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk018XMS020F010 As System.Windows.Forms.CheckBox
    Friend WithEvents txt002XMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt004XMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt006XMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents num016XMS020F010 As TELREMEX.BT_Number
    Friend WithEvents rdo021XMS020F010 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo022XMS020F010 As System.Windows.Forms.RadioButton
    Friend WithEvents btn020XMS020F010 As System.Windows.Forms.Button
    Friend WithEvents c01019XMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02019XMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03019XMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04019XMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05019XMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06019XMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07019XMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08019XMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10019XMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09019XMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
