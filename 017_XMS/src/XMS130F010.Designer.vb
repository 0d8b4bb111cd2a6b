<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XMS130F010
    Inherits XMS.XMS000F010

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn001XMS130F010 = New System.Windows.Forms.Button()
        Me.lbl002XMS130F010 = New System.Windows.Forms.Label()
        Me.txt003XMS130F010 = New TELREMEX.BT_TextBox()
        Me.lbl004XMS130F010 = New System.Windows.Forms.Label()
        Me.txt005XMS130F010 = New TELREMEX.BT_TextBox()
        Me.btn006XMS130F010 = New System.Windows.Forms.Button()
        Me.cmb007XMS130F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl008XMS130F010 = New System.Windows.Forms.Label()
        Me.btn009XMS130F010 = New System.Windows.Forms.Button()
        Me.msk010XMS130F010 = New TELREMEX.BT_Mask()
        Me.lbl011XMS130F010 = New System.Windows.Forms.Label()
        Me.cmb012XMS130F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl013XMS130F010 = New System.Windows.Forms.Label()
        Me.lbl014XMS130F010 = New System.Windows.Forms.Label()
        Me.txt015XMS130F010 = New TELREMEX.BT_TextBox()
        Me.lbl016XMS130F010 = New System.Windows.Forms.Label()
        Me.txt017XMS130F010 = New TELREMEX.BT_TextBox()
        Me.lbl018XMS130F010 = New System.Windows.Forms.Label()
        Me.num019XMS130F010 = New TELREMEX.BT_Number()
        Me.lbl020XMS130F010 = New System.Windows.Forms.Label()
        Me.btn021XMS130F010 = New System.Windows.Forms.Button()
        Me.btn022XMS130F010 = New System.Windows.Forms.Button()
        Me.dgv023XMS130F010 = New System.Windows.Forms.DataGridView()
        Me.c01023XMS130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02023XMS130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03023XMS130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04023XMS130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05023XMS130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06023XMS130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07023XMS130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08023XMS130F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl024XMS130F010 = New System.Windows.Forms.Label()
        Me.lbl025XMS130F010 = New System.Windows.Forms.Label()
        Me.grp026XMS130F010 = New System.Windows.Forms.GroupBox()
        Me.txt028XMS130F010 = New TELREMEX.BT_TextBox()
        Me.lbl027XMS130F010 = New System.Windows.Forms.Label()
        Me.pnl001XMS000F010.SuspendLayout()
        CType(Me.dgv023XMS130F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp026XMS130F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.Location = New System.Drawing.Point(556, 7)
        Me.btn004XMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn004XMS000F010.TabIndex = 0
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.Location = New System.Drawing.Point(920, 7)
        Me.btn008XMS000F010.TabIndex = 0
        '
        'btn007XMS000F010
        '
        Me.btn007XMS000F010.Location = New System.Drawing.Point(829, 7)
        Me.btn007XMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn007XMS000F010.TabIndex = 0
        Me.btn007XMS000F010.Visible = False
        '
        'btn006XMS000F010
        '
        Me.btn006XMS000F010.Location = New System.Drawing.Point(738, 7)
        Me.btn006XMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn006XMS000F010.TabIndex = 0
        '
        'btn005XMS000F010
        '
        Me.btn005XMS000F010.Location = New System.Drawing.Point(647, 7)
        Me.btn005XMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn005XMS000F010.TabIndex = 0
        '
        'lbl002XMS000F010
        '
        Me.lbl002XMS000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002XMS000F010.Text = "医 療 機 関 登 録"
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.Controls.Add(Me.btn001XMS130F010)
        Me.pnl001XMS000F010.Size = New System.Drawing.Size(1012, 55)
        Me.pnl001XMS000F010.TabIndex = 0
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn007XMS000F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn001XMS130F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn006XMS000F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn004XMS000F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn005XMS000F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.btn008XMS000F010, 0)
        Me.pnl001XMS000F010.Controls.SetChildIndex(Me.lbl002XMS000F010, 0)
        '
        'btn001XMS130F010
        '
        Me.btn001XMS130F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001XMS130F010.Location = New System.Drawing.Point(465, 7)
        Me.btn001XMS130F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn001XMS130F010.Name = "btn001XMS130F010"
        Me.btn001XMS130F010.Size = New System.Drawing.Size(85, 40)
        Me.btn001XMS130F010.TabIndex = 0
        Me.btn001XMS130F010.TabStop = False
        Me.btn001XMS130F010.Text = "CSV出力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&A)"
        Me.btn001XMS130F010.UseVisualStyleBackColor = True
        Me.btn001XMS130F010.Visible = False
        '
        'lbl002XMS130F010
        '
        Me.lbl002XMS130F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl002XMS130F010.Location = New System.Drawing.Point(36, 132)
        Me.lbl002XMS130F010.Name = "lbl002XMS130F010"
        Me.lbl002XMS130F010.Size = New System.Drawing.Size(141, 15)
        Me.lbl002XMS130F010.TabIndex = 0
        Me.lbl002XMS130F010.Text = "コード"
        '
        'txt003XMS130F010
        '
        Me.txt003XMS130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt003XMS130F010.Location = New System.Drawing.Point(178, 128)
        Me.txt003XMS130F010.MaxLength = 9
        Me.txt003XMS130F010.Name = "txt003XMS130F010"
        Me.txt003XMS130F010.Size = New System.Drawing.Size(87, 22)
        Me.txt003XMS130F010.TabIndex = 2
        '
        'lbl004XMS130F010
        '
        Me.lbl004XMS130F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl004XMS130F010.Location = New System.Drawing.Point(36, 159)
        Me.lbl004XMS130F010.Name = "lbl004XMS130F010"
        Me.lbl004XMS130F010.Size = New System.Drawing.Size(141, 15)
        Me.lbl004XMS130F010.TabIndex = 0
        Me.lbl004XMS130F010.Text = "医療機関名"
        '
        'txt005XMS130F010
        '
        Me.txt005XMS130F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt005XMS130F010.Location = New System.Drawing.Point(178, 155)
        Me.txt005XMS130F010.MaxByteLength = 80
        Me.txt005XMS130F010.MaxLength = 80
        Me.txt005XMS130F010.Name = "txt005XMS130F010"
        Me.txt005XMS130F010.Size = New System.Drawing.Size(647, 22)
        Me.txt005XMS130F010.TabIndex = 3
        '
        'btn006XMS130F010
        '
        Me.btn006XMS130F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn006XMS130F010.ForeColor = System.Drawing.Color.Blue
        Me.btn006XMS130F010.Location = New System.Drawing.Point(30, 183)
        Me.btn006XMS130F010.Name = "btn006XMS130F010"
        Me.btn006XMS130F010.Size = New System.Drawing.Size(147, 23)
        Me.btn006XMS130F010.TabIndex = 0
        Me.btn006XMS130F010.TabStop = False
        Me.btn006XMS130F010.Text = "医療機関グループ"
        Me.btn006XMS130F010.UseVisualStyleBackColor = True
        '
        'cmb007XMS130F010
        '
        Me.cmb007XMS130F010.ColWidths = New String() {"9", "30"}
        Me.cmb007XMS130F010.DisplayMember = "MED_AGENCY_GRP_CD"
        Me.cmb007XMS130F010.DisplayMemberEx = "MED_AGENCY_GRP_NM"
        Me.cmb007XMS130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb007XMS130F010.DropDownWidth = 320
        Me.cmb007XMS130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb007XMS130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb007XMS130F010.LinkControl = "lbl008XMS130F010"
        Me.cmb007XMS130F010.Location = New System.Drawing.Point(178, 183)
        Me.cmb007XMS130F010.MaxLength = 9
        Me.cmb007XMS130F010.Name = "cmb007XMS130F010"
        Me.cmb007XMS130F010.Size = New System.Drawing.Size(111, 23)
        Me.cmb007XMS130F010.TabIndex = 4
        Me.cmb007XMS130F010.ValueMember = "MED_AGENCY_GRP_CD"
        '
        'lbl008XMS130F010
        '
        Me.lbl008XMS130F010.AutoEllipsis = True
        Me.lbl008XMS130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008XMS130F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl008XMS130F010.Location = New System.Drawing.Point(291, 184)
        Me.lbl008XMS130F010.Name = "lbl008XMS130F010"
        Me.lbl008XMS130F010.Size = New System.Drawing.Size(250, 20)
        Me.lbl008XMS130F010.TabIndex = 0
        Me.lbl008XMS130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn009XMS130F010
        '
        Me.btn009XMS130F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn009XMS130F010.Location = New System.Drawing.Point(30, 211)
        Me.btn009XMS130F010.Name = "btn009XMS130F010"
        Me.btn009XMS130F010.Size = New System.Drawing.Size(84, 23)
        Me.btn009XMS130F010.TabIndex = 0
        Me.btn009XMS130F010.TabStop = False
        Me.btn009XMS130F010.Text = "郵便番号"
        Me.btn009XMS130F010.UseVisualStyleBackColor = True
        '
        'msk010XMS130F010
        '
        Me.msk010XMS130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk010XMS130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk010XMS130F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk010XMS130F010.Location = New System.Drawing.Point(178, 211)
        Me.msk010XMS130F010.Mask = "000-0000"
        Me.msk010XMS130F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.POST
        Me.msk010XMS130F010.Name = "msk010XMS130F010"
        Me.msk010XMS130F010.ResetOnSpace = False
        Me.msk010XMS130F010.Size = New System.Drawing.Size(72, 22)
        Me.msk010XMS130F010.TabIndex = 5
        '
        'lbl011XMS130F010
        '
        Me.lbl011XMS130F010.Location = New System.Drawing.Point(36, 243)
        Me.lbl011XMS130F010.Name = "lbl011XMS130F010"
        Me.lbl011XMS130F010.Size = New System.Drawing.Size(141, 15)
        Me.lbl011XMS130F010.TabIndex = 0
        Me.lbl011XMS130F010.Text = "診療圏"
        '
        'cmb012XMS130F010
        '
        Me.cmb012XMS130F010.ColWidths = New String() {"11", "30"}
        Me.cmb012XMS130F010.DisplayMember = "AREA_CD"
        Me.cmb012XMS130F010.DisplayMemberEx = "AREA_NM"
        Me.cmb012XMS130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb012XMS130F010.DropDownWidth = 335
        Me.cmb012XMS130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb012XMS130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb012XMS130F010.LinkControl = "lbl013XMS130F010"
        Me.cmb012XMS130F010.Location = New System.Drawing.Point(178, 238)
        Me.cmb012XMS130F010.MaxLength = 11
        Me.cmb012XMS130F010.Name = "cmb012XMS130F010"
        Me.cmb012XMS130F010.Size = New System.Drawing.Size(111, 23)
        Me.cmb012XMS130F010.TabIndex = 6
        Me.cmb012XMS130F010.ValueMember = "AREA_CD"
        '
        'lbl013XMS130F010
        '
        Me.lbl013XMS130F010.AutoEllipsis = True
        Me.lbl013XMS130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013XMS130F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl013XMS130F010.Location = New System.Drawing.Point(291, 239)
        Me.lbl013XMS130F010.Name = "lbl013XMS130F010"
        Me.lbl013XMS130F010.Size = New System.Drawing.Size(250, 20)
        Me.lbl013XMS130F010.TabIndex = 0
        Me.lbl013XMS130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl014XMS130F010
        '
        Me.lbl014XMS130F010.Location = New System.Drawing.Point(36, 271)
        Me.lbl014XMS130F010.Name = "lbl014XMS130F010"
        Me.lbl014XMS130F010.Size = New System.Drawing.Size(141, 15)
        Me.lbl014XMS130F010.TabIndex = 0
        Me.lbl014XMS130F010.Text = "住所"
        '
        'txt015XMS130F010
        '
        Me.txt015XMS130F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt015XMS130F010.Location = New System.Drawing.Point(178, 267)
        Me.txt015XMS130F010.MaxByteLength = 80
        Me.txt015XMS130F010.MaxLength = 80
        Me.txt015XMS130F010.Name = "txt015XMS130F010"
        Me.txt015XMS130F010.Size = New System.Drawing.Size(647, 22)
        Me.txt015XMS130F010.TabIndex = 7
        '
        'lbl016XMS130F010
        '
        Me.lbl016XMS130F010.Location = New System.Drawing.Point(36, 298)
        Me.lbl016XMS130F010.Name = "lbl016XMS130F010"
        Me.lbl016XMS130F010.Size = New System.Drawing.Size(141, 15)
        Me.lbl016XMS130F010.TabIndex = 0
        Me.lbl016XMS130F010.Text = "電話番号"
        '
        'txt017XMS130F010
        '
        Me.txt017XMS130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt017XMS130F010.Location = New System.Drawing.Point(178, 294)
        Me.txt017XMS130F010.MaxLength = 15
        Me.txt017XMS130F010.Name = "txt017XMS130F010"
        Me.txt017XMS130F010.Size = New System.Drawing.Size(129, 22)
        Me.txt017XMS130F010.TabIndex = 8
        '
        'lbl018XMS130F010
        '
        Me.lbl018XMS130F010.Location = New System.Drawing.Point(36, 326)
        Me.lbl018XMS130F010.Name = "lbl018XMS130F010"
        Me.lbl018XMS130F010.Size = New System.Drawing.Size(141, 15)
        Me.lbl018XMS130F010.TabIndex = 0
        Me.lbl018XMS130F010.Text = "表示順"
        '
        'num019XMS130F010
        '
        Me.num019XMS130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num019XMS130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num019XMS130F010.Location = New System.Drawing.Point(178, 322)
        Me.num019XMS130F010.Maximum = "999999999"
        Me.num019XMS130F010.MaxLength = 9
        Me.num019XMS130F010.Minimum = "0"
        Me.num019XMS130F010.Name = "num019XMS130F010"
        Me.num019XMS130F010.Size = New System.Drawing.Size(87, 22)
        Me.num019XMS130F010.TabIndex = 9
        Me.num019XMS130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl020XMS130F010
        '
        Me.lbl020XMS130F010.Location = New System.Drawing.Point(331, 313)
        Me.lbl020XMS130F010.Name = "lbl020XMS130F010"
        Me.lbl020XMS130F010.Size = New System.Drawing.Size(311, 30)
        Me.lbl020XMS130F010.TabIndex = 0
        Me.lbl020XMS130F010.Text = "統計作成時に横軸として使用する場合は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "登録件数を８０件以内にしてください！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btn021XMS130F010
        '
        Me.btn021XMS130F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn021XMS130F010.Location = New System.Drawing.Point(817, 14)
        Me.btn021XMS130F010.Name = "btn021XMS130F010"
        Me.btn021XMS130F010.Size = New System.Drawing.Size(85, 40)
        Me.btn021XMS130F010.TabIndex = 0
        Me.btn021XMS130F010.TabStop = False
        Me.btn021XMS130F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn021XMS130F010.UseVisualStyleBackColor = True
        '
        'btn022XMS130F010
        '
        Me.btn022XMS130F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn022XMS130F010.Location = New System.Drawing.Point(908, 14)
        Me.btn022XMS130F010.Name = "btn022XMS130F010"
        Me.btn022XMS130F010.Size = New System.Drawing.Size(85, 40)
        Me.btn022XMS130F010.TabIndex = 0
        Me.btn022XMS130F010.TabStop = False
        Me.btn022XMS130F010.Text = "クリア" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&C)"
        Me.btn022XMS130F010.UseVisualStyleBackColor = True
        '
        'dgv023XMS130F010
        '
        Me.dgv023XMS130F010.AllowUserToAddRows = False
        Me.dgv023XMS130F010.AllowUserToDeleteRows = False
        Me.dgv023XMS130F010.AllowUserToResizeRows = False
        Me.dgv023XMS130F010.ColumnHeadersHeight = 21
        Me.dgv023XMS130F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv023XMS130F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01023XMS130F010, Me.c02023XMS130F010, Me.c03023XMS130F010, Me.c04023XMS130F010, Me.c05023XMS130F010, Me.c06023XMS130F010, Me.c07023XMS130F010, Me.c08023XMS130F010})
        Me.dgv023XMS130F010.EnableHeadersVisualStyles = False
        Me.dgv023XMS130F010.Location = New System.Drawing.Point(14, 354)
        Me.dgv023XMS130F010.MultiSelect = False
        Me.dgv023XMS130F010.Name = "dgv023XMS130F010"
        Me.dgv023XMS130F010.ReadOnly = True
        Me.dgv023XMS130F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv023XMS130F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv023XMS130F010.RowTemplate.Height = 21
        Me.dgv023XMS130F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv023XMS130F010.Size = New System.Drawing.Size(982, 223)
        Me.dgv023XMS130F010.StandardTab = True
        Me.dgv023XMS130F010.TabIndex = 0
        Me.dgv023XMS130F010.TabStop = False
        '
        'c01023XMS130F010
        '
        Me.c01023XMS130F010.DataPropertyName = "MED_AGENCY_CD"
        Me.c01023XMS130F010.FillWeight = 90.0!
        Me.c01023XMS130F010.HeaderText = "コード"
        Me.c01023XMS130F010.Name = "c01023XMS130F010"
        Me.c01023XMS130F010.ReadOnly = True
        Me.c01023XMS130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c01023XMS130F010.Width = 90
        '
        'c02023XMS130F010
        '
        Me.c02023XMS130F010.DataPropertyName = "MED_AGENCY_NM"
        Me.c02023XMS130F010.HeaderText = "医療機関名"
        Me.c02023XMS130F010.Name = "c02023XMS130F010"
        Me.c02023XMS130F010.ReadOnly = True
        Me.c02023XMS130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02023XMS130F010.Width = 200
        '
        'c03023XMS130F010
        '
        Me.c03023XMS130F010.DataPropertyName = "MED_AGENCY_GRP_NM"
        Me.c03023XMS130F010.HeaderText = "グループ"
        Me.c03023XMS130F010.Name = "c03023XMS130F010"
        Me.c03023XMS130F010.ReadOnly = True
        Me.c03023XMS130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'c04023XMS130F010
        '
        Me.c04023XMS130F010.DataPropertyName = "ZIP_CD"
        Me.c04023XMS130F010.FillWeight = 90.0!
        Me.c04023XMS130F010.HeaderText = "郵便番号"
        Me.c04023XMS130F010.Name = "c04023XMS130F010"
        Me.c04023XMS130F010.ReadOnly = True
        Me.c04023XMS130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04023XMS130F010.Width = 90
        '
        'c05023XMS130F010
        '
        Me.c05023XMS130F010.DataPropertyName = "AREA_NM"
        Me.c05023XMS130F010.FillWeight = 70.0!
        Me.c05023XMS130F010.HeaderText = "診療圏"
        Me.c05023XMS130F010.Name = "c05023XMS130F010"
        Me.c05023XMS130F010.ReadOnly = True
        Me.c05023XMS130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05023XMS130F010.Width = 70
        '
        'c06023XMS130F010
        '
        Me.c06023XMS130F010.DataPropertyName = "ADDRESS_NM"
        Me.c06023XMS130F010.HeaderText = "住所"
        Me.c06023XMS130F010.Name = "c06023XMS130F010"
        Me.c06023XMS130F010.ReadOnly = True
        Me.c06023XMS130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06023XMS130F010.Width = 200
        '
        'c07023XMS130F010
        '
        Me.c07023XMS130F010.DataPropertyName = "TELNUMBER"
        Me.c07023XMS130F010.FillWeight = 120.0!
        Me.c07023XMS130F010.HeaderText = "電話番号"
        Me.c07023XMS130F010.Name = "c07023XMS130F010"
        Me.c07023XMS130F010.ReadOnly = True
        Me.c07023XMS130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07023XMS130F010.Width = 120
        '
        'c08023XMS130F010
        '
        Me.c08023XMS130F010.DataPropertyName = "AG_DSPORDER"
        Me.c08023XMS130F010.FillWeight = 90.0!
        Me.c08023XMS130F010.HeaderText = "表示順"
        Me.c08023XMS130F010.Name = "c08023XMS130F010"
        Me.c08023XMS130F010.ReadOnly = True
        Me.c08023XMS130F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08023XMS130F010.Width = 90
        '
        'lbl024XMS130F010
        '
        Me.lbl024XMS130F010.Location = New System.Drawing.Point(856, 580)
        Me.lbl024XMS130F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl024XMS130F010.Name = "lbl024XMS130F010"
        Me.lbl024XMS130F010.Size = New System.Drawing.Size(114, 15)
        Me.lbl024XMS130F010.TabIndex = 0
        Me.lbl024XMS130F010.Text = "0"
        Me.lbl024XMS130F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl025XMS130F010
        '
        Me.lbl025XMS130F010.Location = New System.Drawing.Point(970, 580)
        Me.lbl025XMS130F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl025XMS130F010.Name = "lbl025XMS130F010"
        Me.lbl025XMS130F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl025XMS130F010.TabIndex = 0
        Me.lbl025XMS130F010.Text = "件"
        '
        'grp026XMS130F010
        '
        Me.grp026XMS130F010.Controls.Add(Me.txt028XMS130F010)
        Me.grp026XMS130F010.Controls.Add(Me.lbl027XMS130F010)
        Me.grp026XMS130F010.Controls.Add(Me.btn021XMS130F010)
        Me.grp026XMS130F010.Controls.Add(Me.btn022XMS130F010)
        Me.grp026XMS130F010.Location = New System.Drawing.Point(12, 60)
        Me.grp026XMS130F010.Name = "grp026XMS130F010"
        Me.grp026XMS130F010.Size = New System.Drawing.Size(997, 61)
        Me.grp026XMS130F010.TabIndex = 1
        Me.grp026XMS130F010.TabStop = False
        Me.grp026XMS130F010.Text = "検索条件"
        '
        'txt028XMS130F010
        '
        Me.txt028XMS130F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt028XMS130F010.Location = New System.Drawing.Point(166, 24)
        Me.txt028XMS130F010.MaxByteLength = 80
        Me.txt028XMS130F010.MaxLength = 80
        Me.txt028XMS130F010.Name = "txt028XMS130F010"
        Me.txt028XMS130F010.Size = New System.Drawing.Size(647, 22)
        Me.txt028XMS130F010.TabIndex = 4
        '
        'lbl027XMS130F010
        '
        Me.lbl027XMS130F010.Location = New System.Drawing.Point(24, 27)
        Me.lbl027XMS130F010.Name = "lbl027XMS130F010"
        Me.lbl027XMS130F010.Size = New System.Drawing.Size(141, 15)
        Me.lbl027XMS130F010.TabIndex = 0
        Me.lbl027XMS130F010.Text = "医療機関名"
        '
        'XMS130F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1012, 641)
        Me.Controls.Add(Me.lbl025XMS130F010)
        Me.Controls.Add(Me.grp026XMS130F010)
        Me.Controls.Add(Me.dgv023XMS130F010)
        Me.Controls.Add(Me.lbl024XMS130F010)
        Me.Controls.Add(Me.num019XMS130F010)
        Me.Controls.Add(Me.lbl020XMS130F010)
        Me.Controls.Add(Me.txt017XMS130F010)
        Me.Controls.Add(Me.lbl018XMS130F010)
        Me.Controls.Add(Me.txt015XMS130F010)
        Me.Controls.Add(Me.lbl016XMS130F010)
        Me.Controls.Add(Me.lbl013XMS130F010)
        Me.Controls.Add(Me.lbl014XMS130F010)
        Me.Controls.Add(Me.cmb012XMS130F010)
        Me.Controls.Add(Me.msk010XMS130F010)
        Me.Controls.Add(Me.btn009XMS130F010)
        Me.Controls.Add(Me.lbl008XMS130F010)
        Me.Controls.Add(Me.lbl011XMS130F010)
        Me.Controls.Add(Me.cmb007XMS130F010)
        Me.Controls.Add(Me.btn006XMS130F010)
        Me.Controls.Add(Me.txt005XMS130F010)
        Me.Controls.Add(Me.txt003XMS130F010)
        Me.Controls.Add(Me.lbl004XMS130F010)
        Me.Controls.Add(Me.lbl002XMS130F010)
        Me.Name = "XMS130F010"
        Me.Text = "医療機関登録"
        Me.Title = "医 療 機 関 登 録"
        Me.Controls.SetChildIndex(Me.lbl002XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.txt003XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.txt005XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.btn006XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.cmb007XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl008XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.btn009XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.msk010XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.cmb012XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl014XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl016XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.txt015XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl018XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.txt017XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl020XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.num019XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl024XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.dgv023XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.grp026XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.lbl025XMS130F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001XMS000F010, 0)
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        CType(Me.dgv023XMS130F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp026XMS130F010.ResumeLayout(False)
        Me.grp026XMS130F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn001XMS130F010 As System.Windows.Forms.Button
    Friend WithEvents lbl002XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents txt003XMS130F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl004XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents txt005XMS130F010 As TELREMEX.BT_TextBox
    Friend WithEvents btn006XMS130F010 As System.Windows.Forms.Button
    Friend WithEvents cmb007XMS130F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl008XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents btn009XMS130F010 As System.Windows.Forms.Button
    Friend WithEvents msk010XMS130F010 As TELREMEX.BT_Mask
    Friend WithEvents lbl011XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents cmb012XMS130F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl013XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents lbl014XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents txt015XMS130F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl016XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents txt017XMS130F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl018XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents num019XMS130F010 As TELREMEX.BT_Number
    Friend WithEvents lbl020XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents btn021XMS130F010 As System.Windows.Forms.Button
    Friend WithEvents btn022XMS130F010 As System.Windows.Forms.Button
    Friend WithEvents dgv023XMS130F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl024XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents lbl025XMS130F010 As System.Windows.Forms.Label
    Friend WithEvents c01023XMS130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02023XMS130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03023XMS130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04023XMS130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05023XMS130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06023XMS130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07023XMS130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08023XMS130F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grp026XMS130F010 As System.Windows.Forms.GroupBox
    Friend WithEvents txt028XMS130F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl027XMS130F010 As System.Windows.Forms.Label
End Class
