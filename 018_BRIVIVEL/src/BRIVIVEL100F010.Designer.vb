''' <summary>
''' 医療機関検索画面_Designer
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BRIVIVEL100F010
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.chk001BRIVIVEL100F010 = New TELREMEX.BT_CheckBox()
        Me.txt002BRIVIVEL100F010 = New TELREMEX.BT_TextBox()
        Me.chk003BRIVIVEL100F010 = New TELREMEX.BT_CheckBox()
        Me.txt004BRIVIVEL100F010 = New TELREMEX.BT_TextBox()
        Me.chk005BRIVIVEL100F010 = New TELREMEX.BT_CheckBox()
        Me.cmb006BRIVIVEL100F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl007BRIVIVEL100F010 = New System.Windows.Forms.Label()
        Me.chk008BRIVIVEL100F010 = New TELREMEX.BT_CheckBox()
        Me.txt009BRIVIVEL100F010 = New TELREMEX.BT_TextBox()
        Me.btn010BRIVIVEL100F010 = New System.Windows.Forms.Button()
        Me.dgv011BRIVIVEL100F010 = New System.Windows.Forms.DataGridView()
        Me.lbl012BRIVIVEL100F010 = New System.Windows.Forms.Label()
        Me.lbl013BRIVIVEL100F010 = New System.Windows.Forms.Label()
        Me.c01011BRIVIVEL100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02011BRIVIVEL100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03011BRIVIVEL100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04011BRIVIVEL100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        CType(Me.dgv011BRIVIVEL100F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(688, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(597, 7)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002BRIVIVEL000F010.Text = "医 療 機 関 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(780, 55)
        '
        'chk001BRIVIVEL100F010
        '
        Me.chk001BRIVIVEL100F010.LinkControls = New String() {"txt002BRIVIVEL100F010"}
        Me.chk001BRIVIVEL100F010.Location = New System.Drawing.Point(17, 69)
        Me.chk001BRIVIVEL100F010.Name = "chk001BRIVIVEL100F010"
        Me.chk001BRIVIVEL100F010.Size = New System.Drawing.Size(234, 19)
        Me.chk001BRIVIVEL100F010.TabIndex = 1
        Me.chk001BRIVIVEL100F010.Text = "医療機関コード（前方一致）"
        Me.chk001BRIVIVEL100F010.UseVisualStyleBackColor = True
        '
        'txt002BRIVIVEL100F010
        '
        Me.txt002BRIVIVEL100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt002BRIVIVEL100F010.Location = New System.Drawing.Point(252, 67)
        Me.txt002BRIVIVEL100F010.MaxLength = 9
        Me.txt002BRIVIVEL100F010.Name = "txt002BRIVIVEL100F010"
        Me.txt002BRIVIVEL100F010.Size = New System.Drawing.Size(102, 22)
        Me.txt002BRIVIVEL100F010.TabIndex = 2
        '
        'chk003BRIVIVEL100F010
        '
        Me.chk003BRIVIVEL100F010.LinkControls = New String() {"txt004BRIVIVEL100F010"}
        Me.chk003BRIVIVEL100F010.Location = New System.Drawing.Point(17, 94)
        Me.chk003BRIVIVEL100F010.Name = "chk003BRIVIVEL100F010"
        Me.chk003BRIVIVEL100F010.Size = New System.Drawing.Size(234, 19)
        Me.chk003BRIVIVEL100F010.TabIndex = 3
        Me.chk003BRIVIVEL100F010.Text = "医療機関名（文字列）"
        Me.chk003BRIVIVEL100F010.UseVisualStyleBackColor = True
        '
        'txt004BRIVIVEL100F010
        '
        Me.txt004BRIVIVEL100F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt004BRIVIVEL100F010.Location = New System.Drawing.Point(252, 92)
        Me.txt004BRIVIVEL100F010.MaxLength = 80
        Me.txt004BRIVIVEL100F010.Name = "txt004BRIVIVEL100F010"
        Me.txt004BRIVIVEL100F010.Size = New System.Drawing.Size(508, 22)
        Me.txt004BRIVIVEL100F010.TabIndex = 4
        '
        'chk005BRIVIVEL100F010
        '
        Me.chk005BRIVIVEL100F010.LinkControls = New String() {"cmb006BRIVIVEL100F010"}
        Me.chk005BRIVIVEL100F010.Location = New System.Drawing.Point(17, 119)
        Me.chk005BRIVIVEL100F010.Name = "chk005BRIVIVEL100F010"
        Me.chk005BRIVIVEL100F010.Size = New System.Drawing.Size(234, 19)
        Me.chk005BRIVIVEL100F010.TabIndex = 5
        Me.chk005BRIVIVEL100F010.Text = "医療機関グループ"
        Me.chk005BRIVIVEL100F010.UseVisualStyleBackColor = True
        '
        'cmb006BRIVIVEL100F010
        '
        Me.cmb006BRIVIVEL100F010.ColWidths = New String() {"9", "80"}
        Me.cmb006BRIVIVEL100F010.DisplayMember = "MED_AGENCY_GRP_CD"
        Me.cmb006BRIVIVEL100F010.DisplayMemberEx = "MED_AGENCY_GRP_NM"
        Me.cmb006BRIVIVEL100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb006BRIVIVEL100F010.DropDownWidth = 1042
        Me.cmb006BRIVIVEL100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb006BRIVIVEL100F010.FormattingEnabled = True
        Me.cmb006BRIVIVEL100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb006BRIVIVEL100F010.IntegralHeight = False
        Me.cmb006BRIVIVEL100F010.LinkControl = "lbl007BRIVIVEL100F010"
        Me.cmb006BRIVIVEL100F010.Location = New System.Drawing.Point(252, 117)
        Me.cmb006BRIVIVEL100F010.MaxDropDownItems = 10
        Me.cmb006BRIVIVEL100F010.MaxLength = 9
        Me.cmb006BRIVIVEL100F010.Name = "cmb006BRIVIVEL100F010"
        Me.cmb006BRIVIVEL100F010.Size = New System.Drawing.Size(102, 23)
        Me.cmb006BRIVIVEL100F010.TabIndex = 6
        Me.cmb006BRIVIVEL100F010.ValueMember = "MED_AGENCY_GRP_CD"
        '
        'lbl007BRIVIVEL100F010
        '
        Me.lbl007BRIVIVEL100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007BRIVIVEL100F010.Location = New System.Drawing.Point(357, 118)
        Me.lbl007BRIVIVEL100F010.Name = "lbl007BRIVIVEL100F010"
        Me.lbl007BRIVIVEL100F010.Size = New System.Drawing.Size(403, 20)
        Me.lbl007BRIVIVEL100F010.TabIndex = 7
        Me.lbl007BRIVIVEL100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk008BRIVIVEL100F010
        '
        Me.chk008BRIVIVEL100F010.LinkControls = New String() {"txt009BRIVIVEL100F010"}
        Me.chk008BRIVIVEL100F010.Location = New System.Drawing.Point(17, 145)
        Me.chk008BRIVIVEL100F010.Name = "chk008BRIVIVEL100F010"
        Me.chk008BRIVIVEL100F010.Size = New System.Drawing.Size(234, 19)
        Me.chk008BRIVIVEL100F010.TabIndex = 8
        Me.chk008BRIVIVEL100F010.Text = "電話番号（前方一致）"
        Me.chk008BRIVIVEL100F010.UseVisualStyleBackColor = True
        '
        'txt009BRIVIVEL100F010
        '
        Me.txt009BRIVIVEL100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt009BRIVIVEL100F010.Location = New System.Drawing.Point(252, 143)
        Me.txt009BRIVIVEL100F010.MaxLength = 15
        Me.txt009BRIVIVEL100F010.Name = "txt009BRIVIVEL100F010"
        Me.txt009BRIVIVEL100F010.Size = New System.Drawing.Size(127, 22)
        Me.txt009BRIVIVEL100F010.TabIndex = 9
        '
        'btn010BRIVIVEL100F010
        '
        Me.btn010BRIVIVEL100F010.Location = New System.Drawing.Point(336, 172)
        Me.btn010BRIVIVEL100F010.Name = "btn010BRIVIVEL100F010"
        Me.btn010BRIVIVEL100F010.Size = New System.Drawing.Size(85, 40)
        Me.btn010BRIVIVEL100F010.TabIndex = 10
        Me.btn010BRIVIVEL100F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn010BRIVIVEL100F010.UseVisualStyleBackColor = True
        '
        'dgv011BRIVIVEL100F010
        '
        Me.dgv011BRIVIVEL100F010.AllowUserToAddRows = False
        Me.dgv011BRIVIVEL100F010.AllowUserToDeleteRows = False
        Me.dgv011BRIVIVEL100F010.AllowUserToResizeColumns = False
        Me.dgv011BRIVIVEL100F010.AllowUserToResizeRows = False
        Me.dgv011BRIVIVEL100F010.ColumnHeadersHeight = 21
        Me.dgv011BRIVIVEL100F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv011BRIVIVEL100F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01011BRIVIVEL100F010, Me.c02011BRIVIVEL100F010, Me.c03011BRIVIVEL100F010, Me.c04011BRIVIVEL100F010})
        Me.dgv011BRIVIVEL100F010.EnableHeadersVisualStyles = False
        Me.dgv011BRIVIVEL100F010.Location = New System.Drawing.Point(17, 221)
        Me.dgv011BRIVIVEL100F010.MultiSelect = False
        Me.dgv011BRIVIVEL100F010.Name = "dgv011BRIVIVEL100F010"
        Me.dgv011BRIVIVEL100F010.ReadOnly = True
        Me.dgv011BRIVIVEL100F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv011BRIVIVEL100F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv011BRIVIVEL100F010.RowTemplate.Height = 21
        Me.dgv011BRIVIVEL100F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv011BRIVIVEL100F010.Size = New System.Drawing.Size(746, 266)
        Me.dgv011BRIVIVEL100F010.StandardTab = True
        Me.dgv011BRIVIVEL100F010.TabIndex = 11
        '
        'lbl012BRIVIVEL100F010
        '
        Me.lbl012BRIVIVEL100F010.Location = New System.Drawing.Point(624, 492)
        Me.lbl012BRIVIVEL100F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl012BRIVIVEL100F010.Name = "lbl012BRIVIVEL100F010"
        Me.lbl012BRIVIVEL100F010.Size = New System.Drawing.Size(114, 15)
        Me.lbl012BRIVIVEL100F010.TabIndex = 12
        Me.lbl012BRIVIVEL100F010.Text = "0"
        Me.lbl012BRIVIVEL100F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl013BRIVIVEL100F010
        '
        Me.lbl013BRIVIVEL100F010.Location = New System.Drawing.Point(738, 492)
        Me.lbl013BRIVIVEL100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl013BRIVIVEL100F010.Name = "lbl013BRIVIVEL100F010"
        Me.lbl013BRIVIVEL100F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl013BRIVIVEL100F010.TabIndex = 13
        Me.lbl013BRIVIVEL100F010.Text = "件"
        '
        'c01011BRIVIVEL100F010
        '
        Me.c01011BRIVIVEL100F010.DataPropertyName = "MED_AGENCY_CD"
        Me.c01011BRIVIVEL100F010.FillWeight = 95.0!
        Me.c01011BRIVIVEL100F010.HeaderText = "コード"
        Me.c01011BRIVIVEL100F010.Name = "c01011BRIVIVEL100F010"
        Me.c01011BRIVIVEL100F010.ReadOnly = True
        Me.c01011BRIVIVEL100F010.ToolTipText = "医療機関コード"
        Me.c01011BRIVIVEL100F010.Width = 95
        '
        'c02011BRIVIVEL100F010
        '
        Me.c02011BRIVIVEL100F010.DataPropertyName = "MED_AGENCY_NM"
        Me.c02011BRIVIVEL100F010.FillWeight = 250.0!
        Me.c02011BRIVIVEL100F010.HeaderText = "医療機関名"
        Me.c02011BRIVIVEL100F010.Name = "c02011BRIVIVEL100F010"
        Me.c02011BRIVIVEL100F010.ReadOnly = True
        Me.c02011BRIVIVEL100F010.ToolTipText = "医療機関名"
        Me.c02011BRIVIVEL100F010.Width = 250
        '
        'c03011BRIVIVEL100F010
        '
        Me.c03011BRIVIVEL100F010.DataPropertyName = "ADDRESS_NM"
        Me.c03011BRIVIVEL100F010.FillWeight = 250.0!
        Me.c03011BRIVIVEL100F010.HeaderText = "住所"
        Me.c03011BRIVIVEL100F010.Name = "c03011BRIVIVEL100F010"
        Me.c03011BRIVIVEL100F010.ReadOnly = True
        Me.c03011BRIVIVEL100F010.ToolTipText = "住所"
        Me.c03011BRIVIVEL100F010.Width = 250
        '
        'c04011BRIVIVEL100F010
        '
        Me.c04011BRIVIVEL100F010.DataPropertyName = "TELNUMBER"
        Me.c04011BRIVIVEL100F010.FillWeight = 130.0!
        Me.c04011BRIVIVEL100F010.HeaderText = "電話番号"
        Me.c04011BRIVIVEL100F010.Name = "c04011BRIVIVEL100F010"
        Me.c04011BRIVIVEL100F010.ReadOnly = True
        Me.c04011BRIVIVEL100F010.ToolTipText = "電話番号"
        Me.c04011BRIVIVEL100F010.Width = 131
        '
        'BRIVIVEL100F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(780, 542)
        Me.Controls.Add(Me.lbl013BRIVIVEL100F010)
        Me.Controls.Add(Me.lbl012BRIVIVEL100F010)
        Me.Controls.Add(Me.dgv011BRIVIVEL100F010)
        Me.Controls.Add(Me.btn010BRIVIVEL100F010)
        Me.Controls.Add(Me.txt009BRIVIVEL100F010)
        Me.Controls.Add(Me.chk008BRIVIVEL100F010)
        Me.Controls.Add(Me.lbl007BRIVIVEL100F010)
        Me.Controls.Add(Me.cmb006BRIVIVEL100F010)
        Me.Controls.Add(Me.chk005BRIVIVEL100F010)
        Me.Controls.Add(Me.txt004BRIVIVEL100F010)
        Me.Controls.Add(Me.chk003BRIVIVEL100F010)
        Me.Controls.Add(Me.txt002BRIVIVEL100F010)
        Me.Controls.Add(Me.chk001BRIVIVEL100F010)
        Me.Name = "BRIVIVEL100F010"
        Me.Text = "医療機関検索"
        Me.Title = "医 療 機 関 検 索"
        Me.Controls.SetChildIndex(Me.chk001BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.txt002BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.chk003BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.txt004BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.chk005BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb006BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl007BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.chk008BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.txt009BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.btn010BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.dgv011BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl012BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013BRIVIVEL100F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        CType(Me.dgv011BRIVIVEL100F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk001BRIVIVEL100F010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt002BRIVIVEL100F010 As TELREMEX.BT_TextBox
    Friend WithEvents chk003BRIVIVEL100F010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt004BRIVIVEL100F010 As TELREMEX.BT_TextBox
    Friend WithEvents chk005BRIVIVEL100F010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb006BRIVIVEL100F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl007BRIVIVEL100F010 As System.Windows.Forms.Label
    Friend WithEvents chk008BRIVIVEL100F010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt009BRIVIVEL100F010 As TELREMEX.BT_TextBox
    Friend WithEvents btn010BRIVIVEL100F010 As System.Windows.Forms.Button
    Friend WithEvents dgv011BRIVIVEL100F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl012BRIVIVEL100F010 As System.Windows.Forms.Label
    Friend WithEvents lbl013BRIVIVEL100F010 As System.Windows.Forms.Label
    Friend WithEvents c01011BRIVIVEL100F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02011BRIVIVEL100F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03011BRIVIVEL100F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04011BRIVIVEL100F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
