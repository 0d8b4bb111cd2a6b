<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL010F010
    Inherits BRIVIVEL.BRIVIVEL000F010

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
        Me.cmb010BRIVIVEL010F010 = New TELREMEX.BT_MultiComboBox()
        Me.dte013BRIVIVEL010F010 = New TELREMEX.BT_Date()
        Me.btn014BRIVIVEL010F010 = New System.Windows.Forms.Button()
        Me.dgv015BRIVIVEL010F010 = New System.Windows.Forms.DataGridView()
        Me.c01015BRIVIVEL010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02015BRIVIVEL010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03015BRIVIVEL010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04015BRIVIVEL010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05015BRIVIVEL010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06015BRIVIVEL010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07015BRIVIVEL010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08015BRIVIVEL010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09015BRIVIVEL030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl016BRIVIVEL010F010 = New System.Windows.Forms.Label()
        Me.lbl017BRIVIVEL010F010 = New System.Windows.Forms.Label()
        Me.lbl011BRIVIVEL010F010 = New System.Windows.Forms.Label()
        Me.chk001BRIVIVEL010F010 = New TELREMEX.BT_CheckBox()
        Me.chk003BRIVIVEL010F010 = New TELREMEX.BT_CheckBox()
        Me.chk006BRIVIVEL010F010 = New TELREMEX.BT_CheckBox()
        Me.chk009BRIVIVEL010F010 = New TELREMEX.BT_CheckBox()
        Me.chk012BRIVIVEL010F010 = New TELREMEX.BT_CheckBox()
        Me.txt004BRIVIVEL010F010 = New TELREMEX.BT_TextBox()
        Me.txt007BRIVIVEL010F010 = New TELREMEX.BT_TextBox()
        Me.lik005BRIVIVEL010F010 = New TELREMEX.BT_Like()
        Me.lik008BRIVIVEL010F010 = New TELREMEX.BT_Like()
        Me.chk018BRIVIVEL010F010 = New TELREMEX.BT_CheckBox()
        Me.msk002BRIVIVEL010F010 = New TELREMEX.BT_Mask()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        CType(Me.dgv015BRIVIVEL010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(1089, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(998, 7)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002BRIVIVEL000F010.Text = "患 者 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(1181, 55)
        '
        'cmb010BRIVIVEL010F010
        '
        Me.cmb010BRIVIVEL010F010.ColWidths = New String() {"1", "2"}
        Me.cmb010BRIVIVEL010F010.DisplayMemberEx = ""
        Me.cmb010BRIVIVEL010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb010BRIVIVEL010F010.DropDownWidth = 37
        Me.cmb010BRIVIVEL010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb010BRIVIVEL010F010.FormattingEnabled = True
        Me.cmb010BRIVIVEL010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb010BRIVIVEL010F010.LinkControl = "lbl011BRIVIVEL010F010"
        Me.cmb010BRIVIVEL010F010.Location = New System.Drawing.Point(128, 165)
        Me.cmb010BRIVIVEL010F010.MaxLength = 1
        Me.cmb010BRIVIVEL010F010.Name = "cmb010BRIVIVEL010F010"
        Me.cmb010BRIVIVEL010F010.Size = New System.Drawing.Size(57, 23)
        Me.cmb010BRIVIVEL010F010.TabIndex = 10
        '
        'dte013BRIVIVEL010F010
        '
        Me.dte013BRIVIVEL010F010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Jpn_Style
        Me.dte013BRIVIVEL010F010.DateValue = New Date(CType(0, Long))
        Me.dte013BRIVIVEL010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte013BRIVIVEL010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte013BRIVIVEL010F010.Location = New System.Drawing.Point(128, 193)
        Me.dte013BRIVIVEL010F010.Name = "dte013BRIVIVEL010F010"
        Me.dte013BRIVIVEL010F010.Size = New System.Drawing.Size(103, 23)
        Me.dte013BRIVIVEL010F010.TabIndex = 12
        '
        'btn014BRIVIVEL010F010
        '
        Me.btn014BRIVIVEL010F010.Location = New System.Drawing.Point(550, 201)
        Me.btn014BRIVIVEL010F010.Name = "btn014BRIVIVEL010F010"
        Me.btn014BRIVIVEL010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn014BRIVIVEL010F010.TabIndex = 14
        Me.btn014BRIVIVEL010F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn014BRIVIVEL010F010.UseVisualStyleBackColor = True
        '
        'dgv015BRIVIVEL010F010
        '
        Me.dgv015BRIVIVEL010F010.AllowUserToAddRows = False
        Me.dgv015BRIVIVEL010F010.AllowUserToDeleteRows = False
        Me.dgv015BRIVIVEL010F010.AllowUserToResizeRows = False
        Me.dgv015BRIVIVEL010F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv015BRIVIVEL010F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01015BRIVIVEL010F010, Me.c02015BRIVIVEL010F010, Me.c03015BRIVIVEL010F010, Me.c04015BRIVIVEL010F010, Me.c05015BRIVIVEL010F010, Me.c06015BRIVIVEL010F010, Me.c07015BRIVIVEL010F010, Me.c08015BRIVIVEL010F010, Me.c09015BRIVIVEL030F010})
        Me.dgv015BRIVIVEL010F010.EnableHeadersVisualStyles = False
        Me.dgv015BRIVIVEL010F010.Location = New System.Drawing.Point(19, 247)
        Me.dgv015BRIVIVEL010F010.MultiSelect = False
        Me.dgv015BRIVIVEL010F010.Name = "dgv015BRIVIVEL010F010"
        Me.dgv015BRIVIVEL010F010.ReadOnly = True
        Me.dgv015BRIVIVEL010F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv015BRIVIVEL010F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv015BRIVIVEL010F010.RowTemplate.Height = 21
        Me.dgv015BRIVIVEL010F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv015BRIVIVEL010F010.Size = New System.Drawing.Size(1148, 290)
        Me.dgv015BRIVIVEL010F010.StandardTab = True
        Me.dgv015BRIVIVEL010F010.TabIndex = 0
        Me.dgv015BRIVIVEL010F010.TabStop = False
        '
        'c01015BRIVIVEL010F010
        '
        Me.c01015BRIVIVEL010F010.DataPropertyName = "PATIENT_NO"
        Me.c01015BRIVIVEL010F010.FillWeight = 90.0!
        Me.c01015BRIVIVEL010F010.HeaderText = "患者番号"
        Me.c01015BRIVIVEL010F010.Name = "c01015BRIVIVEL010F010"
        Me.c01015BRIVIVEL010F010.ReadOnly = True
        Me.c01015BRIVIVEL010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c01015BRIVIVEL010F010.ToolTipText = "患者番号"
        Me.c01015BRIVIVEL010F010.Width = 90
        '
        'c02015BRIVIVEL010F010
        '
        Me.c02015BRIVIVEL010F010.DataPropertyName = "BYOREKI_NO"
        Me.c02015BRIVIVEL010F010.FillWeight = 90.0!
        Me.c02015BRIVIVEL010F010.HeaderText = "物番号"
        Me.c02015BRIVIVEL010F010.Name = "c02015BRIVIVEL010F010"
        Me.c02015BRIVIVEL010F010.ReadOnly = True
        Me.c02015BRIVIVEL010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02015BRIVIVEL010F010.ToolTipText = "物番号"
        Me.c02015BRIVIVEL010F010.Visible = False
        Me.c02015BRIVIVEL010F010.Width = 90
        '
        'c03015BRIVIVEL010F010
        '
        Me.c03015BRIVIVEL010F010.DataPropertyName = "PATIENT_NM"
        Me.c03015BRIVIVEL010F010.FillWeight = 170.0!
        Me.c03015BRIVIVEL010F010.HeaderText = "氏名"
        Me.c03015BRIVIVEL010F010.Name = "c03015BRIVIVEL010F010"
        Me.c03015BRIVIVEL010F010.ReadOnly = True
        Me.c03015BRIVIVEL010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03015BRIVIVEL010F010.ToolTipText = "氏名"
        Me.c03015BRIVIVEL010F010.Width = 170
        '
        'c04015BRIVIVEL010F010
        '
        Me.c04015BRIVIVEL010F010.DataPropertyName = "PATIENT_KNM"
        Me.c04015BRIVIVEL010F010.FillWeight = 250.0!
        Me.c04015BRIVIVEL010F010.HeaderText = "氏名カナ"
        Me.c04015BRIVIVEL010F010.Name = "c04015BRIVIVEL010F010"
        Me.c04015BRIVIVEL010F010.ReadOnly = True
        Me.c04015BRIVIVEL010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04015BRIVIVEL010F010.ToolTipText = "氏名カナ"
        Me.c04015BRIVIVEL010F010.Width = 250
        '
        'c05015BRIVIVEL010F010
        '
        Me.c05015BRIVIVEL010F010.DataPropertyName = "GENDER_NM"
        Me.c05015BRIVIVEL010F010.FillWeight = 30.0!
        Me.c05015BRIVIVEL010F010.HeaderText = "性"
        Me.c05015BRIVIVEL010F010.Name = "c05015BRIVIVEL010F010"
        Me.c05015BRIVIVEL010F010.ReadOnly = True
        Me.c05015BRIVIVEL010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05015BRIVIVEL010F010.ToolTipText = "性別"
        Me.c05015BRIVIVEL010F010.Width = 30
        '
        'c06015BRIVIVEL010F010
        '
        Me.c06015BRIVIVEL010F010.DataPropertyName = "BIRTH_DT_STR"
        Me.c06015BRIVIVEL010F010.FillWeight = 90.0!
        Me.c06015BRIVIVEL010F010.HeaderText = "生年月日"
        Me.c06015BRIVIVEL010F010.Name = "c06015BRIVIVEL010F010"
        Me.c06015BRIVIVEL010F010.ReadOnly = True
        Me.c06015BRIVIVEL010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06015BRIVIVEL010F010.ToolTipText = "生年月日"
        Me.c06015BRIVIVEL010F010.Width = 90
        '
        'c07015BRIVIVEL010F010
        '
        Me.c07015BRIVIVEL010F010.DataPropertyName = "PREVIOUS1_NM"
        Me.c07015BRIVIVEL010F010.FillWeight = 170.0!
        Me.c07015BRIVIVEL010F010.HeaderText = "旧姓１"
        Me.c07015BRIVIVEL010F010.Name = "c07015BRIVIVEL010F010"
        Me.c07015BRIVIVEL010F010.ReadOnly = True
        Me.c07015BRIVIVEL010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07015BRIVIVEL010F010.ToolTipText = "旧姓１"
        Me.c07015BRIVIVEL010F010.Width = 170
        '
        'c08015BRIVIVEL010F010
        '
        Me.c08015BRIVIVEL010F010.DataPropertyName = "PREVIOUS2_NM"
        Me.c08015BRIVIVEL010F010.FillWeight = 170.0!
        Me.c08015BRIVIVEL010F010.HeaderText = "旧姓２"
        Me.c08015BRIVIVEL010F010.Name = "c08015BRIVIVEL010F010"
        Me.c08015BRIVIVEL010F010.ReadOnly = True
        Me.c08015BRIVIVEL010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08015BRIVIVEL010F010.ToolTipText = "旧姓２"
        Me.c08015BRIVIVEL010F010.Width = 170
        '
        'c09015BRIVIVEL030F010
        '
        Me.c09015BRIVIVEL030F010.DataPropertyName = "DEATH_LCT_RNM"
        Me.c09015BRIVIVEL030F010.FillWeight = 65.0!
        Me.c09015BRIVIVEL030F010.HeaderText = "死亡"
        Me.c09015BRIVIVEL030F010.Name = "c09015BRIVIVEL030F010"
        Me.c09015BRIVIVEL030F010.ReadOnly = True
        Me.c09015BRIVIVEL030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09015BRIVIVEL030F010.ToolTipText = "死亡場所"
        Me.c09015BRIVIVEL030F010.Width = 65
        '
        'lbl016BRIVIVEL010F010
        '
        Me.lbl016BRIVIVEL010F010.Location = New System.Drawing.Point(1012, 539)
        Me.lbl016BRIVIVEL010F010.Name = "lbl016BRIVIVEL010F010"
        Me.lbl016BRIVIVEL010F010.Size = New System.Drawing.Size(134, 15)
        Me.lbl016BRIVIVEL010F010.TabIndex = 24
        Me.lbl016BRIVIVEL010F010.Text = "0"
        Me.lbl016BRIVIVEL010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl017BRIVIVEL010F010
        '
        Me.lbl017BRIVIVEL010F010.Location = New System.Drawing.Point(1146, 539)
        Me.lbl017BRIVIVEL010F010.Name = "lbl017BRIVIVEL010F010"
        Me.lbl017BRIVIVEL010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl017BRIVIVEL010F010.TabIndex = 0
        Me.lbl017BRIVIVEL010F010.Text = "件"
        '
        'lbl011BRIVIVEL010F010
        '
        Me.lbl011BRIVIVEL010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011BRIVIVEL010F010.Location = New System.Drawing.Point(188, 166)
        Me.lbl011BRIVIVEL010F010.Name = "lbl011BRIVIVEL010F010"
        Me.lbl011BRIVIVEL010F010.Size = New System.Drawing.Size(62, 20)
        Me.lbl011BRIVIVEL010F010.TabIndex = 0
        Me.lbl011BRIVIVEL010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk001BRIVIVEL010F010
        '
        Me.chk001BRIVIVEL010F010.LinkControls = New String() {"msk002BRIVIVEL010F010"}
        Me.chk001BRIVIVEL010F010.Location = New System.Drawing.Point(29, 81)
        Me.chk001BRIVIVEL010F010.Name = "chk001BRIVIVEL010F010"
        Me.chk001BRIVIVEL010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk001BRIVIVEL010F010.TabIndex = 1
        Me.chk001BRIVIVEL010F010.Text = "物番号"
        Me.chk001BRIVIVEL010F010.UseVisualStyleBackColor = True
        '
        'chk003BRIVIVEL010F010
        '
        Me.chk003BRIVIVEL010F010.LinkControls = New String() {"txt004BRIVIVEL010F010", "lik005BRIVIVEL010F010"}
        Me.chk003BRIVIVEL010F010.Location = New System.Drawing.Point(29, 110)
        Me.chk003BRIVIVEL010F010.Name = "chk003BRIVIVEL010F010"
        Me.chk003BRIVIVEL010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk003BRIVIVEL010F010.TabIndex = 3
        Me.chk003BRIVIVEL010F010.Text = "氏名"
        Me.chk003BRIVIVEL010F010.UseVisualStyleBackColor = True
        '
        'chk006BRIVIVEL010F010
        '
        Me.chk006BRIVIVEL010F010.LinkControls = New String() {"txt007BRIVIVEL010F010", "lik008BRIVIVEL010F010"}
        Me.chk006BRIVIVEL010F010.Location = New System.Drawing.Point(29, 138)
        Me.chk006BRIVIVEL010F010.Name = "chk006BRIVIVEL010F010"
        Me.chk006BRIVIVEL010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk006BRIVIVEL010F010.TabIndex = 6
        Me.chk006BRIVIVEL010F010.Text = "氏名カナ"
        Me.chk006BRIVIVEL010F010.UseVisualStyleBackColor = True
        '
        'chk009BRIVIVEL010F010
        '
        Me.chk009BRIVIVEL010F010.LinkControls = New String() {"cmb010BRIVIVEL010F010"}
        Me.chk009BRIVIVEL010F010.Location = New System.Drawing.Point(29, 167)
        Me.chk009BRIVIVEL010F010.Name = "chk009BRIVIVEL010F010"
        Me.chk009BRIVIVEL010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk009BRIVIVEL010F010.TabIndex = 9
        Me.chk009BRIVIVEL010F010.Text = "性別"
        Me.chk009BRIVIVEL010F010.UseVisualStyleBackColor = True
        '
        'chk012BRIVIVEL010F010
        '
        Me.chk012BRIVIVEL010F010.LinkControls = New String() {"dte013BRIVIVEL010F010"}
        Me.chk012BRIVIVEL010F010.Location = New System.Drawing.Point(29, 196)
        Me.chk012BRIVIVEL010F010.Name = "chk012BRIVIVEL010F010"
        Me.chk012BRIVIVEL010F010.Size = New System.Drawing.Size(90, 19)
        Me.chk012BRIVIVEL010F010.TabIndex = 11
        Me.chk012BRIVIVEL010F010.Text = "生年月日"
        Me.chk012BRIVIVEL010F010.UseVisualStyleBackColor = True
        '
        'txt004BRIVIVEL010F010
        '
        Me.txt004BRIVIVEL010F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt004BRIVIVEL010F010.Location = New System.Drawing.Point(128, 107)
        Me.txt004BRIVIVEL010F010.MaxLength = 20
        Me.txt004BRIVIVEL010F010.Name = "txt004BRIVIVEL010F010"
        Me.txt004BRIVIVEL010F010.Size = New System.Drawing.Size(199, 22)
        Me.txt004BRIVIVEL010F010.TabIndex = 4
        '
        'txt007BRIVIVEL010F010
        '
        Me.txt007BRIVIVEL010F010.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt007BRIVIVEL010F010.Location = New System.Drawing.Point(128, 136)
        Me.txt007BRIVIVEL010F010.MaxLength = 30
        Me.txt007BRIVIVEL010F010.Name = "txt007BRIVIVEL010F010"
        Me.txt007BRIVIVEL010F010.Size = New System.Drawing.Size(199, 22)
        Me.txt007BRIVIVEL010F010.TabIndex = 7
        '
        'lik005BRIVIVEL010F010
        '
        Me.lik005BRIVIVEL010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik005BRIVIVEL010F010.LinkNextFocusControl = "txt004BRIVIVEL010F010"
        Me.lik005BRIVIVEL010F010.Location = New System.Drawing.Point(331, 107)
        Me.lik005BRIVIVEL010F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik005BRIVIVEL010F010.Name = "lik005BRIVIVEL010F010"
        Me.lik005BRIVIVEL010F010.Size = New System.Drawing.Size(193, 22)
        Me.lik005BRIVIVEL010F010.TabIndex = 5
        '
        'lik008BRIVIVEL010F010
        '
        Me.lik008BRIVIVEL010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik008BRIVIVEL010F010.LinkNextFocusControl = "txt007BRIVIVEL010F010"
        Me.lik008BRIVIVEL010F010.Location = New System.Drawing.Point(331, 136)
        Me.lik008BRIVIVEL010F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik008BRIVIVEL010F010.Name = "lik008BRIVIVEL010F010"
        Me.lik008BRIVIVEL010F010.Size = New System.Drawing.Size(193, 22)
        Me.lik008BRIVIVEL010F010.TabIndex = 8
        '
        'chk018BRIVIVEL010F010
        '
        Me.chk018BRIVIVEL010F010.LinkControls = New String() {"dte021BRIVIVEL010F010"}
        Me.chk018BRIVIVEL010F010.Location = New System.Drawing.Point(664, 213)
        Me.chk018BRIVIVEL010F010.Name = "chk018BRIVIVEL010F010"
        Me.chk018BRIVIVEL010F010.Size = New System.Drawing.Size(186, 19)
        Me.chk018BRIVIVEL010F010.TabIndex = 13
        Me.chk018BRIVIVEL010F010.Text = "物番号を表示する"
        Me.chk018BRIVIVEL010F010.UseVisualStyleBackColor = True
        '
        'msk002BRIVIVEL010F010
        '
        Me.msk002BRIVIVEL010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk002BRIVIVEL010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk002BRIVIVEL010F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk002BRIVIVEL010F010.Location = New System.Drawing.Point(128, 78)
        Me.msk002BRIVIVEL010F010.Mask = "CCCCCCCCCC"
        Me.msk002BRIVIVEL010F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk002BRIVIVEL010F010.Name = "msk002BRIVIVEL010F010"
        Me.msk002BRIVIVEL010F010.Size = New System.Drawing.Size(87, 22)
        Me.msk002BRIVIVEL010F010.TabIndex = 2
        '
        'BRIVIVEL010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1181, 580)
        Me.Controls.Add(Me.msk002BRIVIVEL010F010)
        Me.Controls.Add(Me.lik008BRIVIVEL010F010)
        Me.Controls.Add(Me.lik005BRIVIVEL010F010)
        Me.Controls.Add(Me.chk018BRIVIVEL010F010)
        Me.Controls.Add(Me.cmb010BRIVIVEL010F010)
        Me.Controls.Add(Me.chk003BRIVIVEL010F010)
        Me.Controls.Add(Me.txt007BRIVIVEL010F010)
        Me.Controls.Add(Me.dte013BRIVIVEL010F010)
        Me.Controls.Add(Me.txt004BRIVIVEL010F010)
        Me.Controls.Add(Me.lbl011BRIVIVEL010F010)
        Me.Controls.Add(Me.chk012BRIVIVEL010F010)
        Me.Controls.Add(Me.chk006BRIVIVEL010F010)
        Me.Controls.Add(Me.lbl017BRIVIVEL010F010)
        Me.Controls.Add(Me.chk001BRIVIVEL010F010)
        Me.Controls.Add(Me.chk009BRIVIVEL010F010)
        Me.Controls.Add(Me.dgv015BRIVIVEL010F010)
        Me.Controls.Add(Me.btn014BRIVIVEL010F010)
        Me.Controls.Add(Me.lbl016BRIVIVEL010F010)
        Me.Name = "BRIVIVEL010F010"
        Me.Text = "患者検索"
        Me.Title = "患 者 検 索"
        Me.Controls.SetChildIndex(Me.lbl016BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.btn014BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.dgv015BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.chk009BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.chk001BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl017BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.chk006BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.chk012BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.txt004BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.dte013BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.txt007BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.chk003BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.cmb010BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.chk018BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.lik005BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.lik008BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.msk002BRIVIVEL010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        CType(Me.dgv015BRIVIVEL010F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents cmb010BRIVIVEL010F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents dte013BRIVIVEL010F010 As TELREMEX.BT_Date
    Private WithEvents btn014BRIVIVEL010F010 As System.Windows.Forms.Button
    Private WithEvents dgv015BRIVIVEL010F010 As System.Windows.Forms.DataGridView
    Private WithEvents chk001BRIVIVEL010F010 As TELREMEX.BT_CheckBox
    Private WithEvents chk003BRIVIVEL010F010 As TELREMEX.BT_CheckBox
    Private WithEvents chk006BRIVIVEL010F010 As TELREMEX.BT_CheckBox
    Private WithEvents chk009BRIVIVEL010F010 As TELREMEX.BT_CheckBox
    Private WithEvents chk012BRIVIVEL010F010 As TELREMEX.BT_CheckBox
    Private WithEvents txt004BRIVIVEL010F010 As TELREMEX.BT_TextBox
    Private WithEvents txt007BRIVIVEL010F010 As TELREMEX.BT_TextBox
    Private WithEvents lik005BRIVIVEL010F010 As TELREMEX.BT_Like
    Private WithEvents lik008BRIVIVEL010F010 As TELREMEX.BT_Like
    Private WithEvents chk018BRIVIVEL010F010 As TELREMEX.BT_CheckBox
    Private WithEvents msk002BRIVIVEL010F010 As TELREMEX.BT_Mask
    Friend WithEvents c01015BRIVIVEL010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02015BRIVIVEL010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03015BRIVIVEL010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04015BRIVIVEL010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05015BRIVIVEL010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06015BRIVIVEL010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07015BRIVIVEL010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08015BRIVIVEL010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09015BRIVIVEL030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lbl016BRIVIVEL010F010 As System.Windows.Forms.Label
    Private WithEvents lbl017BRIVIVEL010F010 As System.Windows.Forms.Label
    Private WithEvents lbl011BRIVIVEL010F010 As System.Windows.Forms.Label
End Class
