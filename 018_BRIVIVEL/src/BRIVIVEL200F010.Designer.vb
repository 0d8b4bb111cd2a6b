<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL200F010
    Inherits BRIVIVEL.BRIVIVEL000F010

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
        Me.btn001BRIVIVEL200F010 = New System.Windows.Forms.Button
        Me.chk002BRIVIVEL200F010 = New TELREMEX.BT_CheckBox
        Me.txt003BRIVIVEL200F010 = New TELREMEX.BT_TextBox
        Me.chk004BRIVIVEL200F010 = New TELREMEX.BT_CheckBox
        Me.txt005BRIVIVEL200F010 = New TELREMEX.BT_TextBox
        Me.chk006BRIVIVEL200F010 = New TELREMEX.BT_CheckBox
        Me.cmb007BRIVIVEL200F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl008BRIVIVEL200F010 = New System.Windows.Forms.Label
        Me.chk009BRIVIVEL200F010 = New TELREMEX.BT_CheckBox
        Me.cmb010BRIVIVEL200F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl011BRIVIVEL200F010 = New System.Windows.Forms.Label
        Me.btn012BRIVIVEL200F010 = New System.Windows.Forms.Button
        Me.dgv013BRIVIVEL200F010 = New System.Windows.Forms.DataGridView
        Me.lbl014BRIVIVEL200F010 = New System.Windows.Forms.Label
        Me.lbl015BRIVIVEL200F010 = New System.Windows.Forms.Label
        Me.lbl016BRIVIVEL200F010 = New System.Windows.Forms.Label
        Me.c01013BRIVIVEL200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02013BRIVIVEL200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03013BRIVIVEL200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04013BRIVIVEL200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        CType(Me.dgv013BRIVIVEL200F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(783, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(692, 7)
        Me.btn004BRIVIVEL000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(433, 35)
        Me.lbl002BRIVIVEL000F010.Text = "ク リ ニ カ ル パ ス 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn001BRIVIVEL200F010)
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(875, 55)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn001BRIVIVEL200F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
        '
        'btn001BRIVIVEL200F010
        '
        Me.btn001BRIVIVEL200F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001BRIVIVEL200F010.Location = New System.Drawing.Point(601, 7)
        Me.btn001BRIVIVEL200F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn001BRIVIVEL200F010.Name = "btn001BRIVIVEL200F010"
        Me.btn001BRIVIVEL200F010.Size = New System.Drawing.Size(85, 40)
        Me.btn001BRIVIVEL200F010.TabIndex = 0
        Me.btn001BRIVIVEL200F010.TabStop = False
        Me.btn001BRIVIVEL200F010.Text = "追加" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btn001BRIVIVEL200F010.UseVisualStyleBackColor = True
        '
        'chk002BRIVIVEL200F010
        '
        Me.chk002BRIVIVEL200F010.Comment = "クリニカルパスコード（前方一致）"
        Me.chk002BRIVIVEL200F010.LinkControls = New String() {"txt003BRIVIVEL200F010"}
        Me.chk002BRIVIVEL200F010.Location = New System.Drawing.Point(29, 67)
        Me.chk002BRIVIVEL200F010.Name = "chk002BRIVIVEL200F010"
        Me.chk002BRIVIVEL200F010.Size = New System.Drawing.Size(282, 19)
        Me.chk002BRIVIVEL200F010.TabIndex = 1
        Me.chk002BRIVIVEL200F010.Text = "クリニカルパスコード（前方一致）"
        Me.chk002BRIVIVEL200F010.UseVisualStyleBackColor = True
        '
        'txt003BRIVIVEL200F010
        '
        Me.txt003BRIVIVEL200F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt003BRIVIVEL200F010.Location = New System.Drawing.Point(312, 64)
        Me.txt003BRIVIVEL200F010.MaxLength = 10
        Me.txt003BRIVIVEL200F010.Name = "txt003BRIVIVEL200F010"
        Me.txt003BRIVIVEL200F010.Size = New System.Drawing.Size(92, 22)
        Me.txt003BRIVIVEL200F010.TabIndex = 2
        '
        'chk004BRIVIVEL200F010
        '
        Me.chk004BRIVIVEL200F010.Comment = "クリニカルパス名（文字列）"
        Me.chk004BRIVIVEL200F010.LinkControls = New String() {"txt005BRIVIVEL200F010"}
        Me.chk004BRIVIVEL200F010.Location = New System.Drawing.Point(29, 96)
        Me.chk004BRIVIVEL200F010.Name = "chk004BRIVIVEL200F010"
        Me.chk004BRIVIVEL200F010.Size = New System.Drawing.Size(282, 19)
        Me.chk004BRIVIVEL200F010.TabIndex = 3
        Me.chk004BRIVIVEL200F010.Text = "クリニカルパス名（文字列）"
        Me.chk004BRIVIVEL200F010.UseVisualStyleBackColor = True
        '
        'txt005BRIVIVEL200F010
        '
        Me.txt005BRIVIVEL200F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt005BRIVIVEL200F010.Location = New System.Drawing.Point(312, 93)
        Me.txt005BRIVIVEL200F010.MaxLength = 50
        Me.txt005BRIVIVEL200F010.Name = "txt005BRIVIVEL200F010"
        Me.txt005BRIVIVEL200F010.Size = New System.Drawing.Size(491, 22)
        Me.txt005BRIVIVEL200F010.TabIndex = 4
        '
        'chk006BRIVIVEL200F010
        '
        Me.chk006BRIVIVEL200F010.Comment = "クリニカルパス分類"
        Me.chk006BRIVIVEL200F010.LinkControls = New String() {"cmb007BRIVIVEL200F010"}
        Me.chk006BRIVIVEL200F010.Location = New System.Drawing.Point(29, 125)
        Me.chk006BRIVIVEL200F010.Name = "chk006BRIVIVEL200F010"
        Me.chk006BRIVIVEL200F010.Size = New System.Drawing.Size(282, 19)
        Me.chk006BRIVIVEL200F010.TabIndex = 5
        Me.chk006BRIVIVEL200F010.Text = "クリニカルパス分類"
        Me.chk006BRIVIVEL200F010.UseVisualStyleBackColor = True
        '
        'cmb007BRIVIVEL200F010
        '
        Me.cmb007BRIVIVEL200F010.ColWidths = New String() {"5", "50"}
        Me.cmb007BRIVIVEL200F010.DisplayMember = "PATH_GRP_CD"
        Me.cmb007BRIVIVEL200F010.DisplayMemberEx = "PATH_GRP_NM"
        Me.cmb007BRIVIVEL200F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb007BRIVIVEL200F010.DropDownWidth = 443
        Me.cmb007BRIVIVEL200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb007BRIVIVEL200F010.FormattingEnabled = True
        Me.cmb007BRIVIVEL200F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb007BRIVIVEL200F010.IntegralHeight = False
        Me.cmb007BRIVIVEL200F010.LinkControl = "lbl008BRIVIVEL200F010"
        Me.cmb007BRIVIVEL200F010.Location = New System.Drawing.Point(312, 122)
        Me.cmb007BRIVIVEL200F010.MaxDropDownItems = 10
        Me.cmb007BRIVIVEL200F010.MaxLength = 5
        Me.cmb007BRIVIVEL200F010.Name = "cmb007BRIVIVEL200F010"
        Me.cmb007BRIVIVEL200F010.Size = New System.Drawing.Size(69, 23)
        Me.cmb007BRIVIVEL200F010.TabIndex = 6
        Me.cmb007BRIVIVEL200F010.ValueMember = "PATH_GRP_CD"
        '
        'lbl008BRIVIVEL200F010
        '
        Me.lbl008BRIVIVEL200F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008BRIVIVEL200F010.Location = New System.Drawing.Point(384, 123)
        Me.lbl008BRIVIVEL200F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl008BRIVIVEL200F010.Name = "lbl008BRIVIVEL200F010"
        Me.lbl008BRIVIVEL200F010.Size = New System.Drawing.Size(418, 21)
        Me.lbl008BRIVIVEL200F010.TabIndex = 7
        Me.lbl008BRIVIVEL200F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk009BRIVIVEL200F010
        '
        Me.chk009BRIVIVEL200F010.Comment = "診療科"
        Me.chk009BRIVIVEL200F010.LinkControls = New String() {"cmb010BRIVIVEL200F010"}
        Me.chk009BRIVIVEL200F010.Location = New System.Drawing.Point(29, 154)
        Me.chk009BRIVIVEL200F010.Name = "chk009BRIVIVEL200F010"
        Me.chk009BRIVIVEL200F010.Size = New System.Drawing.Size(282, 19)
        Me.chk009BRIVIVEL200F010.TabIndex = 8
        Me.chk009BRIVIVEL200F010.Text = "診療科"
        Me.chk009BRIVIVEL200F010.UseVisualStyleBackColor = True
        '
        'cmb010BRIVIVEL200F010
        '
        Me.cmb010BRIVIVEL200F010.ColWidths = New String() {"2", "16"}
        Me.cmb010BRIVIVEL200F010.DisplayMember = "DEPT_CD"
        Me.cmb010BRIVIVEL200F010.DisplayMemberEx = "DEPT_NM"
        Me.cmb010BRIVIVEL200F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb010BRIVIVEL200F010.DropDownWidth = 157
        Me.cmb010BRIVIVEL200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb010BRIVIVEL200F010.FormattingEnabled = True
        Me.cmb010BRIVIVEL200F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb010BRIVIVEL200F010.IntegralHeight = False
        Me.cmb010BRIVIVEL200F010.LinkControl = "lbl011BRIVIVEL200F010"
        Me.cmb010BRIVIVEL200F010.Location = New System.Drawing.Point(312, 151)
        Me.cmb010BRIVIVEL200F010.MaxDropDownItems = 10
        Me.cmb010BRIVIVEL200F010.MaxLength = 2
        Me.cmb010BRIVIVEL200F010.Name = "cmb010BRIVIVEL200F010"
        Me.cmb010BRIVIVEL200F010.Size = New System.Drawing.Size(55, 23)
        Me.cmb010BRIVIVEL200F010.TabIndex = 9
        Me.cmb010BRIVIVEL200F010.ValueMember = "DEPT_CD"
        '
        'lbl011BRIVIVEL200F010
        '
        Me.lbl011BRIVIVEL200F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011BRIVIVEL200F010.Location = New System.Drawing.Point(370, 152)
        Me.lbl011BRIVIVEL200F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl011BRIVIVEL200F010.Name = "lbl011BRIVIVEL200F010"
        Me.lbl011BRIVIVEL200F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl011BRIVIVEL200F010.TabIndex = 10
        Me.lbl011BRIVIVEL200F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn012BRIVIVEL200F010
        '
        Me.btn012BRIVIVEL200F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn012BRIVIVEL200F010.Location = New System.Drawing.Point(371, 182)
        Me.btn012BRIVIVEL200F010.Name = "btn012BRIVIVEL200F010"
        Me.btn012BRIVIVEL200F010.Size = New System.Drawing.Size(85, 40)
        Me.btn012BRIVIVEL200F010.TabIndex = 11
        Me.btn012BRIVIVEL200F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn012BRIVIVEL200F010.UseVisualStyleBackColor = True
        '
        'dgv013BRIVIVEL200F010
        '
        Me.dgv013BRIVIVEL200F010.AllowUserToAddRows = False
        Me.dgv013BRIVIVEL200F010.AllowUserToDeleteRows = False
        Me.dgv013BRIVIVEL200F010.AllowUserToResizeRows = False
        Me.dgv013BRIVIVEL200F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv013BRIVIVEL200F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01013BRIVIVEL200F010, Me.c02013BRIVIVEL200F010, Me.c03013BRIVIVEL200F010, Me.c04013BRIVIVEL200F010})
        Me.dgv013BRIVIVEL200F010.EnableHeadersVisualStyles = False
        Me.dgv013BRIVIVEL200F010.Location = New System.Drawing.Point(19, 233)
        Me.dgv013BRIVIVEL200F010.MultiSelect = False
        Me.dgv013BRIVIVEL200F010.Name = "dgv013BRIVIVEL200F010"
        Me.dgv013BRIVIVEL200F010.ReadOnly = True
        Me.dgv013BRIVIVEL200F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv013BRIVIVEL200F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv013BRIVIVEL200F010.RowTemplate.Height = 21
        Me.dgv013BRIVIVEL200F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv013BRIVIVEL200F010.Size = New System.Drawing.Size(840, 308)
        Me.dgv013BRIVIVEL200F010.StandardTab = True
        Me.dgv013BRIVIVEL200F010.TabIndex = 12
        '
        'lbl014BRIVIVEL200F010
        '
        Me.lbl014BRIVIVEL200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl014BRIVIVEL200F010.ForeColor = System.Drawing.Color.Red
        Me.lbl014BRIVIVEL200F010.Location = New System.Drawing.Point(15, 543)
        Me.lbl014BRIVIVEL200F010.Name = "lbl014BRIVIVEL200F010"
        Me.lbl014BRIVIVEL200F010.Size = New System.Drawing.Size(184, 21)
        Me.lbl014BRIVIVEL200F010.TabIndex = 18
        Me.lbl014BRIVIVEL200F010.Text = "追加しました。"
        '
        'lbl015BRIVIVEL200F010
        '
        Me.lbl015BRIVIVEL200F010.Location = New System.Drawing.Point(722, 544)
        Me.lbl015BRIVIVEL200F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl015BRIVIVEL200F010.Name = "lbl015BRIVIVEL200F010"
        Me.lbl015BRIVIVEL200F010.Size = New System.Drawing.Size(114, 15)
        Me.lbl015BRIVIVEL200F010.TabIndex = 13
        Me.lbl015BRIVIVEL200F010.Text = "0"
        Me.lbl015BRIVIVEL200F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl016BRIVIVEL200F010
        '
        Me.lbl016BRIVIVEL200F010.Location = New System.Drawing.Point(836, 544)
        Me.lbl016BRIVIVEL200F010.Name = "lbl016BRIVIVEL200F010"
        Me.lbl016BRIVIVEL200F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl016BRIVIVEL200F010.TabIndex = 14
        Me.lbl016BRIVIVEL200F010.Text = "件"
        '
        'c01013BRIVIVEL200F010
        '
        Me.c01013BRIVIVEL200F010.DataPropertyName = "PATH_CD"
        Me.c01013BRIVIVEL200F010.HeaderText = "コード"
        Me.c01013BRIVIVEL200F010.Name = "c01013BRIVIVEL200F010"
        Me.c01013BRIVIVEL200F010.ReadOnly = True
        Me.c01013BRIVIVEL200F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01013BRIVIVEL200F010.ToolTipText = "コード"
        Me.c01013BRIVIVEL200F010.Width = 80
        '
        'c02013BRIVIVEL200F010
        '
        Me.c02013BRIVIVEL200F010.DataPropertyName = "PATH_NM"
        Me.c02013BRIVIVEL200F010.HeaderText = "クリニカルパス"
        Me.c02013BRIVIVEL200F010.Name = "c02013BRIVIVEL200F010"
        Me.c02013BRIVIVEL200F010.ReadOnly = True
        Me.c02013BRIVIVEL200F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02013BRIVIVEL200F010.ToolTipText = "クリニカルパス"
        Me.c02013BRIVIVEL200F010.Width = 370
        '
        'c03013BRIVIVEL200F010
        '
        Me.c03013BRIVIVEL200F010.DataPropertyName = "PATH_GRP_NM"
        Me.c03013BRIVIVEL200F010.HeaderText = "分類"
        Me.c03013BRIVIVEL200F010.Name = "c03013BRIVIVEL200F010"
        Me.c03013BRIVIVEL200F010.ReadOnly = True
        Me.c03013BRIVIVEL200F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03013BRIVIVEL200F010.ToolTipText = "分類"
        Me.c03013BRIVIVEL200F010.Width = 290
        '
        'c04013BRIVIVEL200F010
        '
        Me.c04013BRIVIVEL200F010.DataPropertyName = "DEPT_NM"
        Me.c04013BRIVIVEL200F010.HeaderText = "診療科"
        Me.c04013BRIVIVEL200F010.Name = "c04013BRIVIVEL200F010"
        Me.c04013BRIVIVEL200F010.ReadOnly = True
        Me.c04013BRIVIVEL200F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04013BRIVIVEL200F010.ToolTipText = "診療科"
        Me.c04013BRIVIVEL200F010.Width = 80
        '
        'BRIVIVEL200F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(875, 593)
        Me.Controls.Add(Me.lbl016BRIVIVEL200F010)
        Me.Controls.Add(Me.dgv013BRIVIVEL200F010)
        Me.Controls.Add(Me.lbl015BRIVIVEL200F010)
        Me.Controls.Add(Me.btn012BRIVIVEL200F010)
        Me.Controls.Add(Me.lbl014BRIVIVEL200F010)
        Me.Controls.Add(Me.cmb010BRIVIVEL200F010)
        Me.Controls.Add(Me.lbl011BRIVIVEL200F010)
        Me.Controls.Add(Me.chk009BRIVIVEL200F010)
        Me.Controls.Add(Me.lbl008BRIVIVEL200F010)
        Me.Controls.Add(Me.cmb007BRIVIVEL200F010)
        Me.Controls.Add(Me.chk006BRIVIVEL200F010)
        Me.Controls.Add(Me.txt005BRIVIVEL200F010)
        Me.Controls.Add(Me.chk004BRIVIVEL200F010)
        Me.Controls.Add(Me.txt003BRIVIVEL200F010)
        Me.Controls.Add(Me.chk002BRIVIVEL200F010)
        Me.Name = "BRIVIVEL200F010"
        Me.Text = "クリニカルパス検索"
        Me.Title = "ク リ ニ カ ル パ ス 検 索"
        Me.Controls.SetChildIndex(Me.chk002BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.txt003BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.chk004BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.txt005BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.chk006BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.cmb007BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.lbl008BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.chk009BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.cmb010BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.lbl014BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.btn012BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.dgv013BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.lbl016BRIVIVEL200F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        CType(Me.dgv013BRIVIVEL200F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn001BRIVIVEL200F010 As System.Windows.Forms.Button
    Friend WithEvents chk002BRIVIVEL200F010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt003BRIVIVEL200F010 As TELREMEX.BT_TextBox
    Friend WithEvents chk004BRIVIVEL200F010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt005BRIVIVEL200F010 As TELREMEX.BT_TextBox
    Friend WithEvents chk006BRIVIVEL200F010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb007BRIVIVEL200F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl008BRIVIVEL200F010 As System.Windows.Forms.Label
    Friend WithEvents chk009BRIVIVEL200F010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb010BRIVIVEL200F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl011BRIVIVEL200F010 As System.Windows.Forms.Label
    Friend WithEvents btn012BRIVIVEL200F010 As System.Windows.Forms.Button
    Friend WithEvents dgv013BRIVIVEL200F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl014BRIVIVEL200F010 As System.Windows.Forms.Label
    Friend WithEvents lbl015BRIVIVEL200F010 As System.Windows.Forms.Label
    Friend WithEvents lbl016BRIVIVEL200F010 As System.Windows.Forms.Label
    Friend WithEvents c01013BRIVIVEL200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02013BRIVIVEL200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03013BRIVIVEL200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04013BRIVIVEL200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
