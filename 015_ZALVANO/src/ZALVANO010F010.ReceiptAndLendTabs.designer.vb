Imports TELREMEX

Partial Public Class ZALVANO010F010
    Inherits ZALVANO.ZALVANO000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        ' 
        ' dgv038ZALVANO010F010
        ' 
        Dim DataGridViewCellStyle14 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As DataGridViewCellStyle = New DataGridViewCellStyle()
        DataGridViewCellStyle14.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = SystemColors.Control
        DataGridViewCellStyle14.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = SystemColors.Control
        DataGridViewCellStyle14.SelectionForeColor = SystemColors.ControlText
        DataGridViewCellStyle14.WrapMode = DataGridViewTriState.[False]
        Me.dgv038ZALVANO010F010.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgv038ZALVANO010F010.EditMode = DataGridViewEditMode.EditOnEnter
        Me.dgv038ZALVANO010F010.EnableHeadersVisualStyles = False
        Me.dgv038ZALVANO010F010.Location = New Point(6, 107)
        Me.dgv038ZALVANO010F010.MultiSelect = False
        Me.dgv038ZALVANO010F010.Name = "dgv038ZALVANO010F010"
        Me.dgv038ZALVANO010F010.ReadOnly = True
        DataGridViewCellStyle15.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = SystemColors.Control
        DataGridViewCellStyle15.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = DataGridViewTriState.[False]
        Me.dgv038ZALVANO010F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgv038ZALVANO010F010.RowHeadersVisible = False
        Me.dgv038ZALVANO010F010.RowTemplate.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.dgv038ZALVANO010F010.RowTemplate.Height = 23
        Me.dgv038ZALVANO010F010.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.dgv038ZALVANO010F010.Size = New Size(1251, 301)
        Me.dgv038ZALVANO010F010.TabIndex = 23
        Me.dgv038ZALVANO010F010.TabStop = False
        ' 
        ' c01038ZALVANO010F010
        ' 
        Me.c01038ZALVANO010F010.DataPropertyName = "SELECTED"
        Me.c01038ZALVANO010F010.FalseValue = "0"
        Me.c01038ZALVANO010F010.HeaderText = ""
        Me.c01038ZALVANO010F010.Name = C_COL_RECEIPT_SELECTED
        Me.c01038ZALVANO010F010.ReadOnly = True
        Me.c01038ZALVANO010F010.Resizable = DataGridViewTriState.[False]
        Me.c01038ZALVANO010F010.TrueValue = "-1"
        Me.c01038ZALVANO010F010.Width = 25
        ' 
        ' c02038ZALVANO010F010
        ' 
        Me.c02038ZALVANO010F010.DataPropertyName = "PATIENT_NO"
        Me.c02038ZALVANO010F010.FillWeight = 95.0F
        Me.c02038ZALVANO010F010.HeaderText = "患者番号"
        Me.c02038ZALVANO010F010.Name = C_COL_RECEIPT_PATIENT_NO
        Me.c02038ZALVANO010F010.ReadOnly = True
        Me.c02038ZALVANO010F010.Resizable = DataGridViewTriState.[True]
        Me.c02038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c02038ZALVANO010F010.ToolTipText = "患者番号"
        Me.c02038ZALVANO010F010.Width = 95
        ' 
        ' c03038ZALVANO010F010
        ' 
        Me.c03038ZALVANO010F010.DataPropertyName = C_SORT_HISTORY_NO_SRC
        Me.c03038ZALVANO010F010.FillWeight = 70.0F
        Me.c03038ZALVANO010F010.HeaderText = "歴番号"
        Me.c03038ZALVANO010F010.Name = "c03038ZALVANO010F010"
        Me.c03038ZALVANO010F010.ReadOnly = True
        Me.c03038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c03038ZALVANO010F010.ToolTipText = "歴番号"
        Me.c03038ZALVANO010F010.Width = 70
        ' 
        ' c04038ZALVANO010F010
        ' 
        Me.c04038ZALVANO010F010.DataPropertyName = "BYOREKI_NO"
        Me.c04038ZALVANO010F010.FillWeight = 95.0F
        Me.c04038ZALVANO010F010.HeaderText = "病歴番号"
        Me.c04038ZALVANO010F010.Name = "c04038ZALVANO010F010"
        Me.c04038ZALVANO010F010.ReadOnly = True
        Me.c04038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c04038ZALVANO010F010.ToolTipText = "病歴番号"
        Me.c04038ZALVANO010F010.Width = 95
        ' 
        ' c05038ZALVANO010F010
        ' 
        Me.c05038ZALVANO010F010.DataPropertyName = "PATIENT_NM"
        Me.c05038ZALVANO010F010.FillWeight = 120.0F
        Me.c05038ZALVANO010F010.HeaderText = "氏名"
        Me.c05038ZALVANO010F010.Name = "c05038ZALVANO010F010"
        Me.c05038ZALVANO010F010.ReadOnly = True
        Me.c05038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c05038ZALVANO010F010.ToolTipText = "氏名"
        Me.c05038ZALVANO010F010.Width = 120
        ' 
        ' c06038ZALVANO010F010
        ' 
        Me.c06038ZALVANO010F010.DataPropertyName = "DEPT_RNM"
        Me.c06038ZALVANO010F010.FillWeight = 65.0F
        Me.c06038ZALVANO010F010.HeaderText = "診療科"
        Me.c06038ZALVANO010F010.Name = "c06038ZALVANO010F010"
        Me.c06038ZALVANO010F010.ReadOnly = True
        Me.c06038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c06038ZALVANO010F010.ToolTipText = "診療科"
        Me.c06038ZALVANO010F010.Width = 65
        ' 
        ' c07038ZALVANO010F010
        ' 
        Me.c07038ZALVANO010F010.DataPropertyName = "START_DT"
        Me.c07038ZALVANO010F010.FillWeight = 110.0F
        Me.c07038ZALVANO010F010.HeaderText = C_GRDTITLE_START_KONZAI
        Me.c07038ZALVANO010F010.Name = C_COL_RECIPT_START_DT
        Me.c07038ZALVANO010F010.ReadOnly = True
        Me.c07038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c07038ZALVANO010F010.ToolTipText = C_GRDTITLE_START_KONZAI
        Me.c07038ZALVANO010F010.Width = 110
        ' 
        ' c08038ZALVANO010F010
        ' 
        Me.c08038ZALVANO010F010.DataPropertyName = "END_DT"
        Me.c08038ZALVANO010F010.FillWeight = 110.0F
        Me.c08038ZALVANO010F010.HeaderText = C_GRDTITLE_END_KONZAI
        Me.c08038ZALVANO010F010.Name = C_COL_RECIPT_END_DT
        Me.c08038ZALVANO010F010.ReadOnly = True
        Me.c08038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c08038ZALVANO010F010.ToolTipText = C_GRDTITLE_END_KONZAI
        Me.c08038ZALVANO010F010.Width = 110
        ' 
        ' c09038ZALVANO010F010
        ' 
        Me.c09038ZALVANO010F010.DataPropertyName = "DOCTOR_NM"
        Me.c09038ZALVANO010F010.FillWeight = 120.0F
        Me.c09038ZALVANO010F010.HeaderText = "医師"
        Me.c09038ZALVANO010F010.Name = "c09038ZALVANO010F010"
        Me.c09038ZALVANO010F010.ReadOnly = True
        Me.c09038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c09038ZALVANO010F010.ToolTipText = "医師"
        Me.c09038ZALVANO010F010.Width = 120
        ' 
        ' c10038ZALVANO010F010
        ' 
        Me.c10038ZALVANO010F010.DataPropertyName = "CNT"
        DataGridViewCellStyle16.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.c10038ZALVANO010F010.DefaultCellStyle = DataGridViewCellStyle16
        Me.c10038ZALVANO010F010.FillWeight = 50.0F
        Me.c10038ZALVANO010F010.HeaderText = "数"
        Me.c10038ZALVANO010F010.Name = "c10038ZALVANO010F010"
        Me.c10038ZALVANO010F010.ReadOnly = True
        Me.c10038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c10038ZALVANO010F010.ToolTipText = "数"
        Me.c10038ZALVANO010F010.Width = 50
        ' 
        ' c11038ZALVANO010F010
        ' 
        Me.c11038ZALVANO010F010.DataPropertyName = "LENDITEM_RNM"
        Me.c11038ZALVANO010F010.FillWeight = 65.0F
        Me.c11038ZALVANO010F010.HeaderText = "対象物"
        Me.c11038ZALVANO010F010.Name = "c11038ZALVANO010F010"
        Me.c11038ZALVANO010F010.ReadOnly = True
        Me.c11038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c11038ZALVANO010F010.ToolTipText = "対象物"
        Me.c11038ZALVANO010F010.Width = 65
        ' 
        ' c12038ZALVANO010F010
        ' 
        Me.c12038ZALVANO010F010.DataPropertyName = "MNGSTATUS1_RNM"
        Me.c12038ZALVANO010F010.FillWeight = 65.0F
        Me.c12038ZALVANO010F010.HeaderText = "管理"
        Me.c12038ZALVANO010F010.Name = C_COL_RECEIPT_MNGSTATUS
        Me.c12038ZALVANO010F010.ReadOnly = True
        Me.c12038ZALVANO010F010.Resizable = DataGridViewTriState.[True]
        Me.c12038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c12038ZALVANO010F010.ToolTipText = "管理状況"
        Me.c12038ZALVANO010F010.Width = 65
        ' 
        ' c13038ZALVANO010F010
        ' 
        Me.c13038ZALVANO010F010.DataPropertyName = "KEEPLCT_RNM"
        Me.c13038ZALVANO010F010.FillWeight = 65.0F
        Me.c13038ZALVANO010F010.HeaderText = "保場所"
        Me.c13038ZALVANO010F010.Name = "c13038ZALVANO010F010"
        Me.c13038ZALVANO010F010.ReadOnly = True
        Me.c13038ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c13038ZALVANO010F010.ToolTipText = "保管場所"
        Me.c13038ZALVANO010F010.Width = 65
        ' 
        ' c14038ZALVANO010F010
        ' 
        Me.c14038ZALVANO010F010.HeaderText = ""
        Me.c14038ZALVANO010F010.ImageIdx = clsBmp.Enum_BmpType.Delete
        Me.c14038ZALVANO010F010.Name = C_COL_RECEIPT_DEL
        Me.c14038ZALVANO010F010.ReadOnly = True
        Me.c14038ZALVANO010F010.Resizable = DataGridViewTriState.[False]
        Me.c14038ZALVANO010F010.Width = 24
        ' 
        ' chk006ZALVANO010F010
        ' 
        Me.chk006ZALVANO010F010.Comment = ""
        Me.chk006ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.chk006ZALVANO010F010.LinkControls = New String() {""}
        Me.chk006ZALVANO010F010.Location = New Point(331, 4)
        Me.chk006ZALVANO010F010.Name = "chk006ZALVANO010F010"
        Me.chk006ZALVANO010F010.Size = New Size(77, 19)
        Me.chk006ZALVANO010F010.TabIndex = 3
        Me.chk006ZALVANO010F010.Text = "OPE記"
        Me.chk006ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' chk003ZALVANO010F010
        ' 
        Me.chk003ZALVANO010F010.Comment = ""
        Me.chk003ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.chk003ZALVANO010F010.LinkControls = New String() {""}
        Me.chk003ZALVANO010F010.Location = New Point(11, 4)
        Me.chk003ZALVANO010F010.Name = "chk003ZALVANO010F010"
        Me.chk003ZALVANO010F010.Size = New Size(77, 19)
        Me.chk003ZALVANO010F010.TabIndex = 0
        Me.chk003ZALVANO010F010.Text = "診療録"
        Me.chk003ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' chk004ZALVANO010F010
        ' 
        Me.chk004ZALVANO010F010.Comment = ""
        Me.chk004ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.chk004ZALVANO010F010.LinkControls = New String() {""}
        Me.chk004ZALVANO010F010.Location = New Point(113, 4)
        Me.chk004ZALVANO010F010.Name = "chk004ZALVANO010F010"
        Me.chk004ZALVANO010F010.Size = New Size(77, 19)
        Me.chk004ZALVANO010F010.TabIndex = 1
        Me.chk004ZALVANO010F010.Text = "サマリ"
        Me.chk004ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' chk005ZALVANO010F010
        ' 
        Me.chk005ZALVANO010F010.Comment = ""
        Me.chk005ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.chk005ZALVANO010F010.LinkControls = New String() {""}
        Me.chk005ZALVANO010F010.Location = New Point(222, 4)
        Me.chk005ZALVANO010F010.Name = "chk005ZALVANO010F010"
        Me.chk005ZALVANO010F010.Size = New Size(77, 19)
        Me.chk005ZALVANO010F010.TabIndex = 2
        Me.chk005ZALVANO010F010.Text = "看護サ"
        Me.chk005ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' chk007ZALVANO010F010
        ' 
        Me.chk007ZALVANO010F010.Comment = ""
        Me.chk007ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.chk007ZALVANO010F010.LinkControls = New String() {""}
        Me.chk007ZALVANO010F010.Location = New Point(440, 4)
        Me.chk007ZALVANO010F010.Name = "chk007ZALVANO010F010"
        Me.chk007ZALVANO010F010.Size = New Size(77, 19)
        Me.chk007ZALVANO010F010.TabIndex = 4
        Me.chk007ZALVANO010F010.Text = "フルム"
        Me.chk007ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' grp011ZALVANO010F010
        ' 
        Me.grp011ZALVANO010F010.Controls.Add(Me.rdo022ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.dte016ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.lbl014ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.cmb013ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.chk015ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.chk012ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.msk023ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.num024ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.dte018ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.lbl017ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.chk025ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.rdo019ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.rdo020ZALVANO010F010)
        Me.grp011ZALVANO010F010.Controls.Add(Me.rdo021ZALVANO010F010)
        Me.grp011ZALVANO010F010.Location = New Point(4, 17)
        Me.grp011ZALVANO010F010.Name = "grp011ZALVANO010F010"
        Me.grp011ZALVANO010F010.Size = New Size(725, 64)
        Me.grp011ZALVANO010F010.TabIndex = 8
        Me.grp011ZALVANO010F010.TabStop = False
        ' 
        ' rdo022ZALVANO010F010
        ' 
        Me.rdo022ZALVANO010F010.Location = New Point(615, 14)
        Me.rdo022ZALVANO010F010.Name = "rdo022ZALVANO010F010"
        Me.rdo022ZALVANO010F010.Size = New Size(106, 19)
        Me.rdo022ZALVANO010F010.TabIndex = C_LEN_SLIP_CD
        Me.rdo022ZALVANO010F010.Text = "バーコード"
        Me.rdo022ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' dte016ZALVANO010F010
        ' 
        Me.dte016ZALVANO010F010.DateValue = New Date(0L)
        Me.dte016ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.dte016ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.dte016ZALVANO010F010.Location = New Point(76, 37)
        Me.dte016ZALVANO010F010.Name = "dte016ZALVANO010F010"
        Me.dte016ZALVANO010F010.Size = New Size(111, 23)
        Me.dte016ZALVANO010F010.TabIndex = 4
        Me.dte016ZALVANO010F010.ToDateLinkControl = "dte018ZALVANO010F010"
        ' 
        ' lbl014ZALVANO010F010
        ' 
        Me.lbl014ZALVANO010F010.AutoEllipsis = True
        Me.lbl014ZALVANO010F010.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014ZALVANO010F010.Location = New Point(124, 13)
        Me.lbl014ZALVANO010F010.Name = "lbl014ZALVANO010F010"
        Me.lbl014ZALVANO010F010.Size = New Size(168, 20)
        Me.lbl014ZALVANO010F010.TabIndex = 2
        Me.lbl014ZALVANO010F010.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' cmb013ZALVANO010F010
        ' 
        Me.cmb013ZALVANO010F010.ColWidths = New String() {"2", "32"}
        Me.cmb013ZALVANO010F010.DisplayMember = "DEPT_CD"
        Me.cmb013ZALVANO010F010.DisplayMemberEx = "DEPT_NM"
        Me.cmb013ZALVANO010F010.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmb013ZALVANO010F010.DropDownWidth = 281
        Me.cmb013ZALVANO010F010.ImeMode = ImeMode.Off
        Me.cmb013ZALVANO010F010.LinkControl = "lbl014ZALVANO010F010"
        Me.cmb013ZALVANO010F010.Location = New Point(76, 12)
        Me.cmb013ZALVANO010F010.MaxLength = 2
        Me.cmb013ZALVANO010F010.Name = "cmb013ZALVANO010F010"
        Me.cmb013ZALVANO010F010.Size = New Size(46, 23)
        Me.cmb013ZALVANO010F010.TabIndex = 1
        Me.cmb013ZALVANO010F010.ValueMember = "DEPT_CD"
        ' 
        ' chk015ZALVANO010F010
        ' 
        Me.chk015ZALVANO010F010.Comment = ""
        Me.chk015ZALVANO010F010.LinkControls = New String() {"dte016ZALVANO010F010", "dte018ZALVANO010F010"}
        Me.chk015ZALVANO010F010.Location = New Point(7, 40)
        Me.chk015ZALVANO010F010.Name = "chk015ZALVANO010F010"
        Me.chk015ZALVANO010F010.Size = New Size(74, 19)
        Me.chk015ZALVANO010F010.TabIndex = 3
        Me.chk015ZALVANO010F010.Text = C_LBLTITLE_END_KONZAI
        Me.chk015ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' chk012ZALVANO010F010
        ' 
        Me.chk012ZALVANO010F010.Comment = ""
        Me.chk012ZALVANO010F010.LinkControls = New String() {"cmb013ZALVANO010F010"}
        Me.chk012ZALVANO010F010.Location = New Point(7, 14)
        Me.chk012ZALVANO010F010.Name = "chk012ZALVANO010F010"
        Me.chk012ZALVANO010F010.Size = New Size(74, 19)
        Me.chk012ZALVANO010F010.TabIndex = 0
        Me.chk012ZALVANO010F010.Text = "診療科"
        Me.chk012ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' msk023ZALVANO010F010
        ' 
        Me.msk023ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.msk023ZALVANO010F010.ForeColor = SystemColors.WindowText
        Me.msk023ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.msk023ZALVANO010F010.InsertKeyMode = InsertKeyMode.Overwrite
        Me.msk023ZALVANO010F010.Location = New Point(327, 38)
        Me.msk023ZALVANO010F010.Mask = "9999999999"
        Me.msk023ZALVANO010F010.Name = "msk023ZALVANO010F010"
        Me.msk023ZALVANO010F010.ResetOnSpace = False
        Me.msk023ZALVANO010F010.Size = New Size(86, 22)
        Me.msk023ZALVANO010F010.TabIndex = 11
        Me.msk023ZALVANO010F010.TextAlign = HorizontalAlignment.Right
        ' 
        ' num024ZALVANO010F010
        ' 
        Me.num024ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.num024ZALVANO010F010.ForeColor = SystemColors.WindowText
        Me.num024ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.num024ZALVANO010F010.Location = New Point(416, 38)
        Me.num024ZALVANO010F010.Maximum = "999"
        Me.num024ZALVANO010F010.MaxLength = 3
        Me.num024ZALVANO010F010.Minimum = "0"
        Me.num024ZALVANO010F010.Name = "num024ZALVANO010F010"
        Me.num024ZALVANO010F010.Size = New Size(31, 22)
        Me.num024ZALVANO010F010.TabIndex = 12
        Me.num024ZALVANO010F010.TextAlign = HorizontalAlignment.Right
        ' 
        ' dte018ZALVANO010F010
        ' 
        Me.dte018ZALVANO010F010.DateValue = New Date(0L)
        Me.dte018ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.dte018ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.dte018ZALVANO010F010.Location = New Point(213, 37)
        Me.dte018ZALVANO010F010.Name = "dte018ZALVANO010F010"
        Me.dte018ZALVANO010F010.Size = New Size(111, 23)
        Me.dte018ZALVANO010F010.TabIndex = 6
        ' 
        ' lbl017ZALVANO010F010
        ' 
        Me.lbl017ZALVANO010F010.Location = New Point(188, 42)
        Me.lbl017ZALVANO010F010.Name = "lbl017ZALVANO010F010"
        Me.lbl017ZALVANO010F010.Size = New Size(23, 15)
        Me.lbl017ZALVANO010F010.TabIndex = 5
        Me.lbl017ZALVANO010F010.Text = "～"
        ' 
        ' chk025ZALVANO010F010
        ' 
        Me.chk025ZALVANO010F010.Comment = ""
        Me.chk025ZALVANO010F010.LinkControls = New String() {""}
        Me.chk025ZALVANO010F010.Location = New Point(499, 40)
        Me.chk025ZALVANO010F010.Name = "chk025ZALVANO010F010"
        Me.chk025ZALVANO010F010.Size = New Size(122, 19)
        Me.chk025ZALVANO010F010.TabIndex = 13
        Me.chk025ZALVANO010F010.Text = "最新のみ表示"
        Me.chk025ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' rdo019ZALVANO010F010
        ' 
        Me.rdo019ZALVANO010F010.Checked = True
        Me.rdo019ZALVANO010F010.Location = New Point(308, 14)
        Me.rdo019ZALVANO010F010.Name = "rdo019ZALVANO010F010"
        Me.rdo019ZALVANO010F010.Size = New Size(89, 19)
        Me.rdo019ZALVANO010F010.TabIndex = 7
        Me.rdo019ZALVANO010F010.TabStop = True
        Me.rdo019ZALVANO010F010.Text = "患者番号"
        Me.rdo019ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' rdo020ZALVANO010F010
        ' 
        Me.rdo020ZALVANO010F010.Location = New Point(403, 14)
        Me.rdo020ZALVANO010F010.Name = "rdo020ZALVANO010F010"
        Me.rdo020ZALVANO010F010.Size = New Size(89, 19)
        Me.rdo020ZALVANO010F010.TabIndex = 8
        Me.rdo020ZALVANO010F010.Text = "病歴番号"
        Me.rdo020ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' rdo021ZALVANO010F010
        ' 
        Me.rdo021ZALVANO010F010.Location = New Point(498, 14)
        Me.rdo021ZALVANO010F010.Name = "rdo021ZALVANO010F010"
        Me.rdo021ZALVANO010F010.Size = New Size(113, 19)
        Me.rdo021ZALVANO010F010.TabIndex = 9
        Me.rdo021ZALVANO010F010.Text = "患者番+入番"
        Me.rdo021ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' chk028ZALVANO010F010
        ' 
        Me.chk028ZALVANO010F010.Comment = ""
        Me.chk028ZALVANO010F010.LinkControls = New String() {""}
        Me.chk028ZALVANO010F010.Location = New Point(1055, 66)
        Me.chk028ZALVANO010F010.Name = "chk028ZALVANO010F010"
        Me.chk028ZALVANO010F010.Size = New Size(154, 19)
        Me.chk028ZALVANO010F010.TabIndex = 12
        Me.chk028ZALVANO010F010.Text = "表示と同時に選択"
        Me.chk028ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' btn010ZALVANO010F010
        ' 
        Me.btn010ZALVANO010F010.Location = New Point(1174, 3)
        Me.btn010ZALVANO010F010.Name = "btn010ZALVANO010F010"
        Me.btn010ZALVANO010F010.Size = New Size(85, 40)
        Me.btn010ZALVANO010F010.TabIndex = 7
        Me.btn010ZALVANO010F010.TabStop = False
        Me.btn010ZALVANO010F010.Text = "貸出へ"
        Me.btn010ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' chk027ZALVANO010F010
        ' 
        Me.chk027ZALVANO010F010.Comment = ""
        Me.chk027ZALVANO010F010.LinkControls = New String() {""}
        Me.chk027ZALVANO010F010.Location = New Point(1055, 47)
        Me.chk027ZALVANO010F010.Name = "chk027ZALVANO010F010"
        Me.chk027ZALVANO010F010.Size = New Size(154, 19)
        Me.chk027ZALVANO010F010.TabIndex = 11
        Me.chk027ZALVANO010F010.Text = "入院中歴を表示"
        Me.chk027ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' btn009ZALVANO010F010
        ' 
        Me.btn009ZALVANO010F010.Location = New Point(1085, 3)
        Me.btn009ZALVANO010F010.Name = "btn009ZALVANO010F010"
        Me.btn009ZALVANO010F010.Size = New Size(85, 40)
        Me.btn009ZALVANO010F010.TabIndex = 6
        Me.btn009ZALVANO010F010.TabStop = False
        Me.btn009ZALVANO010F010.Text = "監査へ"
        Me.btn009ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' pnl087ZALVANO010F010
        ' 
        Me.pnl087ZALVANO010F010.BorderStyle = BorderStyle.Fixed3D
        Me.pnl087ZALVANO010F010.Controls.Add(Me.lbl095ZALVANO010F010)
        Me.pnl087ZALVANO010F010.Controls.Add(Me.lbl089ZALVANO010F010)
        Me.pnl087ZALVANO010F010.Controls.Add(Me.lbl090ZALVANO010F010)
        Me.pnl087ZALVANO010F010.Controls.Add(Me.lbl088ZALVANO010F010)
        Me.pnl087ZALVANO010F010.Controls.Add(Me.lbl097ZALVANO010F010)
        Me.pnl087ZALVANO010F010.Controls.Add(Me.cmb096ZALVANO010F010)
        Me.pnl087ZALVANO010F010.Controls.Add(Me.cmb094ZALVANO010F010)
        Me.pnl087ZALVANO010F010.Controls.Add(Me.nud093ZALVANO010F010)
        Me.pnl087ZALVANO010F010.Controls.Add(Me.dte091ZALVANO010F010)
        Me.pnl087ZALVANO010F010.Controls.Add(Me.lbl092ZALVANO010F010)
        Me.pnl087ZALVANO010F010.Location = New Point(860, 410)
        Me.pnl087ZALVANO010F010.Name = "pnl087ZALVANO010F010"
        Me.pnl087ZALVANO010F010.Size = New Size(199, 100)
        Me.pnl087ZALVANO010F010.TabIndex = 32
        ' 
        ' lbl095ZALVANO010F010
        ' 
        Me.lbl095ZALVANO010F010.AutoEllipsis = True
        Me.lbl095ZALVANO010F010.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl095ZALVANO010F010.Location = New Point(56, 49)
        Me.lbl095ZALVANO010F010.Name = "lbl095ZALVANO010F010"
        Me.lbl095ZALVANO010F010.Size = New Size(135, 20)
        Me.lbl095ZALVANO010F010.TabIndex = 0
        Me.lbl095ZALVANO010F010.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lbl089ZALVANO010F010
        ' 
        Me.lbl089ZALVANO010F010.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl089ZALVANO010F010.Location = New Point(114, 2)
        Me.lbl089ZALVANO010F010.Name = "lbl089ZALVANO010F010"
        Me.lbl089ZALVANO010F010.Size = New Size(50, 20)
        Me.lbl089ZALVANO010F010.TabIndex = 0
        Me.lbl089ZALVANO010F010.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' lbl090ZALVANO010F010
        ' 
        Me.lbl090ZALVANO010F010.Location = New Point(167, 4)
        Me.lbl090ZALVANO010F010.Name = "lbl090ZALVANO010F010"
        Me.lbl090ZALVANO010F010.Size = New Size(23, 15)
        Me.lbl090ZALVANO010F010.TabIndex = 0
        Me.lbl090ZALVANO010F010.Text = "件"
        ' 
        ' lbl088ZALVANO010F010
        ' 
        Me.lbl088ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.lbl088ZALVANO010F010.Location = New Point(5, 4)
        Me.lbl088ZALVANO010F010.Name = "lbl088ZALVANO010F010"
        Me.lbl088ZALVANO010F010.Size = New Size(85, 15)
        Me.lbl088ZALVANO010F010.TabIndex = 0
        ' 
        ' lbl097ZALVANO010F010
        ' 
        Me.lbl097ZALVANO010F010.AutoEllipsis = True
        Me.lbl097ZALVANO010F010.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl097ZALVANO010F010.Location = New Point(56, 73)
        Me.lbl097ZALVANO010F010.Name = "lbl097ZALVANO010F010"
        Me.lbl097ZALVANO010F010.Size = New Size(135, 20)
        Me.lbl097ZALVANO010F010.TabIndex = 0
        Me.lbl097ZALVANO010F010.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' cmb096ZALVANO010F010
        ' 
        Me.cmb096ZALVANO010F010.ColWidths = New String() {"3", "40"}
        Me.cmb096ZALVANO010F010.ComboTbl = BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDITEM_KEEPLCT
        Me.cmb096ZALVANO010F010.DisplayMember = "KEEPLCT_CD"
        Me.cmb096ZALVANO010F010.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb096ZALVANO010F010.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmb096ZALVANO010F010.DropDownWidth = 196
        Me.cmb096ZALVANO010F010.ImeMode = ImeMode.Off
        Me.cmb096ZALVANO010F010.LinkControl = "lbl097ZALVANO010F010"
        Me.cmb096ZALVANO010F010.Location = New Point(4, 72)
        Me.cmb096ZALVANO010F010.MaxLength = 3
        Me.cmb096ZALVANO010F010.Name = "cmb096ZALVANO010F010"
        Me.cmb096ZALVANO010F010.Size = New Size(50, 23)
        Me.cmb096ZALVANO010F010.TabIndex = 8
        Me.cmb096ZALVANO010F010.ValueMember = "KEEPLCT_CD"
        ' 
        ' cmb094ZALVANO010F010
        ' 
        Me.cmb094ZALVANO010F010.ColWidths = New String() {"2", "40"}
        Me.cmb094ZALVANO010F010.ComboTbl = BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDITEM_MNGSTATUS
        Me.cmb094ZALVANO010F010.DisplayMember = "MNGSTATUS_CD"
        Me.cmb094ZALVANO010F010.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb094ZALVANO010F010.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmb094ZALVANO010F010.DropDownWidth = 343
        Me.cmb094ZALVANO010F010.ImeMode = ImeMode.Off
        Me.cmb094ZALVANO010F010.LinkControl = "lbl095ZALVANO010F010"
        Me.cmb094ZALVANO010F010.Location = New Point(4, 48)
        Me.cmb094ZALVANO010F010.MaxLength = 2
        Me.cmb094ZALVANO010F010.Name = "cmb094ZALVANO010F010"
        Me.cmb094ZALVANO010F010.Size = New Size(50, 23)
        Me.cmb094ZALVANO010F010.TabIndex = 6
        Me.cmb094ZALVANO010F010.ValueMember = "MNGSTATUS_CD"
        ' 
        ' nud093ZALVANO010F010
        ' 
        Me.nud093ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.nud093ZALVANO010F010.Location = New Point(144, 24)
        Me.nud093ZALVANO010F010.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud093ZALVANO010F010.Name = "nud093ZALVANO010F010"
        Me.nud093ZALVANO010F010.Size = New Size(43, 22)
        Me.nud093ZALVANO010F010.TabIndex = 5
        Me.nud093ZALVANO010F010.TextAlign = HorizontalAlignment.Right
        Me.nud093ZALVANO010F010.Value = New Decimal(New Integer() {0, 0, 0, 0})
        ' 
        ' dte091ZALVANO010F010
        ' 
        Me.dte091ZALVANO010F010.DateValue = New Date(0L)
        Me.dte091ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.dte091ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.dte091ZALVANO010F010.Location = New Point(4, 24)
        Me.dte091ZALVANO010F010.Name = "dte091ZALVANO010F010"
        Me.dte091ZALVANO010F010.Size = New Size(111, 23)
        Me.dte091ZALVANO010F010.TabIndex = 3
        ' 
        ' lbl092ZALVANO010F010
        ' 
        Me.lbl092ZALVANO010F010.Location = New Point(120, 28)
        Me.lbl092ZALVANO010F010.Name = "lbl092ZALVANO010F010"
        Me.lbl092ZALVANO010F010.Size = New Size(23, 15)
        Me.lbl092ZALVANO010F010.TabIndex = 0
        Me.lbl092ZALVANO010F010.Text = "数"
        ' 
        ' tpg127ZALVANO010F010
        ' 
        Me.tpg127ZALVANO010F010.BackColor = SystemColors.Control
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn492ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl210ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn150ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl160ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl161ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn155ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn156ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn157ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn153ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn154ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl158ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl159ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.txt182ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.txt170ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn180ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn168ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.pnl206ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.pnl208ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.pnl198ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.pnl200ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.pnl193ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.cmb164ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl163ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl165ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.cmb176ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl175ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl177ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.cmb172ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl173ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.cmb169ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.cmb184ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl183ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl185ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn192ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.cmb189ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl190ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.cmb181ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.txt187ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl186ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn188ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn174ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn191ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.pnl195ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.grp211ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl171ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.dgv162ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.chk128ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.chk129ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.chk130ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.chk131ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.chk132ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.grp135ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.chk151ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.chk152ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn134ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.btn133ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.dte179ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.dte167ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl178ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Controls.Add(Me.lbl166ZALVANO010F010)
        Me.tpg127ZALVANO010F010.Location = New Point(4, 25)
        Me.tpg127ZALVANO010F010.Name = "tpg127ZALVANO010F010"
        Me.tpg127ZALVANO010F010.Size = New Size(1262, 584)
        Me.tpg127ZALVANO010F010.TabIndex = 50
        Me.tpg127ZALVANO010F010.Text = C_MSG_LEND
        ' 
        ' btn492ZALVANO010F010
        ' 
        Me.btn492ZALVANO010F010.Location = New Point(662, 535)
        Me.btn492ZALVANO010F010.Name = "btn492ZALVANO010F010"
        Me.btn492ZALVANO010F010.Size = New Size(85, 40)
        Me.btn492ZALVANO010F010.TabIndex = 0
        Me.btn492ZALVANO010F010.TabStop = False
        Me.btn492ZALVANO010F010.Text = "貸出準備"
        Me.btn492ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' lbl210ZALVANO010F010
        ' 
        Me.lbl210ZALVANO010F010.BackColor = SystemColors.Control
        Me.lbl210ZALVANO010F010.Location = New Point(1201, 513)
        Me.lbl210ZALVANO010F010.Name = "lbl210ZALVANO010F010"
        Me.lbl210ZALVANO010F010.Size = New Size(39, 15)
        Me.lbl210ZALVANO010F010.TabIndex = 59
        Me.lbl210ZALVANO010F010.Text = "氏名"
        Me.lbl210ZALVANO010F010.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' btn150ZALVANO010F010
        ' 
        Me.btn150ZALVANO010F010.Location = New Point(927, 32)
        Me.btn150ZALVANO010F010.Name = "btn150ZALVANO010F010"
        Me.btn150ZALVANO010F010.Size = New Size(85, 40)
        Me.btn150ZALVANO010F010.TabIndex = 9
        Me.btn150ZALVANO010F010.TabStop = False
        Me.btn150ZALVANO010F010.Text = "条件検索" & vbCrLf & "(&W)"
        Me.btn150ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' lbl160ZALVANO010F010
        ' 
        Me.lbl160ZALVANO010F010.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl160ZALVANO010F010.Location = New Point(1169, 86)
        Me.lbl160ZALVANO010F010.Name = "lbl160ZALVANO010F010"
        Me.lbl160ZALVANO010F010.Size = New Size(64, 20)
        Me.lbl160ZALVANO010F010.TabIndex = 20
        Me.lbl160ZALVANO010F010.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' lbl161ZALVANO010F010
        ' 
        Me.lbl161ZALVANO010F010.Location = New Point(1232, 89)
        Me.lbl161ZALVANO010F010.Name = "lbl161ZALVANO010F010"
        Me.lbl161ZALVANO010F010.Size = New Size(23, 15)
        Me.lbl161ZALVANO010F010.TabIndex = 21
        Me.lbl161ZALVANO010F010.Text = "件"
        ' 
        ' btn155ZALVANO010F010
        ' 
        Me.btn155ZALVANO010F010.Location = New Point(236, 84)
        Me.btn155ZALVANO010F010.Name = "btn155ZALVANO010F010"
        Me.btn155ZALVANO010F010.Size = New Size(113, 23)
        Me.btn155ZALVANO010F010.TabIndex = 14
        Me.btn155ZALVANO010F010.TabStop = False
        Me.btn155ZALVANO010F010.Text = "並べ替え"
        Me.btn155ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' btn156ZALVANO010F010
        ' 
        Me.btn156ZALVANO010F010.Location = New Point(351, 84)
        Me.btn156ZALVANO010F010.Name = "btn156ZALVANO010F010"
        Me.btn156ZALVANO010F010.Size = New Size(113, 23)
        Me.btn156ZALVANO010F010.TabIndex = 15
        Me.btn156ZALVANO010F010.TabStop = False
        Me.btn156ZALVANO010F010.Text = "選択外クリア"
        Me.btn156ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' btn157ZALVANO010F010
        ' 
        Me.btn157ZALVANO010F010.Location = New Point(466, 84)
        Me.btn157ZALVANO010F010.Name = "btn157ZALVANO010F010"
        Me.btn157ZALVANO010F010.Size = New Size(113, 23)
        Me.btn157ZALVANO010F010.TabIndex = 16
        Me.btn157ZALVANO010F010.TabStop = False
        Me.btn157ZALVANO010F010.Text = "全クリア"
        Me.btn157ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' btn153ZALVANO010F010
        ' 
        Me.btn153ZALVANO010F010.Location = New Point(6, 84)
        Me.btn153ZALVANO010F010.Name = "btn153ZALVANO010F010"
        Me.btn153ZALVANO010F010.Size = New Size(113, 23)
        Me.btn153ZALVANO010F010.TabIndex = 12
        Me.btn153ZALVANO010F010.TabStop = False
        Me.btn153ZALVANO010F010.Text = "全選択"
        Me.btn153ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' btn154ZALVANO010F010
        ' 
        Me.btn154ZALVANO010F010.Location = New Point(121, 84)
        Me.btn154ZALVANO010F010.Name = "btn154ZALVANO010F010"
        Me.btn154ZALVANO010F010.Size = New Size(113, 23)
        Me.btn154ZALVANO010F010.TabIndex = 13
        Me.btn154ZALVANO010F010.TabStop = False
        Me.btn154ZALVANO010F010.Text = "全解除"
        Me.btn154ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' lbl158ZALVANO010F010
        ' 
        Me.lbl158ZALVANO010F010.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl158ZALVANO010F010.Location = New Point(1092, 86)
        Me.lbl158ZALVANO010F010.Name = "lbl158ZALVANO010F010"
        Me.lbl158ZALVANO010F010.Size = New Size(64, 20)
        Me.lbl158ZALVANO010F010.TabIndex = 18
        Me.lbl158ZALVANO010F010.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' lbl159ZALVANO010F010
        ' 
        Me.lbl159ZALVANO010F010.Location = New Point(1155, 89)
        Me.lbl159ZALVANO010F010.Name = "lbl159ZALVANO010F010"
        Me.lbl159ZALVANO010F010.Size = New Size(15, 15)
        Me.lbl159ZALVANO010F010.TabIndex = 19
        Me.lbl159ZALVANO010F010.Text = "/"
        ' 
        ' txt182ZALVANO010F010
        ' 
        Me.txt182ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.txt182ZALVANO010F010.ImeMode = ImeMode.On
        Me.txt182ZALVANO010F010.Location = New Point(675, 463)
        Me.txt182ZALVANO010F010.Margin = New Padding(0, 3, 3, 3)
        Me.txt182ZALVANO010F010.MaxLength = 20
        Me.txt182ZALVANO010F010.Name = "txt182ZALVANO010F010"
        Me.txt182ZALVANO010F010.Size = New Size(198, 22)
        Me.txt182ZALVANO010F010.TabIndex = 42
        ' 
        ' txt170ZALVANO010F010
        ' 
        Me.txt170ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.txt170ZALVANO010F010.ImeMode = ImeMode.On
        Me.txt170ZALVANO010F010.Location = New Point(675, 439)
        Me.txt170ZALVANO010F010.Margin = New Padding(0, 3, 3, 3)
        Me.txt170ZALVANO010F010.MaxLength = 20
        Me.txt170ZALVANO010F010.Name = "txt170ZALVANO010F010"
        Me.txt170ZALVANO010F010.Size = New Size(198, 22)
        Me.txt170ZALVANO010F010.TabIndex = 30
        ' 
        ' btn180ZALVANO010F010
        ' 
        Me.btn180ZALVANO010F010.ButtonText = "帯出者"
        Me.btn180ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.btn180ZALVANO010F010.Location = New Point(508, 463)
        Me.btn180ZALVANO010F010.Name = "btn180ZALVANO010F010"
        Me.btn180ZALVANO010F010.Size = New Size(75, 23)
        Me.btn180ZALVANO010F010.TabIndex = 40
        Me.btn180ZALVANO010F010.TabStop = False
        ' 
        ' btn168ZALVANO010F010
        ' 
        Me.btn168ZALVANO010F010.ButtonText = "借用者"
        Me.btn168ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.btn168ZALVANO010F010.Location = New Point(508, 439)
        Me.btn168ZALVANO010F010.Name = "btn168ZALVANO010F010"
        Me.btn168ZALVANO010F010.Size = New Size(75, 23)
        Me.btn168ZALVANO010F010.TabIndex = 28
        Me.btn168ZALVANO010F010.TabStop = False
        ' 
        ' pnl206ZALVANO010F010
        ' 
        Me.pnl206ZALVANO010F010.BorderStyle = BorderStyle.Fixed3D
        Me.pnl206ZALVANO010F010.Controls.Add(Me.lbl207ZALVANO010F010)
        Me.pnl206ZALVANO010F010.Location = New Point(1137, 510)
        Me.pnl206ZALVANO010F010.Name = "pnl206ZALVANO010F010"
        Me.pnl206ZALVANO010F010.Size = New Size(43, 22)
        Me.pnl206ZALVANO010F010.TabIndex = 57
        ' 
        ' lbl207ZALVANO010F010
        ' 
        Me.lbl207ZALVANO010F010.Dock = DockStyle.Fill
        Me.lbl207ZALVANO010F010.Location = New Point(0, 0)
        Me.lbl207ZALVANO010F010.Name = "lbl207ZALVANO010F010"
        Me.lbl207ZALVANO010F010.Size = New Size(39, 18)
        Me.lbl207ZALVANO010F010.TabIndex = 0
        Me.lbl207ZALVANO010F010.Text = "両方"
        Me.lbl207ZALVANO010F010.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' pnl208ZALVANO010F010
        ' 
        Me.pnl208ZALVANO010F010.BorderStyle = BorderStyle.Fixed3D
        Me.pnl208ZALVANO010F010.Controls.Add(Me.btn209ZALVANO010F010)
        Me.pnl208ZALVANO010F010.Location = New Point(1137, 532)
        Me.pnl208ZALVANO010F010.Name = "pnl208ZALVANO010F010"
        Me.pnl208ZALVANO010F010.Size = New Size(43, 50)
        Me.pnl208ZALVANO010F010.TabIndex = 58
        ' 
        ' btn209ZALVANO010F010
        ' 
        Me.btn209ZALVANO010F010.Location = New Point(8, 12)
        Me.btn209ZALVANO010F010.Name = "btn209ZALVANO010F010"
        Me.btn209ZALVANO010F010.Size = New Size(24, 24)
        Me.btn209ZALVANO010F010.TabIndex = 0
        Me.btn209ZALVANO010F010.TabStop = False
        Me.btn209ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' pnl198ZALVANO010F010
        ' 
        Me.pnl198ZALVANO010F010.BorderStyle = BorderStyle.Fixed3D
        Me.pnl198ZALVANO010F010.Controls.Add(Me.chk491ZALVANO010F010)
        Me.pnl198ZALVANO010F010.Controls.Add(Me.lbl199ZALVANO010F010)
        Me.pnl198ZALVANO010F010.Location = New Point(923, 510)
        Me.pnl198ZALVANO010F010.Name = "pnl198ZALVANO010F010"
        Me.pnl198ZALVANO010F010.Size = New Size(214, 22)
        Me.pnl198ZALVANO010F010.TabIndex = 55
        ' 
        ' chk491ZALVANO010F010
        ' 
        Me.chk491ZALVANO010F010.Comment = ""
        Me.chk491ZALVANO010F010.LinkControls = New String() {""}
        Me.chk491ZALVANO010F010.Location = New Point(74, 0)
        Me.chk491ZALVANO010F010.Name = "chk491ZALVANO010F010"
        Me.chk491ZALVANO010F010.Size = New Size(139, 19)
        Me.chk491ZALVANO010F010.TabIndex = 1
        Me.chk491ZALVANO010F010.Text = "未処理分も含む"
        Me.chk491ZALVANO010F010.UseVisualStyleBackColor = True
        ' 
        ' lbl199ZALVANO010F010
        ' 
        Me.lbl199ZALVANO010F010.Dock = DockStyle.Fill
    End Sub

End Class
