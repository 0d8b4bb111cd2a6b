<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL260F010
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
        Me.cmb006BRIVIVEL260F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl011BRIVIVEL260F010 = New System.Windows.Forms.Label
        Me.dgv020BRIVIVEL260F010 = New System.Windows.Forms.DataGridView
        Me.c01020BRIVIVEL260F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02020BRIVIVEL260F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DEPT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03020BRIVIVEL260F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04020BRIVIVEL260F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05020BRIVIVEL260F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dte018BRIVIVEL260F010 = New TELREMEX.BT_Date
        Me.lbl015BRIVIVEL260F010 = New System.Windows.Forms.Label
        Me.lbl016BRIVIVEL260F010 = New System.Windows.Forms.Label
        Me.dte019BRIVIVEL260F010 = New TELREMEX.BT_Date
        Me.lbl014BRIVIVEL260F010 = New System.Windows.Forms.Label
        Me.dte017BRIVIVEL260F010 = New TELREMEX.BT_Date
        Me.btn001BRIVIVEL260F010 = New System.Windows.Forms.Button
        Me.lbl013BRIVIVEL260F010 = New System.Windows.Forms.Label
        Me.lbl012BRIVIVEL260F010 = New System.Windows.Forms.Label
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        CType(Me.dgv020BRIVIVEL260F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(485, 2)
        Me.btn005BRIVIVEL000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn005BRIVIVEL000F010.Text = "閉じる(F12)"
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(367, 2)
        Me.btn004BRIVIVEL000F010.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.btn004BRIVIVEL000F010.Size = New System.Drawing.Size(115, 30)
        Me.btn004BRIVIVEL000F010.Text = "確定(F7)"
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002BRIVIVEL000F010.Location = New System.Drawing.Point(12, 3)
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(216, 26)
        Me.lbl002BRIVIVEL000F010.Text = "科 別 受 診 情 報"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn001BRIVIVEL260F010)
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(606, 35)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn001BRIVIVEL260F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
        '
        'cmb006BRIVIVEL260F010
        '
        Me.cmb006BRIVIVEL260F010.ColWidths = New String() {"2", "16"}
        Me.cmb006BRIVIVEL260F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_DEPT
        Me.cmb006BRIVIVEL260F010.DisplayMember = "DEPT_CD"
        Me.cmb006BRIVIVEL260F010.DisplayMemberEx = "DEPT_NM"
        Me.cmb006BRIVIVEL260F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb006BRIVIVEL260F010.DropDownWidth = 160
        Me.cmb006BRIVIVEL260F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb006BRIVIVEL260F010.LinkControl = "lbl011BRIVIVEL260F010"
        Me.cmb006BRIVIVEL260F010.Location = New System.Drawing.Point(148, 64)
        Me.cmb006BRIVIVEL260F010.MaxLength = 9
        Me.cmb006BRIVIVEL260F010.Name = "cmb006BRIVIVEL260F010"
        Me.cmb006BRIVIVEL260F010.Size = New System.Drawing.Size(61, 23)
        Me.cmb006BRIVIVEL260F010.TabIndex = 6
        Me.cmb006BRIVIVEL260F010.ValueMember = "DEPT_CD"
        '
        'lbl011BRIVIVEL260F010
        '
        Me.lbl011BRIVIVEL260F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011BRIVIVEL260F010.Location = New System.Drawing.Point(212, 65)
        Me.lbl011BRIVIVEL260F010.Name = "lbl011BRIVIVEL260F010"
        Me.lbl011BRIVIVEL260F010.Size = New System.Drawing.Size(247, 20)
        Me.lbl011BRIVIVEL260F010.TabIndex = 7
        Me.lbl011BRIVIVEL260F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgv020BRIVIVEL260F010
        '
        Me.dgv020BRIVIVEL260F010.AllowUserToAddRows = False
        Me.dgv020BRIVIVEL260F010.AllowUserToDeleteRows = False
        Me.dgv020BRIVIVEL260F010.AllowUserToResizeColumns = False
        Me.dgv020BRIVIVEL260F010.AllowUserToResizeRows = False
        Me.dgv020BRIVIVEL260F010.ColumnHeadersHeight = 21
        Me.dgv020BRIVIVEL260F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv020BRIVIVEL260F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01020BRIVIVEL260F010, Me.c02020BRIVIVEL260F010, Me.DEPT_NAME, Me.c03020BRIVIVEL260F010, Me.c04020BRIVIVEL260F010, Me.c05020BRIVIVEL260F010})
        Me.dgv020BRIVIVEL260F010.EnableHeadersVisualStyles = False
        Me.dgv020BRIVIVEL260F010.Location = New System.Drawing.Point(46, 219)
        Me.dgv020BRIVIVEL260F010.MultiSelect = False
        Me.dgv020BRIVIVEL260F010.Name = "dgv020BRIVIVEL260F010"
        Me.dgv020BRIVIVEL260F010.ReadOnly = True
        Me.dgv020BRIVIVEL260F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv020BRIVIVEL260F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv020BRIVIVEL260F010.RowTemplate.Height = 21
        Me.dgv020BRIVIVEL260F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv020BRIVIVEL260F010.Size = New System.Drawing.Size(525, 266)
        Me.dgv020BRIVIVEL260F010.StandardTab = True
        Me.dgv020BRIVIVEL260F010.TabIndex = 11
        Me.dgv020BRIVIVEL260F010.TabStop = False
        '
        'c01020BRIVIVEL260F010
        '
        Me.c01020BRIVIVEL260F010.DataPropertyName = "PATIENT_NO"
        Me.c01020BRIVIVEL260F010.FillWeight = 95.0!
        Me.c01020BRIVIVEL260F010.HeaderText = "コード"
        Me.c01020BRIVIVEL260F010.Name = "c01020BRIVIVEL260F010"
        Me.c01020BRIVIVEL260F010.ReadOnly = True
        Me.c01020BRIVIVEL260F010.ToolTipText = "患者番号"
        Me.c01020BRIVIVEL260F010.Visible = False
        Me.c01020BRIVIVEL260F010.Width = 95
        '
        'c02020BRIVIVEL260F010
        '
        Me.c02020BRIVIVEL260F010.DataPropertyName = "DEPT_CD"
        Me.c02020BRIVIVEL260F010.FillWeight = 65.0!
        Me.c02020BRIVIVEL260F010.HeaderText = "コード"
        Me.c02020BRIVIVEL260F010.Name = "c02020BRIVIVEL260F010"
        Me.c02020BRIVIVEL260F010.ReadOnly = True
        Me.c02020BRIVIVEL260F010.ToolTipText = "コード"
        Me.c02020BRIVIVEL260F010.Width = 65
        '
        'DEPT_NAME
        '
        Me.DEPT_NAME.DataPropertyName = "DEPT_NM"
        Me.DEPT_NAME.FillWeight = 130.0!
        Me.DEPT_NAME.HeaderText = "診療科"
        Me.DEPT_NAME.Name = "DEPT_NAME"
        Me.DEPT_NAME.ReadOnly = True
        Me.DEPT_NAME.ToolTipText = "診療科"
        Me.DEPT_NAME.Width = 130
        '
        'c03020BRIVIVEL260F010
        '
        Me.c03020BRIVIVEL260F010.DataPropertyName = "FIRSTHSPVST_DT"
        Me.c03020BRIVIVEL260F010.HeaderText = "初回来院日"
        Me.c03020BRIVIVEL260F010.Name = "c03020BRIVIVEL260F010"
        Me.c03020BRIVIVEL260F010.ReadOnly = True
        Me.c03020BRIVIVEL260F010.ToolTipText = "初回来院日"
        '
        'c04020BRIVIVEL260F010
        '
        Me.c04020BRIVIVEL260F010.DataPropertyName = "SECOND_LASTHSPVST_DT"
        Me.c04020BRIVIVEL260F010.HeaderText = "前々回来院日"
        Me.c04020BRIVIVEL260F010.Name = "c04020BRIVIVEL260F010"
        Me.c04020BRIVIVEL260F010.ReadOnly = True
        Me.c04020BRIVIVEL260F010.ToolTipText = "前々回来院日"
        Me.c04020BRIVIVEL260F010.Width = 110
        '
        'c05020BRIVIVEL260F010
        '
        Me.c05020BRIVIVEL260F010.DataPropertyName = "FINALHSPVST_DT"
        Me.c05020BRIVIVEL260F010.HeaderText = "最終来院日"
        Me.c05020BRIVIVEL260F010.Name = "c05020BRIVIVEL260F010"
        Me.c05020BRIVIVEL260F010.ReadOnly = True
        Me.c05020BRIVIVEL260F010.ToolTipText = "最終来院日"
        '
        'dte018BRIVIVEL260F010
        '
        Me.dte018BRIVIVEL260F010.DateValue = New Date(CType(0, Long))
        Me.dte018BRIVIVEL260F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte018BRIVIVEL260F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte018BRIVIVEL260F010.Location = New System.Drawing.Point(200, 143)
        Me.dte018BRIVIVEL260F010.Name = "dte018BRIVIVEL260F010"
        Me.dte018BRIVIVEL260F010.Size = New System.Drawing.Size(111, 23)
        Me.dte018BRIVIVEL260F010.TabIndex = 8
        '
        'lbl015BRIVIVEL260F010
        '
        Me.lbl015BRIVIVEL260F010.Location = New System.Drawing.Point(93, 147)
        Me.lbl015BRIVIVEL260F010.Name = "lbl015BRIVIVEL260F010"
        Me.lbl015BRIVIVEL260F010.Size = New System.Drawing.Size(116, 19)
        Me.lbl015BRIVIVEL260F010.TabIndex = 15
        Me.lbl015BRIVIVEL260F010.Text = "前々回来院日"
        '
        'lbl016BRIVIVEL260F010
        '
        Me.lbl016BRIVIVEL260F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl016BRIVIVEL260F010.Location = New System.Drawing.Point(93, 176)
        Me.lbl016BRIVIVEL260F010.Name = "lbl016BRIVIVEL260F010"
        Me.lbl016BRIVIVEL260F010.Size = New System.Drawing.Size(101, 15)
        Me.lbl016BRIVIVEL260F010.TabIndex = 17
        Me.lbl016BRIVIVEL260F010.Text = "最終来院日"
        '
        'dte019BRIVIVEL260F010
        '
        Me.dte019BRIVIVEL260F010.DateValue = New Date(CType(0, Long))
        Me.dte019BRIVIVEL260F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte019BRIVIVEL260F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte019BRIVIVEL260F010.Location = New System.Drawing.Point(200, 172)
        Me.dte019BRIVIVEL260F010.Name = "dte019BRIVIVEL260F010"
        Me.dte019BRIVIVEL260F010.Size = New System.Drawing.Size(111, 23)
        Me.dte019BRIVIVEL260F010.TabIndex = 9
        '
        'lbl014BRIVIVEL260F010
        '
        Me.lbl014BRIVIVEL260F010.Location = New System.Drawing.Point(93, 118)
        Me.lbl014BRIVIVEL260F010.Name = "lbl014BRIVIVEL260F010"
        Me.lbl014BRIVIVEL260F010.Size = New System.Drawing.Size(101, 15)
        Me.lbl014BRIVIVEL260F010.TabIndex = 19
        Me.lbl014BRIVIVEL260F010.Text = "初回来院日"
        '
        'dte017BRIVIVEL260F010
        '
        Me.dte017BRIVIVEL260F010.DateValue = New Date(CType(0, Long))
        Me.dte017BRIVIVEL260F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte017BRIVIVEL260F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte017BRIVIVEL260F010.Location = New System.Drawing.Point(200, 114)
        Me.dte017BRIVIVEL260F010.Name = "dte017BRIVIVEL260F010"
        Me.dte017BRIVIVEL260F010.Size = New System.Drawing.Size(111, 23)
        Me.dte017BRIVIVEL260F010.TabIndex = 7
        '
        'btn001BRIVIVEL260F010
        '
        Me.btn001BRIVIVEL260F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001BRIVIVEL260F010.Location = New System.Drawing.Point(249, 2)
        Me.btn001BRIVIVEL260F010.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.btn001BRIVIVEL260F010.Name = "btn001BRIVIVEL260F010"
        Me.btn001BRIVIVEL260F010.Size = New System.Drawing.Size(115, 30)
        Me.btn001BRIVIVEL260F010.TabIndex = 20
        Me.btn001BRIVIVEL260F010.TabStop = False
        Me.btn001BRIVIVEL260F010.Text = "削除(F5)"
        Me.btn001BRIVIVEL260F010.UseVisualStyleBackColor = True
        '
        'lbl013BRIVIVEL260F010
        '
        Me.lbl013BRIVIVEL260F010.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbl013BRIVIVEL260F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl013BRIVIVEL260F010.Location = New System.Drawing.Point(93, 68)
        Me.lbl013BRIVIVEL260F010.Name = "lbl013BRIVIVEL260F010"
        Me.lbl013BRIVIVEL260F010.Size = New System.Drawing.Size(65, 15)
        Me.lbl013BRIVIVEL260F010.TabIndex = 20
        Me.lbl013BRIVIVEL260F010.Text = "診療科"
        '
        'lbl012BRIVIVEL260F010
        '
        Me.lbl012BRIVIVEL260F010.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl012BRIVIVEL260F010.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbl012BRIVIVEL260F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl012BRIVIVEL260F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl012BRIVIVEL260F010.Location = New System.Drawing.Point(82, 61)
        Me.lbl012BRIVIVEL260F010.Name = "lbl012BRIVIVEL260F010"
        Me.lbl012BRIVIVEL260F010.Size = New System.Drawing.Size(386, 30)
        Me.lbl012BRIVIVEL260F010.TabIndex = 21
        '
        'BRIVIVEL260F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(606, 542)
        Me.Controls.Add(Me.dte018BRIVIVEL260F010)
        Me.Controls.Add(Me.cmb006BRIVIVEL260F010)
        Me.Controls.Add(Me.lbl013BRIVIVEL260F010)
        Me.Controls.Add(Me.lbl014BRIVIVEL260F010)
        Me.Controls.Add(Me.dte017BRIVIVEL260F010)
        Me.Controls.Add(Me.lbl016BRIVIVEL260F010)
        Me.Controls.Add(Me.dte019BRIVIVEL260F010)
        Me.Controls.Add(Me.lbl015BRIVIVEL260F010)
        Me.Controls.Add(Me.dgv020BRIVIVEL260F010)
        Me.Controls.Add(Me.lbl011BRIVIVEL260F010)
        Me.Controls.Add(Me.lbl012BRIVIVEL260F010)
        Me.Name = "BRIVIVEL260F010"
        Me.Text = "科別受診情報"
        Me.Title = "科 別 受 診 情 報"
        Me.Controls.SetChildIndex(Me.lbl012BRIVIVEL260F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011BRIVIVEL260F010, 0)
        Me.Controls.SetChildIndex(Me.dgv020BRIVIVEL260F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015BRIVIVEL260F010, 0)
        Me.Controls.SetChildIndex(Me.dte019BRIVIVEL260F010, 0)
        Me.Controls.SetChildIndex(Me.lbl016BRIVIVEL260F010, 0)
        Me.Controls.SetChildIndex(Me.dte017BRIVIVEL260F010, 0)
        Me.Controls.SetChildIndex(Me.lbl014BRIVIVEL260F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013BRIVIVEL260F010, 0)
        Me.Controls.SetChildIndex(Me.cmb006BRIVIVEL260F010, 0)
        Me.Controls.SetChildIndex(Me.dte018BRIVIVEL260F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        CType(Me.dgv020BRIVIVEL260F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl011BRIVIVEL260F010 As System.Windows.Forms.Label
    Friend WithEvents dgv020BRIVIVEL260F010 As System.Windows.Forms.DataGridView
    Private WithEvents dte018BRIVIVEL260F010 As TELREMEX.BT_Date
    Private WithEvents lbl015BRIVIVEL260F010 As System.Windows.Forms.Label
    Private WithEvents lbl016BRIVIVEL260F010 As System.Windows.Forms.Label
    Private WithEvents dte019BRIVIVEL260F010 As TELREMEX.BT_Date
    Private WithEvents lbl014BRIVIVEL260F010 As System.Windows.Forms.Label
    Private WithEvents dte017BRIVIVEL260F010 As TELREMEX.BT_Date
    Friend WithEvents btn001BRIVIVEL260F010 As System.Windows.Forms.Button
    Private WithEvents lbl013BRIVIVEL260F010 As System.Windows.Forms.Label
    Friend WithEvents lbl012BRIVIVEL260F010 As System.Windows.Forms.Label
    Public WithEvents cmb006BRIVIVEL260F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents c01020BRIVIVEL260F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02020BRIVIVEL260F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DEPT_NAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03020BRIVIVEL260F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04020BRIVIVEL260F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05020BRIVIVEL260F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
