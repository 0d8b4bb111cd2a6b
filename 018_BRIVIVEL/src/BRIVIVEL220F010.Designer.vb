<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL220F010
    Inherits BRIVIVEL000F010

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tab001BRIVIVEL220F010 = New System.Windows.Forms.TabControl()
        Me.tpg002BRIVIVEL220F010 = New System.Windows.Forms.TabPage()
        Me.dgv004BRIVIVEL220F010 = New System.Windows.Forms.DataGridView()
        Me.c01004BRIVIVEL220F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02004BRIVIVEL220F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv003BRIVIVEL220F010 = New System.Windows.Forms.DataGridView()
        Me.c01003BRIVIVEL220F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02003BRIVIVEL220F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpg005BRIVIVEL220F010 = New System.Windows.Forms.TabPage()
        Me.btn010BRIVIVEL220F010 = New System.Windows.Forms.Button()
        Me.txt009BRIVIVEL220F010 = New TELREMEX.BT_TextBox()
        Me.chk008BRIVIVEL220F010 = New TELREMEX.BT_CheckBox()
        Me.txt007BRIVIVEL220F010 = New TELREMEX.BT_TextBox()
        Me.chk006BRIVIVEL220F010 = New TELREMEX.BT_CheckBox()
        Me.dgv011BRIVIVEL220F010 = New System.Windows.Forms.DataGridView()
        Me.c01011BRIVIVEL220F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02011BRIVIVEL220F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl012BRIVIVEL220F010 = New System.Windows.Forms.Label()
        Me.lbl013BRIVIVEL220F010 = New System.Windows.Forms.Label()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.tab001BRIVIVEL220F010.SuspendLayout()
        Me.tpg002BRIVIVEL220F010.SuspendLayout()
        CType(Me.dgv004BRIVIVEL220F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv003BRIVIVEL220F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg005BRIVIVEL220F010.SuspendLayout()
        CType(Me.dgv011BRIVIVEL220F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(715, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(624, 7)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(337, 35)
        Me.lbl002BRIVIVEL000F010.Text = "バ リ ア ン ス 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(807, 55)
        '
        'tab001BRIVIVEL220F010
        '
        Me.tab001BRIVIVEL220F010.Controls.Add(Me.tpg002BRIVIVEL220F010)
        Me.tab001BRIVIVEL220F010.Controls.Add(Me.tpg005BRIVIVEL220F010)
        Me.tab001BRIVIVEL220F010.Location = New System.Drawing.Point(14, 66)
        Me.tab001BRIVIVEL220F010.Name = "tab001BRIVIVEL220F010"
        Me.tab001BRIVIVEL220F010.SelectedIndex = 0
        Me.tab001BRIVIVEL220F010.Size = New System.Drawing.Size(781, 186)
        Me.tab001BRIVIVEL220F010.TabIndex = 1
        '
        'tpg002BRIVIVEL220F010
        '
        Me.tpg002BRIVIVEL220F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002BRIVIVEL220F010.Controls.Add(Me.dgv004BRIVIVEL220F010)
        Me.tpg002BRIVIVEL220F010.Controls.Add(Me.dgv003BRIVIVEL220F010)
        Me.tpg002BRIVIVEL220F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg002BRIVIVEL220F010.Name = "tpg002BRIVIVEL220F010"
        Me.tpg002BRIVIVEL220F010.Size = New System.Drawing.Size(773, 157)
        Me.tpg002BRIVIVEL220F010.TabIndex = 0
        Me.tpg002BRIVIVEL220F010.Text = "　　分類検索　　"
        '
        'dgv004BRIVIVEL220F010
        '
        Me.dgv004BRIVIVEL220F010.AllowUserToAddRows = False
        Me.dgv004BRIVIVEL220F010.AllowUserToDeleteRows = False
        Me.dgv004BRIVIVEL220F010.AllowUserToResizeRows = False
        Me.dgv004BRIVIVEL220F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv004BRIVIVEL220F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01004BRIVIVEL220F010, Me.c02004BRIVIVEL220F010})
        Me.dgv004BRIVIVEL220F010.EnableHeadersVisualStyles = False
        Me.dgv004BRIVIVEL220F010.Location = New System.Drawing.Point(371, 0)
        Me.dgv004BRIVIVEL220F010.MultiSelect = False
        Me.dgv004BRIVIVEL220F010.Name = "dgv004BRIVIVEL220F010"
        Me.dgv004BRIVIVEL220F010.ReadOnly = True
        Me.dgv004BRIVIVEL220F010.RowHeadersVisible = False
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv004BRIVIVEL220F010.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dgv004BRIVIVEL220F010.RowTemplate.Height = 21
        Me.dgv004BRIVIVEL220F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv004BRIVIVEL220F010.Size = New System.Drawing.Size(402, 157)
        Me.dgv004BRIVIVEL220F010.StandardTab = True
        Me.dgv004BRIVIVEL220F010.TabIndex = 1
        '
        'c01004BRIVIVEL220F010
        '
        Me.c01004BRIVIVEL220F010.DataPropertyName = "M_GRP_CD"
        Me.c01004BRIVIVEL220F010.HeaderText = "ｺｰﾄﾞ"
        Me.c01004BRIVIVEL220F010.Name = "c01004BRIVIVEL220F010"
        Me.c01004BRIVIVEL220F010.ReadOnly = True
        Me.c01004BRIVIVEL220F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01004BRIVIVEL220F010.Width = 40
        '
        'c02004BRIVIVEL220F010
        '
        Me.c02004BRIVIVEL220F010.DataPropertyName = "M_GRP_NM"
        Me.c02004BRIVIVEL220F010.HeaderText = "中分類"
        Me.c02004BRIVIVEL220F010.Name = "c02004BRIVIVEL220F010"
        Me.c02004BRIVIVEL220F010.ReadOnly = True
        Me.c02004BRIVIVEL220F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02004BRIVIVEL220F010.Width = 342
        '
        'dgv003BRIVIVEL220F010
        '
        Me.dgv003BRIVIVEL220F010.AllowUserToAddRows = False
        Me.dgv003BRIVIVEL220F010.AllowUserToDeleteRows = False
        Me.dgv003BRIVIVEL220F010.AllowUserToResizeRows = False
        Me.dgv003BRIVIVEL220F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv003BRIVIVEL220F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01003BRIVIVEL220F010, Me.c02003BRIVIVEL220F010})
        Me.dgv003BRIVIVEL220F010.EnableHeadersVisualStyles = False
        Me.dgv003BRIVIVEL220F010.Location = New System.Drawing.Point(0, 0)
        Me.dgv003BRIVIVEL220F010.MultiSelect = False
        Me.dgv003BRIVIVEL220F010.Name = "dgv003BRIVIVEL220F010"
        Me.dgv003BRIVIVEL220F010.ReadOnly = True
        Me.dgv003BRIVIVEL220F010.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgv003BRIVIVEL220F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv003BRIVIVEL220F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv003BRIVIVEL220F010.RowTemplate.Height = 21
        Me.dgv003BRIVIVEL220F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv003BRIVIVEL220F010.Size = New System.Drawing.Size(370, 157)
        Me.dgv003BRIVIVEL220F010.StandardTab = True
        Me.dgv003BRIVIVEL220F010.TabIndex = 0
        '
        'c01003BRIVIVEL220F010
        '
        Me.c01003BRIVIVEL220F010.DataPropertyName = "L_GRP_CD"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        Me.c01003BRIVIVEL220F010.DefaultCellStyle = DataGridViewCellStyle30
        Me.c01003BRIVIVEL220F010.HeaderText = "ｺｰﾄﾞ"
        Me.c01003BRIVIVEL220F010.Name = "c01003BRIVIVEL220F010"
        Me.c01003BRIVIVEL220F010.ReadOnly = True
        Me.c01003BRIVIVEL220F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01003BRIVIVEL220F010.Width = 40
        '
        'c02003BRIVIVEL220F010
        '
        Me.c02003BRIVIVEL220F010.DataPropertyName = "L_GRP_NM"
        Me.c02003BRIVIVEL220F010.HeaderText = "大分類"
        Me.c02003BRIVIVEL220F010.Name = "c02003BRIVIVEL220F010"
        Me.c02003BRIVIVEL220F010.ReadOnly = True
        Me.c02003BRIVIVEL220F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02003BRIVIVEL220F010.Width = 310
        '
        'tpg005BRIVIVEL220F010
        '
        Me.tpg005BRIVIVEL220F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg005BRIVIVEL220F010.Controls.Add(Me.btn010BRIVIVEL220F010)
        Me.tpg005BRIVIVEL220F010.Controls.Add(Me.txt009BRIVIVEL220F010)
        Me.tpg005BRIVIVEL220F010.Controls.Add(Me.chk008BRIVIVEL220F010)
        Me.tpg005BRIVIVEL220F010.Controls.Add(Me.txt007BRIVIVEL220F010)
        Me.tpg005BRIVIVEL220F010.Controls.Add(Me.chk006BRIVIVEL220F010)
        Me.tpg005BRIVIVEL220F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg005BRIVIVEL220F010.Name = "tpg005BRIVIVEL220F010"
        Me.tpg005BRIVIVEL220F010.Size = New System.Drawing.Size(773, 157)
        Me.tpg005BRIVIVEL220F010.TabIndex = 1
        Me.tpg005BRIVIVEL220F010.Text = "　　　検索　　　"
        '
        'btn010BRIVIVEL220F010
        '
        Me.btn010BRIVIVEL220F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn010BRIVIVEL220F010.Location = New System.Drawing.Point(348, 98)
        Me.btn010BRIVIVEL220F010.Name = "btn010BRIVIVEL220F010"
        Me.btn010BRIVIVEL220F010.Size = New System.Drawing.Size(85, 40)
        Me.btn010BRIVIVEL220F010.TabIndex = 4
        Me.btn010BRIVIVEL220F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn010BRIVIVEL220F010.UseVisualStyleBackColor = True
        '
        'txt009BRIVIVEL220F010
        '
        Me.txt009BRIVIVEL220F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt009BRIVIVEL220F010.Location = New System.Drawing.Point(239, 54)
        Me.txt009BRIVIVEL220F010.MaxLength = 52
        Me.txt009BRIVIVEL220F010.Name = "txt009BRIVIVEL220F010"
        Me.txt009BRIVIVEL220F010.Size = New System.Drawing.Size(430, 22)
        Me.txt009BRIVIVEL220F010.TabIndex = 3
        '
        'chk008BRIVIVEL220F010
        '
        Me.chk008BRIVIVEL220F010.Comment = "クリニカルパス名（文字列）"
        Me.chk008BRIVIVEL220F010.LinkControls = New String() {"txt009BRIVIVEL220F010"}
        Me.chk008BRIVIVEL220F010.Location = New System.Drawing.Point(36, 56)
        Me.chk008BRIVIVEL220F010.Name = "chk008BRIVIVEL220F010"
        Me.chk008BRIVIVEL220F010.Size = New System.Drawing.Size(202, 19)
        Me.chk008BRIVIVEL220F010.TabIndex = 2
        Me.chk008BRIVIVEL220F010.Text = "理由名（文字列）"
        Me.chk008BRIVIVEL220F010.UseVisualStyleBackColor = True
        '
        'txt007BRIVIVEL220F010
        '
        Me.txt007BRIVIVEL220F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt007BRIVIVEL220F010.Location = New System.Drawing.Point(239, 26)
        Me.txt007BRIVIVEL220F010.MaxLength = 12
        Me.txt007BRIVIVEL220F010.Name = "txt007BRIVIVEL220F010"
        Me.txt007BRIVIVEL220F010.Size = New System.Drawing.Size(244, 22)
        Me.txt007BRIVIVEL220F010.TabIndex = 1
        '
        'chk006BRIVIVEL220F010
        '
        Me.chk006BRIVIVEL220F010.Comment = "クリニカルパスコード（前方一致）"
        Me.chk006BRIVIVEL220F010.LinkControls = New String() {"txt007BRIVIVEL220F010"}
        Me.chk006BRIVIVEL220F010.Location = New System.Drawing.Point(36, 28)
        Me.chk006BRIVIVEL220F010.Name = "chk006BRIVIVEL220F010"
        Me.chk006BRIVIVEL220F010.Size = New System.Drawing.Size(202, 19)
        Me.chk006BRIVIVEL220F010.TabIndex = 0
        Me.chk006BRIVIVEL220F010.Text = "理由コード（前方一致）"
        Me.chk006BRIVIVEL220F010.UseVisualStyleBackColor = True
        '
        'dgv011BRIVIVEL220F010
        '
        Me.dgv011BRIVIVEL220F010.AllowUserToAddRows = False
        Me.dgv011BRIVIVEL220F010.AllowUserToDeleteRows = False
        Me.dgv011BRIVIVEL220F010.AllowUserToResizeRows = False
        Me.dgv011BRIVIVEL220F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv011BRIVIVEL220F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01011BRIVIVEL220F010, Me.c02011BRIVIVEL220F010})
        Me.dgv011BRIVIVEL220F010.EnableHeadersVisualStyles = False
        Me.dgv011BRIVIVEL220F010.Location = New System.Drawing.Point(17, 256)
        Me.dgv011BRIVIVEL220F010.MultiSelect = False
        Me.dgv011BRIVIVEL220F010.Name = "dgv011BRIVIVEL220F010"
        Me.dgv011BRIVIVEL220F010.ReadOnly = True
        Me.dgv011BRIVIVEL220F010.RowHeadersVisible = False
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv011BRIVIVEL220F010.RowsDefaultCellStyle = DataGridViewCellStyle31
        Me.dgv011BRIVIVEL220F010.RowTemplate.Height = 21
        Me.dgv011BRIVIVEL220F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv011BRIVIVEL220F010.Size = New System.Drawing.Size(773, 179)
        Me.dgv011BRIVIVEL220F010.StandardTab = True
        Me.dgv011BRIVIVEL220F010.TabIndex = 2
        '
        'c01011BRIVIVEL220F010
        '
        Me.c01011BRIVIVEL220F010.DataPropertyName = "REASON_CD"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c01011BRIVIVEL220F010.DefaultCellStyle = DataGridViewCellStyle29
        Me.c01011BRIVIVEL220F010.HeaderText = "コード"
        Me.c01011BRIVIVEL220F010.Name = "c01011BRIVIVEL220F010"
        Me.c01011BRIVIVEL220F010.ReadOnly = True
        Me.c01011BRIVIVEL220F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c02011BRIVIVEL220F010
        '
        Me.c02011BRIVIVEL220F010.DataPropertyName = "REASON_NM"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c02011BRIVIVEL220F010.DefaultCellStyle = DataGridViewCellStyle32
        Me.c02011BRIVIVEL220F010.HeaderText = "理由"
        Me.c02011BRIVIVEL220F010.Name = "c02011BRIVIVEL220F010"
        Me.c02011BRIVIVEL220F010.ReadOnly = True
        Me.c02011BRIVIVEL220F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02011BRIVIVEL220F010.Width = 653
        '
        'lbl012BRIVIVEL220F010
        '
        Me.lbl012BRIVIVEL220F010.Location = New System.Drawing.Point(650, 438)
        Me.lbl012BRIVIVEL220F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl012BRIVIVEL220F010.Name = "lbl012BRIVIVEL220F010"
        Me.lbl012BRIVIVEL220F010.Size = New System.Drawing.Size(114, 15)
        Me.lbl012BRIVIVEL220F010.TabIndex = 3
        Me.lbl012BRIVIVEL220F010.Text = "0"
        Me.lbl012BRIVIVEL220F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl013BRIVIVEL220F010
        '
        Me.lbl013BRIVIVEL220F010.Location = New System.Drawing.Point(764, 438)
        Me.lbl013BRIVIVEL220F010.Name = "lbl013BRIVIVEL220F010"
        Me.lbl013BRIVIVEL220F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl013BRIVIVEL220F010.TabIndex = 4
        Me.lbl013BRIVIVEL220F010.Text = "件"
        '
        'BRIVIVEL220F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(807, 482)
        Me.Controls.Add(Me.lbl013BRIVIVEL220F010)
        Me.Controls.Add(Me.lbl012BRIVIVEL220F010)
        Me.Controls.Add(Me.dgv011BRIVIVEL220F010)
        Me.Controls.Add(Me.tab001BRIVIVEL220F010)
        Me.Name = "BRIVIVEL220F010"
        Me.Text = "バリアンス検索"
        Me.Title = "バ リ ア ン ス 検 索"
        Me.Controls.SetChildIndex(Me.tab001BRIVIVEL220F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.dgv011BRIVIVEL220F010, 0)
        Me.Controls.SetChildIndex(Me.lbl012BRIVIVEL220F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013BRIVIVEL220F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.tab001BRIVIVEL220F010.ResumeLayout(False)
        Me.tpg002BRIVIVEL220F010.ResumeLayout(False)
        CType(Me.dgv004BRIVIVEL220F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv003BRIVIVEL220F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg005BRIVIVEL220F010.ResumeLayout(False)
        Me.tpg005BRIVIVEL220F010.PerformLayout()
        CType(Me.dgv011BRIVIVEL220F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tab001BRIVIVEL220F010 As System.Windows.Forms.TabControl
    Friend WithEvents tpg002BRIVIVEL220F010 As System.Windows.Forms.TabPage
    Friend WithEvents dgv003BRIVIVEL220F010 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv004BRIVIVEL220F010 As System.Windows.Forms.DataGridView
    Friend WithEvents tpg005BRIVIVEL220F010 As System.Windows.Forms.TabPage
    Friend WithEvents chk006BRIVIVEL220F010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt007BRIVIVEL220F010 As TELREMEX.BT_TextBox
    Friend WithEvents chk008BRIVIVEL220F010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt009BRIVIVEL220F010 As TELREMEX.BT_TextBox
    Friend WithEvents btn010BRIVIVEL220F010 As System.Windows.Forms.Button
    Friend WithEvents dgv011BRIVIVEL220F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl012BRIVIVEL220F010 As System.Windows.Forms.Label
    Friend WithEvents lbl013BRIVIVEL220F010 As System.Windows.Forms.Label
    Friend WithEvents c01003BRIVIVEL220F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02003BRIVIVEL220F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01011BRIVIVEL220F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02011BRIVIVEL220F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01004BRIVIVEL220F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02004BRIVIVEL220F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
