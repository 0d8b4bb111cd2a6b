<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL030F010
    Inherits BRIVIVEL000F010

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
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmb006BRIVIVEL030F010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb009BRIVIVEL030F010 = New TELREMEX.BT_MultiComboBox()
        Me.btn012BRIVIVEL030F010 = New System.Windows.Forms.Button()
        Me.dgv013BRIVIVEL030F010 = New System.Windows.Forms.DataGridView()
        Me.c01013BRIVIVEL030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02013BRIVIVEL030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03013BRIVIVEL030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05013BRIVIVEL030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08013BRIVIVEL030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10013BRIVIVEL030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl007BRIVIVEL030F010 = New System.Windows.Forms.Label()
        Me.lbl010BRIVIVEL030F010 = New System.Windows.Forms.Label()
        Me.lbl014BRIVIVEL030F010 = New System.Windows.Forms.Label()
        Me.lbl015BRIVIVEL030F010 = New System.Windows.Forms.Label()
        Me.chk001BRIVIVEL030F010 = New TELREMEX.BT_CheckBox()
        Me.chk003BRIVIVEL030F010 = New TELREMEX.BT_CheckBox()
        Me.chk005BRIVIVEL030F010 = New TELREMEX.BT_CheckBox()
        Me.chk008BRIVIVEL030F010 = New TELREMEX.BT_CheckBox()
        Me.txt002BRIVIVEL030F010 = New TELREMEX.BT_TextBox()
        Me.txt004BRIVIVEL030F010 = New TELREMEX.BT_TextBox()
        Me.rdo017BRIVIVEL030F010 = New TELREMEX.BT_RadioButton()
        Me.rdo018BRIVIVEL030F010 = New TELREMEX.BT_RadioButton()
        Me.grp016BRIVIVEL030F010 = New System.Windows.Forms.GroupBox()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        CType(Me.dgv013BRIVIVEL030F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp016BRIVIVEL030F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(668, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(577, 7)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002BRIVIVEL000F010.Text = "職 員 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(760, 55)
        '
        'cmb006BRIVIVEL030F010
        '
        Me.cmb006BRIVIVEL030F010.ColWidths = New String() {"3", "20"}
        Me.cmb006BRIVIVEL030F010.DisplayMemberEx = Nothing
        Me.cmb006BRIVIVEL030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb006BRIVIVEL030F010.DropDownWidth = 170
        Me.cmb006BRIVIVEL030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb006BRIVIVEL030F010.FormattingEnabled = True
        Me.cmb006BRIVIVEL030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb006BRIVIVEL030F010.LinkControl = "lbl007BRIVIVEL030F010"
        Me.cmb006BRIVIVEL030F010.Location = New System.Drawing.Point(498, 77)
        Me.cmb006BRIVIVEL030F010.MaxLength = 3
        Me.cmb006BRIVIVEL030F010.Name = "cmb006BRIVIVEL030F010"
        Me.cmb006BRIVIVEL030F010.Size = New System.Drawing.Size(57, 23)
        Me.cmb006BRIVIVEL030F010.TabIndex = 6
        '
        'cmb009BRIVIVEL030F010
        '
        Me.cmb009BRIVIVEL030F010.ColWidths = New String() {"3", "20"}
        Me.cmb009BRIVIVEL030F010.DisplayMemberEx = Nothing
        Me.cmb009BRIVIVEL030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb009BRIVIVEL030F010.DropDownWidth = 170
        Me.cmb009BRIVIVEL030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb009BRIVIVEL030F010.FormattingEnabled = True
        Me.cmb009BRIVIVEL030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb009BRIVIVEL030F010.LinkControl = "lbl010BRIVIVEL030F010"
        Me.cmb009BRIVIVEL030F010.Location = New System.Drawing.Point(498, 108)
        Me.cmb009BRIVIVEL030F010.MaxLength = 2
        Me.cmb009BRIVIVEL030F010.Name = "cmb009BRIVIVEL030F010"
        Me.cmb009BRIVIVEL030F010.Size = New System.Drawing.Size(57, 23)
        Me.cmb009BRIVIVEL030F010.TabIndex = 9
        '
        'btn012BRIVIVEL030F010
        '
        Me.btn012BRIVIVEL030F010.Location = New System.Drawing.Point(366, 172)
        Me.btn012BRIVIVEL030F010.Name = "btn012BRIVIVEL030F010"
        Me.btn012BRIVIVEL030F010.Size = New System.Drawing.Size(85, 40)
        Me.btn012BRIVIVEL030F010.TabIndex = 11
        Me.btn012BRIVIVEL030F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn012BRIVIVEL030F010.UseVisualStyleBackColor = True
        '
        'dgv013BRIVIVEL030F010
        '
        Me.dgv013BRIVIVEL030F010.AllowUserToAddRows = False
        Me.dgv013BRIVIVEL030F010.AllowUserToDeleteRows = False
        Me.dgv013BRIVIVEL030F010.AllowUserToResizeRows = False
        Me.dgv013BRIVIVEL030F010.ColumnHeadersHeight = 22
        Me.dgv013BRIVIVEL030F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv013BRIVIVEL030F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01013BRIVIVEL030F010, Me.c02013BRIVIVEL030F010, Me.c03013BRIVIVEL030F010, Me.c05013BRIVIVEL030F010, Me.c08013BRIVIVEL030F010, Me.c10013BRIVIVEL030F010})
        Me.dgv013BRIVIVEL030F010.EnableHeadersVisualStyles = False
        Me.dgv013BRIVIVEL030F010.Location = New System.Drawing.Point(17, 220)
        Me.dgv013BRIVIVEL030F010.MultiSelect = False
        Me.dgv013BRIVIVEL030F010.Name = "dgv013BRIVIVEL030F010"
        Me.dgv013BRIVIVEL030F010.ReadOnly = True
        Me.dgv013BRIVIVEL030F010.RowHeadersVisible = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv013BRIVIVEL030F010.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgv013BRIVIVEL030F010.RowTemplate.Height = 21
        Me.dgv013BRIVIVEL030F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv013BRIVIVEL030F010.Size = New System.Drawing.Size(730, 288)
        Me.dgv013BRIVIVEL030F010.StandardTab = True
        Me.dgv013BRIVIVEL030F010.TabIndex = 0
        Me.dgv013BRIVIVEL030F010.TabStop = False
        '
        'c01013BRIVIVEL030F010
        '
        Me.c01013BRIVIVEL030F010.DataPropertyName = "STAFF_CD"
        Me.c01013BRIVIVEL030F010.HeaderText = "コード"
        Me.c01013BRIVIVEL030F010.Name = "c01013BRIVIVEL030F010"
        Me.c01013BRIVIVEL030F010.ReadOnly = True
        Me.c01013BRIVIVEL030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c01013BRIVIVEL030F010.ToolTipText = "コード"
        Me.c01013BRIVIVEL030F010.Width = 80
        '
        'c02013BRIVIVEL030F010
        '
        Me.c02013BRIVIVEL030F010.DataPropertyName = "STAFF_NM"
        Me.c02013BRIVIVEL030F010.HeaderText = "職員名"
        Me.c02013BRIVIVEL030F010.Name = "c02013BRIVIVEL030F010"
        Me.c02013BRIVIVEL030F010.ReadOnly = True
        Me.c02013BRIVIVEL030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02013BRIVIVEL030F010.ToolTipText = "職員名"
        Me.c02013BRIVIVEL030F010.Width = 195
        '
        'c03013BRIVIVEL030F010
        '
        Me.c03013BRIVIVEL030F010.DataPropertyName = "STAFF_KNM"
        Me.c03013BRIVIVEL030F010.HeaderText = "カナ"
        Me.c03013BRIVIVEL030F010.Name = "c03013BRIVIVEL030F010"
        Me.c03013BRIVIVEL030F010.ReadOnly = True
        Me.c03013BRIVIVEL030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03013BRIVIVEL030F010.ToolTipText = "カナ"
        Me.c03013BRIVIVEL030F010.Width = 195
        '
        'c05013BRIVIVEL030F010
        '
        Me.c05013BRIVIVEL030F010.DataPropertyName = "STAFFDIV_RNM"
        Me.c05013BRIVIVEL030F010.HeaderText = "部門"
        Me.c05013BRIVIVEL030F010.Name = "c05013BRIVIVEL030F010"
        Me.c05013BRIVIVEL030F010.ReadOnly = True
        Me.c05013BRIVIVEL030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05013BRIVIVEL030F010.ToolTipText = "部門"
        Me.c05013BRIVIVEL030F010.Width = 80
        '
        'c08013BRIVIVEL030F010
        '
        Me.c08013BRIVIVEL030F010.DataPropertyName = "STAFFOPK_RNM"
        Me.c08013BRIVIVEL030F010.HeaderText = "職種"
        Me.c08013BRIVIVEL030F010.Name = "c08013BRIVIVEL030F010"
        Me.c08013BRIVIVEL030F010.ReadOnly = True
        Me.c08013BRIVIVEL030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08013BRIVIVEL030F010.ToolTipText = "職種"
        Me.c08013BRIVIVEL030F010.Width = 80
        '
        'c10013BRIVIVEL030F010
        '
        Me.c10013BRIVIVEL030F010.DataPropertyName = "DSPORDER_STAFF"
        Me.c10013BRIVIVEL030F010.HeaderText = "表示順"
        Me.c10013BRIVIVEL030F010.Name = "c10013BRIVIVEL030F010"
        Me.c10013BRIVIVEL030F010.ReadOnly = True
        Me.c10013BRIVIVEL030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10013BRIVIVEL030F010.ToolTipText = "表示順"
        Me.c10013BRIVIVEL030F010.Width = 80
        '
        'lbl007BRIVIVEL030F010
        '
        Me.lbl007BRIVIVEL030F010.AutoEllipsis = True
        Me.lbl007BRIVIVEL030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007BRIVIVEL030F010.Location = New System.Drawing.Point(558, 77)
        Me.lbl007BRIVIVEL030F010.Name = "lbl007BRIVIVEL030F010"
        Me.lbl007BRIVIVEL030F010.Size = New System.Drawing.Size(171, 23)
        Me.lbl007BRIVIVEL030F010.TabIndex = 0
        Me.lbl007BRIVIVEL030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl010BRIVIVEL030F010
        '
        Me.lbl010BRIVIVEL030F010.AutoEllipsis = True
        Me.lbl010BRIVIVEL030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010BRIVIVEL030F010.Location = New System.Drawing.Point(558, 108)
        Me.lbl010BRIVIVEL030F010.Name = "lbl010BRIVIVEL030F010"
        Me.lbl010BRIVIVEL030F010.Size = New System.Drawing.Size(171, 23)
        Me.lbl010BRIVIVEL030F010.TabIndex = 0
        Me.lbl010BRIVIVEL030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl014BRIVIVEL030F010
        '
        Me.lbl014BRIVIVEL030F010.Location = New System.Drawing.Point(608, 511)
        Me.lbl014BRIVIVEL030F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl014BRIVIVEL030F010.Name = "lbl014BRIVIVEL030F010"
        Me.lbl014BRIVIVEL030F010.Size = New System.Drawing.Size(114, 15)
        Me.lbl014BRIVIVEL030F010.TabIndex = 102
        Me.lbl014BRIVIVEL030F010.Text = "0"
        Me.lbl014BRIVIVEL030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl015BRIVIVEL030F010
        '
        Me.lbl015BRIVIVEL030F010.Location = New System.Drawing.Point(722, 511)
        Me.lbl015BRIVIVEL030F010.Name = "lbl015BRIVIVEL030F010"
        Me.lbl015BRIVIVEL030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl015BRIVIVEL030F010.TabIndex = 103
        Me.lbl015BRIVIVEL030F010.Text = "件"
        '
        'chk001BRIVIVEL030F010
        '
        Me.chk001BRIVIVEL030F010.LinkControls = New String() {"txt002BRIVIVEL030F010"}
        Me.chk001BRIVIVEL030F010.Location = New System.Drawing.Point(29, 81)
        Me.chk001BRIVIVEL030F010.Name = "chk001BRIVIVEL030F010"
        Me.chk001BRIVIVEL030F010.Size = New System.Drawing.Size(154, 19)
        Me.chk001BRIVIVEL030F010.TabIndex = 1
        Me.chk001BRIVIVEL030F010.Text = "職員名(前方一致)"
        Me.chk001BRIVIVEL030F010.UseVisualStyleBackColor = True
        '
        'chk003BRIVIVEL030F010
        '
        Me.chk003BRIVIVEL030F010.LinkControls = New String() {"txt004BRIVIVEL030F010"}
        Me.chk003BRIVIVEL030F010.Location = New System.Drawing.Point(29, 110)
        Me.chk003BRIVIVEL030F010.Name = "chk003BRIVIVEL030F010"
        Me.chk003BRIVIVEL030F010.Size = New System.Drawing.Size(186, 19)
        Me.chk003BRIVIVEL030F010.TabIndex = 3
        Me.chk003BRIVIVEL030F010.Text = "職員名カナ(前方一致)"
        Me.chk003BRIVIVEL030F010.UseVisualStyleBackColor = True
        '
        'chk005BRIVIVEL030F010
        '
        Me.chk005BRIVIVEL030F010.LinkControls = New String() {"cmb006BRIVIVEL030F010"}
        Me.chk005BRIVIVEL030F010.Location = New System.Drawing.Point(434, 81)
        Me.chk005BRIVIVEL030F010.Name = "chk005BRIVIVEL030F010"
        Me.chk005BRIVIVEL030F010.Size = New System.Drawing.Size(58, 19)
        Me.chk005BRIVIVEL030F010.TabIndex = 5
        Me.chk005BRIVIVEL030F010.Text = "部門"
        Me.chk005BRIVIVEL030F010.UseVisualStyleBackColor = True
        '
        'chk008BRIVIVEL030F010
        '
        Me.chk008BRIVIVEL030F010.LinkControls = New String() {"cmb009BRIVIVEL030F010"}
        Me.chk008BRIVIVEL030F010.Location = New System.Drawing.Point(434, 110)
        Me.chk008BRIVIVEL030F010.Name = "chk008BRIVIVEL030F010"
        Me.chk008BRIVIVEL030F010.Size = New System.Drawing.Size(58, 19)
        Me.chk008BRIVIVEL030F010.TabIndex = 8
        Me.chk008BRIVIVEL030F010.Text = "職種"
        Me.chk008BRIVIVEL030F010.UseVisualStyleBackColor = True
        '
        'txt002BRIVIVEL030F010
        '
        Me.txt002BRIVIVEL030F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt002BRIVIVEL030F010.Location = New System.Drawing.Point(225, 77)
        Me.txt002BRIVIVEL030F010.MaxLength = 20
        Me.txt002BRIVIVEL030F010.Name = "txt002BRIVIVEL030F010"
        Me.txt002BRIVIVEL030F010.Size = New System.Drawing.Size(171, 22)
        Me.txt002BRIVIVEL030F010.TabIndex = 2
        '
        'txt004BRIVIVEL030F010
        '
        Me.txt004BRIVIVEL030F010.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt004BRIVIVEL030F010.Location = New System.Drawing.Point(225, 108)
        Me.txt004BRIVIVEL030F010.MaxLength = 30
        Me.txt004BRIVIVEL030F010.Name = "txt004BRIVIVEL030F010"
        Me.txt004BRIVIVEL030F010.Size = New System.Drawing.Size(171, 22)
        Me.txt004BRIVIVEL030F010.TabIndex = 4
        '
        'rdo017BRIVIVEL030F010
        '
        Me.rdo017BRIVIVEL030F010.BackColorLinkControls = New String(-1) {}
        Me.rdo017BRIVIVEL030F010.Checked = True
        Me.rdo017BRIVIVEL030F010.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo017BRIVIVEL030F010.LinkControls = New String(-1) {}
        Me.rdo017BRIVIVEL030F010.Location = New System.Drawing.Point(6, 12)
        Me.rdo017BRIVIVEL030F010.Name = "rdo017BRIVIVEL030F010"
        Me.rdo017BRIVIVEL030F010.Size = New System.Drawing.Size(124, 20)
        Me.rdo017BRIVIVEL030F010.TabIndex = 0
        Me.rdo017BRIVIVEL030F010.TabStop = True
        Me.rdo017BRIVIVEL030F010.Text = "非表示を含む"
        Me.rdo017BRIVIVEL030F010.UseVisualStyleBackColor = True
        '
        'rdo018BRIVIVEL030F010
        '
        Me.rdo018BRIVIVEL030F010.BackColorLinkControls = New String(-1) {}
        Me.rdo018BRIVIVEL030F010.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo018BRIVIVEL030F010.LinkControls = New String(-1) {}
        Me.rdo018BRIVIVEL030F010.Location = New System.Drawing.Point(141, 12)
        Me.rdo018BRIVIVEL030F010.Name = "rdo018BRIVIVEL030F010"
        Me.rdo018BRIVIVEL030F010.Size = New System.Drawing.Size(154, 20)
        Me.rdo018BRIVIVEL030F010.TabIndex = 1
        Me.rdo018BRIVIVEL030F010.Text = "非表示を含まない"
        Me.rdo018BRIVIVEL030F010.UseVisualStyleBackColor = True
        '
        'grp016BRIVIVEL030F010
        '
        Me.grp016BRIVIVEL030F010.Controls.Add(Me.rdo018BRIVIVEL030F010)
        Me.grp016BRIVIVEL030F010.Controls.Add(Me.rdo017BRIVIVEL030F010)
        Me.grp016BRIVIVEL030F010.Location = New System.Drawing.Point(434, 129)
        Me.grp016BRIVIVEL030F010.Name = "grp016BRIVIVEL030F010"
        Me.grp016BRIVIVEL030F010.Size = New System.Drawing.Size(311, 37)
        Me.grp016BRIVIVEL030F010.TabIndex = 10
        Me.grp016BRIVIVEL030F010.TabStop = False
        '
        'BRIVIVEL030F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(760, 555)
        Me.Controls.Add(Me.chk001BRIVIVEL030F010)
        Me.Controls.Add(Me.dgv013BRIVIVEL030F010)
        Me.Controls.Add(Me.lbl015BRIVIVEL030F010)
        Me.Controls.Add(Me.txt004BRIVIVEL030F010)
        Me.Controls.Add(Me.chk008BRIVIVEL030F010)
        Me.Controls.Add(Me.txt002BRIVIVEL030F010)
        Me.Controls.Add(Me.chk003BRIVIVEL030F010)
        Me.Controls.Add(Me.lbl014BRIVIVEL030F010)
        Me.Controls.Add(Me.btn012BRIVIVEL030F010)
        Me.Controls.Add(Me.chk005BRIVIVEL030F010)
        Me.Controls.Add(Me.cmb009BRIVIVEL030F010)
        Me.Controls.Add(Me.cmb006BRIVIVEL030F010)
        Me.Controls.Add(Me.lbl010BRIVIVEL030F010)
        Me.Controls.Add(Me.lbl007BRIVIVEL030F010)
        Me.Controls.Add(Me.grp016BRIVIVEL030F010)
        Me.Name = "BRIVIVEL030F010"
        Me.Text = "職員検索"
        Me.Title = "職 員 検 索"
        Me.Controls.SetChildIndex(Me.grp016BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl007BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl010BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.cmb006BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.cmb009BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.chk005BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.btn012BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl014BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.chk003BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.txt002BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.chk008BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.txt004BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.dgv013BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.chk001BRIVIVEL030F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        CType(Me.dgv013BRIVIVEL030F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp016BRIVIVEL030F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl014BRIVIVEL030F010 As System.Windows.Forms.Label
    Friend WithEvents c01013BRIVIVEL030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02013BRIVIVEL030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03013BRIVIVEL030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05013BRIVIVEL030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08013BRIVIVEL030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10013BRIVIVEL030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents cmb006BRIVIVEL030F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb009BRIVIVEL030F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents btn012BRIVIVEL030F010 As System.Windows.Forms.Button
    Private WithEvents dgv013BRIVIVEL030F010 As System.Windows.Forms.DataGridView
    Private WithEvents lbl007BRIVIVEL030F010 As System.Windows.Forms.Label
    Private WithEvents lbl010BRIVIVEL030F010 As System.Windows.Forms.Label
    Private WithEvents lbl015BRIVIVEL030F010 As System.Windows.Forms.Label
    Private WithEvents chk001BRIVIVEL030F010 As TELREMEX.BT_CheckBox
    Private WithEvents chk003BRIVIVEL030F010 As TELREMEX.BT_CheckBox
    Private WithEvents chk005BRIVIVEL030F010 As TELREMEX.BT_CheckBox
    Private WithEvents chk008BRIVIVEL030F010 As TELREMEX.BT_CheckBox
    Private WithEvents txt002BRIVIVEL030F010 As TELREMEX.BT_TextBox
    Private WithEvents txt004BRIVIVEL030F010 As TELREMEX.BT_TextBox
    Private WithEvents rdo017BRIVIVEL030F010 As TELREMEX.BT_RadioButton
    Private WithEvents rdo018BRIVIVEL030F010 As TELREMEX.BT_RadioButton
    Private WithEvents grp016BRIVIVEL030F010 As System.Windows.Forms.GroupBox
End Class
