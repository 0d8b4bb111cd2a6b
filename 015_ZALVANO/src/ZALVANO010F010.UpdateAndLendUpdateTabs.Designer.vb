Partial Class ZALVANO010F010
    Inherits ZALVANO000F010

    ''' <summary>
    ''' 更新・貸出更新タブ（と監査タブの検索枠）の名前・親・配置。同じ並びの受領/貸出タブの部品に倣う。
    ''' </summary>
    Private Sub InitializeComponentPart7()
        Me.chk261ZALVANO010F010.Comment = ""
        Me.chk261ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.chk261ZALVANO010F010.LinkControls = New String() {""}
        Me.chk261ZALVANO010F010.Location = New Point(11, 4)
        Me.chk261ZALVANO010F010.Name = "chk261ZALVANO010F010"
        Me.chk261ZALVANO010F010.Size = New Size(77, 19)
        Me.chk261ZALVANO010F010.TabIndex = 0
        Me.chk261ZALVANO010F010.Text = "診療録"
        Me.chk261ZALVANO010F010.UseVisualStyleBackColor = True
        Me.tpg260ZALVANO010F010.Controls.Add(Me.chk261ZALVANO010F010)
        Me.chk262ZALVANO010F010.Comment = ""
        Me.chk262ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.chk262ZALVANO010F010.LinkControls = New String() {""}
        Me.chk262ZALVANO010F010.Location = New Point(113, 4)
        Me.chk262ZALVANO010F010.Name = "chk262ZALVANO010F010"
        Me.chk262ZALVANO010F010.Size = New Size(77, 19)
        Me.chk262ZALVANO010F010.TabIndex = 1
        Me.chk262ZALVANO010F010.Text = "サマリ"
        Me.chk262ZALVANO010F010.UseVisualStyleBackColor = True
        Me.tpg260ZALVANO010F010.Controls.Add(Me.chk262ZALVANO010F010)
        Me.chk263ZALVANO010F010.Comment = ""
        Me.chk263ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.chk263ZALVANO010F010.LinkControls = New String() {""}
        Me.chk263ZALVANO010F010.Location = New Point(222, 4)
        Me.chk263ZALVANO010F010.Name = "chk263ZALVANO010F010"
        Me.chk263ZALVANO010F010.Size = New Size(77, 19)
        Me.chk263ZALVANO010F010.TabIndex = 2
        Me.chk263ZALVANO010F010.Text = "看護サ"
        Me.chk263ZALVANO010F010.UseVisualStyleBackColor = True
        Me.tpg260ZALVANO010F010.Controls.Add(Me.chk263ZALVANO010F010)
        Me.chk264ZALVANO010F010.Comment = ""
        Me.chk264ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.chk264ZALVANO010F010.LinkControls = New String() {""}
        Me.chk264ZALVANO010F010.Location = New Point(331, 4)
        Me.chk264ZALVANO010F010.Name = "chk264ZALVANO010F010"
        Me.chk264ZALVANO010F010.Size = New Size(77, 19)
        Me.chk264ZALVANO010F010.TabIndex = 3
        Me.chk264ZALVANO010F010.Text = "OPE記"
        Me.chk264ZALVANO010F010.UseVisualStyleBackColor = True
        Me.tpg260ZALVANO010F010.Controls.Add(Me.chk264ZALVANO010F010)
        Me.chk265ZALVANO010F010.Comment = ""
        Me.chk265ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        Me.chk265ZALVANO010F010.LinkControls = New String() {""}
        Me.chk265ZALVANO010F010.Location = New Point(440, 4)
        Me.chk265ZALVANO010F010.Name = "chk265ZALVANO010F010"
        Me.chk265ZALVANO010F010.Size = New Size(77, 19)
        Me.chk265ZALVANO010F010.TabIndex = 4
        Me.chk265ZALVANO010F010.Text = "フルム"
        Me.chk265ZALVANO010F010.UseVisualStyleBackColor = True
        Me.tpg260ZALVANO010F010.Controls.Add(Me.chk265ZALVANO010F010)
        Me.grp266ZALVANO010F010.Location = New Point(4, 17)
        Me.grp266ZALVANO010F010.Name = "grp266ZALVANO010F010"
        Me.grp266ZALVANO010F010.Size = New Size(725, 64)
        Me.grp266ZALVANO010F010.TabIndex = 8
        Me.grp266ZALVANO010F010.TabStop = False
        Me.chk267ZALVANO010F010.Comment = ""
        Me.chk267ZALVANO010F010.LinkControls = New String() {"cmb268ZALVANO010F010"}
        Me.chk267ZALVANO010F010.Location = New Point(7, 14)
        Me.chk267ZALVANO010F010.Name = "chk267ZALVANO010F010"
        Me.chk267ZALVANO010F010.Size = New Size(74, 19)
        Me.chk267ZALVANO010F010.TabIndex = 0
        Me.chk267ZALVANO010F010.Text = "診療科"
        Me.chk267ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp266ZALVANO010F010.Controls.Add(Me.chk267ZALVANO010F010)
        Me.cmb268ZALVANO010F010.ColWidths = New String() {"2", "32"}
        Me.cmb268ZALVANO010F010.DisplayMember = "DEPT_CD"
        Me.cmb268ZALVANO010F010.DisplayMemberEx = "DEPT_NM"
        Me.cmb268ZALVANO010F010.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmb268ZALVANO010F010.DropDownWidth = 281
        Me.cmb268ZALVANO010F010.ImeMode = ImeMode.Off
        Me.cmb268ZALVANO010F010.LinkControl = "lbl269ZALVANO010F010"
        Me.cmb268ZALVANO010F010.Location = New Point(76, 12)
        Me.cmb268ZALVANO010F010.MaxLength = 2
        Me.cmb268ZALVANO010F010.Name = "cmb268ZALVANO010F010"
        Me.cmb268ZALVANO010F010.Size = New Size(46, 23)
        Me.cmb268ZALVANO010F010.TabIndex = 1
        Me.cmb268ZALVANO010F010.ValueMember = "DEPT_CD"
        Me.grp266ZALVANO010F010.Controls.Add(Me.cmb268ZALVANO010F010)
        Me.lbl269ZALVANO010F010.AutoEllipsis = True
        Me.lbl269ZALVANO010F010.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl269ZALVANO010F010.Location = New Point(124, 13)
        Me.lbl269ZALVANO010F010.Name = "lbl269ZALVANO010F010"
        Me.lbl269ZALVANO010F010.Size = New Size(168, 20)
        Me.lbl269ZALVANO010F010.TabIndex = 2
        Me.lbl269ZALVANO010F010.TextAlign = ContentAlignment.MiddleLeft
        Me.grp266ZALVANO010F010.Controls.Add(Me.lbl269ZALVANO010F010)
        Me.chk270ZALVANO010F010.Comment = ""
        Me.chk270ZALVANO010F010.LinkControls = New String() {"dte271ZALVANO010F010", "dte273ZALVANO010F010"}
        Me.chk270ZALVANO010F010.Location = New Point(7, 40)
        Me.chk270ZALVANO010F010.Name = "chk270ZALVANO010F010"
        Me.chk270ZALVANO010F010.Size = New Size(74, 19)
        Me.chk270ZALVANO010F010.TabIndex = 3
        Me.chk270ZALVANO010F010.Text = C_LBLTITLE_END_KONZAI
        Me.chk270ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp266ZALVANO010F010.Controls.Add(Me.chk270ZALVANO010F010)
        Me.dte271ZALVANO010F010.DateValue = New Date(0L)
        Me.dte271ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.dte271ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.dte271ZALVANO010F010.Location = New Point(76, 37)
        Me.dte271ZALVANO010F010.Name = "dte271ZALVANO010F010"
        Me.dte271ZALVANO010F010.Size = New Size(111, 23)
        Me.dte271ZALVANO010F010.TabIndex = 4
        Me.dte271ZALVANO010F010.ToDateLinkControl = "dte273ZALVANO010F010"
        Me.grp266ZALVANO010F010.Controls.Add(Me.dte271ZALVANO010F010)
        Me.lbl272ZALVANO010F010.Location = New Point(188, 42)
        Me.lbl272ZALVANO010F010.Name = "lbl272ZALVANO010F010"
        Me.lbl272ZALVANO010F010.Size = New Size(23, 15)
        Me.lbl272ZALVANO010F010.TabIndex = 5
        Me.lbl272ZALVANO010F010.Text = "～"
        Me.grp266ZALVANO010F010.Controls.Add(Me.lbl272ZALVANO010F010)
        Me.dte273ZALVANO010F010.DateValue = New Date(0L)
        Me.dte273ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.dte273ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.dte273ZALVANO010F010.Location = New Point(213, 37)
        Me.dte273ZALVANO010F010.Name = "dte273ZALVANO010F010"
        Me.dte273ZALVANO010F010.Size = New Size(111, 23)
        Me.dte273ZALVANO010F010.TabIndex = 6
        Me.grp266ZALVANO010F010.Controls.Add(Me.dte273ZALVANO010F010)
        Me.rdo274ZALVANO010F010.Checked = True
        Me.rdo274ZALVANO010F010.Location = New Point(308, 14)
        Me.rdo274ZALVANO010F010.Name = "rdo274ZALVANO010F010"
        Me.rdo274ZALVANO010F010.Size = New Size(89, 19)
        Me.rdo274ZALVANO010F010.TabIndex = 7
        Me.rdo274ZALVANO010F010.TabStop = True
        Me.rdo274ZALVANO010F010.Text = "患者番号"
        Me.rdo274ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp266ZALVANO010F010.Controls.Add(Me.rdo274ZALVANO010F010)
        Me.rdo275ZALVANO010F010.Location = New Point(403, 14)
        Me.rdo275ZALVANO010F010.Name = "rdo275ZALVANO010F010"
        Me.rdo275ZALVANO010F010.Size = New Size(89, 19)
        Me.rdo275ZALVANO010F010.TabIndex = 8
        Me.rdo275ZALVANO010F010.Text = "病歴番号"
        Me.rdo275ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp266ZALVANO010F010.Controls.Add(Me.rdo275ZALVANO010F010)
        Me.rdo276ZALVANO010F010.Location = New Point(498, 14)
        Me.rdo276ZALVANO010F010.Name = "rdo276ZALVANO010F010"
        Me.rdo276ZALVANO010F010.Size = New Size(113, 19)
        Me.rdo276ZALVANO010F010.TabIndex = 9
        Me.rdo276ZALVANO010F010.Text = "患者番+入番"
        Me.rdo276ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp266ZALVANO010F010.Controls.Add(Me.rdo276ZALVANO010F010)
        Me.rdo277ZALVANO010F010.Location = New Point(615, 14)
        Me.rdo277ZALVANO010F010.Name = "rdo277ZALVANO010F010"
        Me.rdo277ZALVANO010F010.Size = New Size(106, 19)
        Me.rdo277ZALVANO010F010.TabIndex = C_LEN_SLIP_CD
        Me.rdo277ZALVANO010F010.Text = "バーコード"
        Me.rdo277ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp266ZALVANO010F010.Controls.Add(Me.rdo277ZALVANO010F010)
        Me.msk278ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.msk278ZALVANO010F010.ForeColor = SystemColors.WindowText
        Me.msk278ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.msk278ZALVANO010F010.InsertKeyMode = InsertKeyMode.Overwrite
        Me.msk278ZALVANO010F010.Location = New Point(327, 38)
        Me.msk278ZALVANO010F010.Mask = "9999999999"
        Me.msk278ZALVANO010F010.Name = "msk278ZALVANO010F010"
        Me.msk278ZALVANO010F010.ResetOnSpace = False
        Me.msk278ZALVANO010F010.Size = New Size(86, 22)
        Me.msk278ZALVANO010F010.TabIndex = 11
        Me.msk278ZALVANO010F010.TextAlign = HorizontalAlignment.Right
        Me.grp266ZALVANO010F010.Controls.Add(Me.msk278ZALVANO010F010)
        Me.num279ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.num279ZALVANO010F010.ForeColor = SystemColors.WindowText
        Me.num279ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.num279ZALVANO010F010.Location = New Point(416, 38)
        Me.num279ZALVANO010F010.Maximum = "999"
        Me.num279ZALVANO010F010.MaxLength = 3
        Me.num279ZALVANO010F010.Minimum = "0"
        Me.num279ZALVANO010F010.Name = "num279ZALVANO010F010"
        Me.num279ZALVANO010F010.Size = New Size(31, 22)
        Me.num279ZALVANO010F010.TabIndex = 12
        Me.num279ZALVANO010F010.TextAlign = HorizontalAlignment.Right
        Me.grp266ZALVANO010F010.Controls.Add(Me.num279ZALVANO010F010)
        Me.chk281ZALVANO010F010.Comment = ""
        Me.chk281ZALVANO010F010.LinkControls = New String() {""}
        Me.chk281ZALVANO010F010.Location = New Point(1055, 47)
        Me.chk281ZALVANO010F010.Name = "chk281ZALVANO010F010"
        Me.chk281ZALVANO010F010.Size = New Size(154, 19)
        Me.chk281ZALVANO010F010.TabIndex = 11
        Me.chk281ZALVANO010F010.Text = "入院中歴を表示"
        Me.chk281ZALVANO010F010.UseVisualStyleBackColor = True
        Me.chk282ZALVANO010F010.Comment = ""
        Me.chk282ZALVANO010F010.LinkControls = New String() {""}
        Me.chk282ZALVANO010F010.Location = New Point(1055, 66)
        Me.chk282ZALVANO010F010.Name = "chk282ZALVANO010F010"
        Me.chk282ZALVANO010F010.Size = New Size(154, 19)
        Me.chk282ZALVANO010F010.TabIndex = 12
        Me.chk282ZALVANO010F010.Text = "表示と同時に選択"
        Me.chk282ZALVANO010F010.UseVisualStyleBackColor = True
        Me.dgv292ZALVANO010F010.AllowUserToAddRows = False
        Me.dgv292ZALVANO010F010.AllowUserToDeleteRows = False
        Me.dgv292ZALVANO010F010.AllowUserToResizeRows = False
        Me.dgv292ZALVANO010F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv292ZALVANO010F010.EditMode = DataGridViewEditMode.EditOnEnter
        Me.dgv292ZALVANO010F010.EnableHeadersVisualStyles = False
        Me.dgv292ZALVANO010F010.Location = New Point(6, 107)
        Me.dgv292ZALVANO010F010.MultiSelect = False
        Me.dgv292ZALVANO010F010.Name = "dgv292ZALVANO010F010"
        Me.dgv292ZALVANO010F010.ReadOnly = True
        Me.dgv292ZALVANO010F010.RowHeadersVisible = False
        Me.dgv292ZALVANO010F010.RowTemplate.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.dgv292ZALVANO010F010.RowTemplate.Height = 23
        Me.dgv292ZALVANO010F010.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.dgv292ZALVANO010F010.Size = New Size(1251, 301)
        Me.dgv292ZALVANO010F010.TabIndex = 23
        Me.dgv292ZALVANO010F010.TabStop = False
        Me.c01292ZALVANO010F010.DataPropertyName = "SELECTED"
        Me.c01292ZALVANO010F010.FalseValue = "0"
        Me.c01292ZALVANO010F010.HeaderText = ""
        Me.c01292ZALVANO010F010.Name = C_COL_UPDATE_SELECTED
        Me.c01292ZALVANO010F010.ReadOnly = True
        Me.c01292ZALVANO010F010.Resizable = DataGridViewTriState.[False]
        Me.c01292ZALVANO010F010.TrueValue = "-1"
        Me.c01292ZALVANO010F010.Width = 25
        Me.c02292ZALVANO010F010.DataPropertyName = "PATIENT_NO"
        Me.c02292ZALVANO010F010.FillWeight = 95.0F
        Me.c02292ZALVANO010F010.HeaderText = "患者番号"
        Me.c02292ZALVANO010F010.Name = C_COL_UPDATE_PATIENT_NO
        Me.c02292ZALVANO010F010.ReadOnly = True
        Me.c02292ZALVANO010F010.Resizable = DataGridViewTriState.[True]
        Me.c02292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c02292ZALVANO010F010.ToolTipText = "患者番号"
        Me.c02292ZALVANO010F010.Width = 95
        Me.c03292ZALVANO010F010.DataPropertyName = C_SORT_HISTORY_NO_SRC
        Me.c03292ZALVANO010F010.FillWeight = 70.0F
        Me.c03292ZALVANO010F010.HeaderText = "歴番号"
        Me.c03292ZALVANO010F010.Name = "c03292ZALVANO010F010"
        Me.c03292ZALVANO010F010.ReadOnly = True
        Me.c03292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c03292ZALVANO010F010.ToolTipText = "歴番号"
        Me.c03292ZALVANO010F010.Width = 70
        Me.c04292ZALVANO010F010.DataPropertyName = "BYOREKI_NO"
        Me.c04292ZALVANO010F010.FillWeight = 95.0F
        Me.c04292ZALVANO010F010.HeaderText = "病歴番号"
        Me.c04292ZALVANO010F010.Name = "c04292ZALVANO010F010"
        Me.c04292ZALVANO010F010.ReadOnly = True
        Me.c04292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c04292ZALVANO010F010.ToolTipText = "病歴番号"
        Me.c04292ZALVANO010F010.Width = 95
        Me.c05292ZALVANO010F010.DataPropertyName = "PATIENT_NM"
        Me.c05292ZALVANO010F010.FillWeight = 120.0F
        Me.c05292ZALVANO010F010.HeaderText = "氏名"
        Me.c05292ZALVANO010F010.Name = "c05292ZALVANO010F010"
        Me.c05292ZALVANO010F010.ReadOnly = True
        Me.c05292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c05292ZALVANO010F010.ToolTipText = "氏名"
        Me.c05292ZALVANO010F010.Width = 120
        Me.c06292ZALVANO010F010.DataPropertyName = "DEPT_RNM"
        Me.c06292ZALVANO010F010.FillWeight = 65.0F
        Me.c06292ZALVANO010F010.HeaderText = "診療科"
        Me.c06292ZALVANO010F010.Name = "c06292ZALVANO010F010"
        Me.c06292ZALVANO010F010.ReadOnly = True
        Me.c06292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c06292ZALVANO010F010.ToolTipText = "診療科"
        Me.c06292ZALVANO010F010.Width = 65
        Me.c07292ZALVANO010F010.DataPropertyName = "START_DT"
        Me.c07292ZALVANO010F010.FillWeight = 110.0F
        Me.c07292ZALVANO010F010.HeaderText = C_GRDTITLE_START_KONZAI
        Me.c07292ZALVANO010F010.Name = C_COL_UPDATE_START_DT
        Me.c07292ZALVANO010F010.ReadOnly = True
        Me.c07292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c07292ZALVANO010F010.ToolTipText = C_GRDTITLE_START_KONZAI
        Me.c07292ZALVANO010F010.Width = 110
        Me.c08292ZALVANO010F010.DataPropertyName = "END_DT"
        Me.c08292ZALVANO010F010.FillWeight = 110.0F
        Me.c08292ZALVANO010F010.HeaderText = C_GRDTITLE_END_KONZAI
        Me.c08292ZALVANO010F010.Name = C_COL_UPDATE_END_DT
        Me.c08292ZALVANO010F010.ReadOnly = True
        Me.c08292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c08292ZALVANO010F010.ToolTipText = C_GRDTITLE_END_KONZAI
        Me.c08292ZALVANO010F010.Width = 110
        Me.c09292ZALVANO010F010.DataPropertyName = "DOCTOR_NM"
        Me.c09292ZALVANO010F010.FillWeight = 120.0F
        Me.c09292ZALVANO010F010.HeaderText = "医師"
        Me.c09292ZALVANO010F010.Name = "c09292ZALVANO010F010"
        Me.c09292ZALVANO010F010.ReadOnly = True
        Me.c09292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c09292ZALVANO010F010.ToolTipText = "医師"
        Me.c09292ZALVANO010F010.Width = 120
        Me.c10292ZALVANO010F010.DataPropertyName = "CNT"
        Me.c10292ZALVANO010F010.FillWeight = 50.0F
        Me.c10292ZALVANO010F010.HeaderText = "数"
        Me.c10292ZALVANO010F010.Name = "c10292ZALVANO010F010"
        Me.c10292ZALVANO010F010.ReadOnly = True
        Me.c10292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c10292ZALVANO010F010.ToolTipText = "数"
        Me.c10292ZALVANO010F010.Width = 50
        Me.c11292ZALVANO010F010.DataPropertyName = "LENDITEM_RNM"
        Me.c11292ZALVANO010F010.FillWeight = 65.0F
        Me.c11292ZALVANO010F010.HeaderText = "対象物"
        Me.c11292ZALVANO010F010.Name = "c11292ZALVANO010F010"
        Me.c11292ZALVANO010F010.ReadOnly = True
        Me.c11292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c11292ZALVANO010F010.ToolTipText = "対象物"
        Me.c11292ZALVANO010F010.Width = 65
        Me.c12292ZALVANO010F010.DataPropertyName = "MNGSTATUS1_RNM"
        Me.c12292ZALVANO010F010.FillWeight = 65.0F
        Me.c12292ZALVANO010F010.HeaderText = "管理"
        Me.c12292ZALVANO010F010.Name = C_COL_UPDATE_MNGSTATUS
        Me.c12292ZALVANO010F010.ReadOnly = True
        Me.c12292ZALVANO010F010.Resizable = DataGridViewTriState.[True]
        Me.c12292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c12292ZALVANO010F010.ToolTipText = "管理状況"
        Me.c12292ZALVANO010F010.Width = 65
        Me.c13292ZALVANO010F010.DataPropertyName = "KEEPLCT_RNM"
        Me.c13292ZALVANO010F010.FillWeight = 65.0F
        Me.c13292ZALVANO010F010.HeaderText = "保場所"
        Me.c13292ZALVANO010F010.Name = "c13292ZALVANO010F010"
        Me.c13292ZALVANO010F010.ReadOnly = True
        Me.c13292ZALVANO010F010.SortMode = DataGridViewColumnSortMode.Programmatic
        Me.c13292ZALVANO010F010.ToolTipText = "保管場所"
        Me.c13292ZALVANO010F010.Width = 65
        Me.c14292ZALVANO010F010.HeaderText = ""
        Me.c14292ZALVANO010F010.ImageIdx = clsBmp.Enum_BmpType.Delete
        Me.c14292ZALVANO010F010.Name = C_COL_UPDATE_DEL
        Me.c14292ZALVANO010F010.ReadOnly = True
        Me.c14292ZALVANO010F010.Resizable = DataGridViewTriState.[False]
        Me.c14292ZALVANO010F010.Width = 24
        Me.lbl296ZALVANO010F010.Location = New System.Drawing.Point(4, 440)
        Me.lbl296ZALVANO010F010.Name = "lbl296ZALVANO010F010"
        Me.lbl296ZALVANO010F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl296ZALVANO010F010.TabIndex = 24
        Me.lbl296ZALVANO010F010.Text = " 受領日"
        Me.lbl300ZALVANO010F010.Location = New System.Drawing.Point(4, 464)
        Me.lbl300ZALVANO010F010.Name = "lbl300ZALVANO010F010"
        Me.lbl300ZALVANO010F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl300ZALVANO010F010.TabIndex = 25
        Me.lbl300ZALVANO010F010.Text = "管理状況"
        Me.lbl303ZALVANO010F010.Location = New System.Drawing.Point(4, 488)
        Me.lbl303ZALVANO010F010.Name = "lbl303ZALVANO010F010"
        Me.lbl303ZALVANO010F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl303ZALVANO010F010.TabIndex = 26
        Me.lbl303ZALVANO010F010.Text = "保管場所"
        Me.lbl306ZALVANO010F010.Location = New System.Drawing.Point(4, 512)
        Me.lbl306ZALVANO010F010.Name = "lbl306ZALVANO010F010"
        Me.lbl306ZALVANO010F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl306ZALVANO010F010.TabIndex = 27
        Me.lbl306ZALVANO010F010.Text = "整理状況"
        Me.btn309ZALVANO010F010.ButtonText = "受領者"
        Me.btn309ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn309ZALVANO010F010.Location = New System.Drawing.Point(3, 532)
        Me.btn309ZALVANO010F010.Name = "btn309ZALVANO010F010"
        Me.btn309ZALVANO010F010.Size = New System.Drawing.Size(74, 23)
        Me.btn309ZALVANO010F010.TabIndex = 28
        Me.btn309ZALVANO010F010.TabStop = False
        Me.dte334ZALVANO010F010.DateValue = New Date(CType(0, Long))
        Me.dte334ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte334ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte334ZALVANO010F010.Location = New System.Drawing.Point(4, 24)
        Me.dte334ZALVANO010F010.Name = "dte334ZALVANO010F010"
        Me.dte334ZALVANO010F010.Size = New System.Drawing.Size(114, 24)
        Me.dte334ZALVANO010F010.TabIndex = 3
        Me.pnl330ZALVANO010F010.Controls.Add(Me.dte334ZALVANO010F010)
        Me.lbl335ZALVANO010F010.Location = New System.Drawing.Point(120, 28)
        Me.lbl335ZALVANO010F010.Name = "lbl335ZALVANO010F010"
        Me.lbl335ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl335ZALVANO010F010.TabIndex = 4
        Me.lbl335ZALVANO010F010.Text = "数"
        Me.pnl330ZALVANO010F010.Controls.Add(Me.lbl335ZALVANO010F010)
        Me.pnl369ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl369ZALVANO010F010.Location = New System.Drawing.Point(1018, 510)
        Me.pnl369ZALVANO010F010.Name = "pnl369ZALVANO010F010"
        Me.pnl369ZALVANO010F010.Size = New System.Drawing.Size(162, 22)
        Me.pnl369ZALVANO010F010.TabIndex = 39
        Me.tpg260ZALVANO010F010.Controls.Add(Me.pnl369ZALVANO010F010)
        Me.lbl370ZALVANO010F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl370ZALVANO010F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl370ZALVANO010F010.Name = "lbl370ZALVANO010F010"
        Me.lbl370ZALVANO010F010.Size = New System.Drawing.Size(158, 18)
        Me.lbl370ZALVANO010F010.TabIndex = 0
        Me.lbl370ZALVANO010F010.Text = "更新一覧"
        Me.lbl370ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.pnl369ZALVANO010F010.Controls.Add(Me.lbl370ZALVANO010F010)
        Me.pnl371ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl371ZALVANO010F010.Location = New System.Drawing.Point(1018, 532)
        Me.pnl371ZALVANO010F010.Name = "pnl371ZALVANO010F010"
        Me.pnl371ZALVANO010F010.Size = New System.Drawing.Size(162, 50)
        Me.pnl371ZALVANO010F010.TabIndex = 40
        Me.tpg260ZALVANO010F010.Controls.Add(Me.pnl371ZALVANO010F010)
        Me.rdo372ZALVANO010F010.Checked = True
        Me.rdo372ZALVANO010F010.Location = New System.Drawing.Point(5, 4)
        Me.rdo372ZALVANO010F010.Name = "rdo372ZALVANO010F010"
        Me.rdo372ZALVANO010F010.Size = New System.Drawing.Size(70, 19)
        Me.rdo372ZALVANO010F010.TabIndex = 0
        Me.rdo372ZALVANO010F010.TabStop = True
        Me.rdo372ZALVANO010F010.Text = "ﾚﾎﾟｰﾄ"
        Me.rdo372ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl371ZALVANO010F010.Controls.Add(Me.rdo372ZALVANO010F010)
        Me.rdo373ZALVANO010F010.Location = New System.Drawing.Point(5, 26)
        Me.rdo373ZALVANO010F010.Name = "rdo373ZALVANO010F010"
        Me.rdo373ZALVANO010F010.Size = New System.Drawing.Size(70, 19)
        Me.rdo373ZALVANO010F010.TabIndex = 1
        Me.rdo373ZALVANO010F010.Text = "Excel"
        Me.rdo373ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl371ZALVANO010F010.Controls.Add(Me.rdo373ZALVANO010F010)
        Me.btn374ZALVANO010F010.Location = New System.Drawing.Point(81, 12)
        Me.btn374ZALVANO010F010.Name = "btn374ZALVANO010F010"
        Me.btn374ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn374ZALVANO010F010.TabIndex = 2
        Me.btn374ZALVANO010F010.TabStop = False
        Me.btn374ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl371ZALVANO010F010.Controls.Add(Me.btn374ZALVANO010F010)
        Me.btn375ZALVANO010F010.Location = New System.Drawing.Point(106, 12)
        Me.btn375ZALVANO010F010.Name = "btn375ZALVANO010F010"
        Me.btn375ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn375ZALVANO010F010.TabIndex = 3
        Me.btn375ZALVANO010F010.TabStop = False
        Me.btn375ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl371ZALVANO010F010.Controls.Add(Me.btn375ZALVANO010F010)
        Me.btn376ZALVANO010F010.Location = New System.Drawing.Point(131, 12)
        Me.btn376ZALVANO010F010.Name = "btn376ZALVANO010F010"
        Me.btn376ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn376ZALVANO010F010.TabIndex = 4
        Me.btn376ZALVANO010F010.TabStop = False
        Me.btn376ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl371ZALVANO010F010.Controls.Add(Me.btn376ZALVANO010F010)
        Me.grp378ZALVANO010F010.Location = New System.Drawing.Point(1186, 522)
        Me.grp378ZALVANO010F010.Name = "grp378ZALVANO010F010"
        Me.grp378ZALVANO010F010.Size = New System.Drawing.Size(71, 60)
        Me.grp378ZALVANO010F010.TabIndex = 1
        Me.grp378ZALVANO010F010.TabStop = False
        Me.rdo379ZALVANO010F010.Checked = True
        Me.rdo379ZALVANO010F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo379ZALVANO010F010.Name = "rdo379ZALVANO010F010"
        Me.rdo379ZALVANO010F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo379ZALVANO010F010.TabIndex = 0
        Me.rdo379ZALVANO010F010.TabStop = True
        Me.rdo379ZALVANO010F010.Text = "有り"
        Me.rdo379ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp378ZALVANO010F010.Controls.Add(Me.rdo379ZALVANO010F010)
        Me.rdo380ZALVANO010F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo380ZALVANO010F010.Name = "rdo380ZALVANO010F010"
        Me.rdo380ZALVANO010F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo380ZALVANO010F010.TabIndex = 1
        Me.rdo380ZALVANO010F010.Text = "無し"
        Me.rdo380ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp378ZALVANO010F010.Controls.Add(Me.rdo380ZALVANO010F010)
        Me.tpg381ZALVANO010F010.BackColor = SystemColors.Control
        Me.tpg381ZALVANO010F010.Location = New Point(4, 25)
        Me.tpg381ZALVANO010F010.Name = "tpg381ZALVANO010F010"
        Me.tpg381ZALVANO010F010.Size = New Size(1262, 584)
        Me.tpg381ZALVANO010F010.TabIndex = 4
        Me.tpg381ZALVANO010F010.Text = "貸出更新"
        Me.tpg381ZALVANO010F010.Controls.Add(Me.grp382ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.chk387ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.dgv397ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl398ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.cmb399ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl400ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl401ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.dte402ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.cmb404ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl406ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.cmb407ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl408ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl409ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.cmb410ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl411ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl412ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.dte413ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.cmb415ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl417ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.cmb418ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl419ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl420ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.txt421ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.btn422ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.cmb423ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl424ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.btn425ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.btn426ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.pnl427ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.pnl429ZALVANO010F010)
        Me.lbl444ZALVANO010F010.BackColor = SystemColors.Control
        Me.lbl444ZALVANO010F010.Location = New Point(1201, 513)
        Me.lbl444ZALVANO010F010.Name = "lbl444ZALVANO010F010"
        Me.lbl444ZALVANO010F010.Size = New Size(39, 15)
        Me.lbl444ZALVANO010F010.TabIndex = 59
        Me.lbl444ZALVANO010F010.Text = "氏名"
        Me.lbl444ZALVANO010F010.TextAlign = ContentAlignment.MiddleLeft
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl444ZALVANO010F010)
        Me.tpg381ZALVANO010F010.Controls.Add(Me.grp445ZALVANO010F010)
        Me.btn388ZALVANO010F010.Location = New Point(6, 84)
        Me.btn388ZALVANO010F010.Name = "btn388ZALVANO010F010"
        Me.btn388ZALVANO010F010.Size = New Size(113, 23)
        Me.btn388ZALVANO010F010.TabIndex = 12
        Me.btn388ZALVANO010F010.TabStop = False
        Me.btn388ZALVANO010F010.Text = "全選択"
        Me.btn388ZALVANO010F010.UseVisualStyleBackColor = True
        Me.tpg381ZALVANO010F010.Controls.Add(Me.btn388ZALVANO010F010)
        Me.btn389ZALVANO010F010.Location = New Point(121, 84)
        Me.btn389ZALVANO010F010.Name = "btn389ZALVANO010F010"
        Me.btn389ZALVANO010F010.Size = New Size(113, 23)
        Me.btn389ZALVANO010F010.TabIndex = 13
        Me.btn389ZALVANO010F010.TabStop = False
        Me.btn389ZALVANO010F010.Text = "全解除"
        Me.btn389ZALVANO010F010.UseVisualStyleBackColor = True
        Me.tpg381ZALVANO010F010.Controls.Add(Me.btn389ZALVANO010F010)
        Me.btn390ZALVANO010F010.Location = New Point(236, 84)
        Me.btn390ZALVANO010F010.Name = "btn390ZALVANO010F010"
        Me.btn390ZALVANO010F010.Size = New Size(113, 23)
        Me.btn390ZALVANO010F010.TabIndex = 14
        Me.btn390ZALVANO010F010.TabStop = False
        Me.btn390ZALVANO010F010.Text = "並べ替え"
        Me.btn390ZALVANO010F010.UseVisualStyleBackColor = True
        Me.tpg381ZALVANO010F010.Controls.Add(Me.btn390ZALVANO010F010)
        Me.btn391ZALVANO010F010.Location = New Point(351, 84)
        Me.btn391ZALVANO010F010.Name = "btn391ZALVANO010F010"
        Me.btn391ZALVANO010F010.Size = New Size(113, 23)
        Me.btn391ZALVANO010F010.TabIndex = 15
        Me.btn391ZALVANO010F010.TabStop = False
        Me.btn391ZALVANO010F010.Text = "選択外クリア"
        Me.btn391ZALVANO010F010.UseVisualStyleBackColor = True
        Me.tpg381ZALVANO010F010.Controls.Add(Me.btn391ZALVANO010F010)
        Me.btn392ZALVANO010F010.Location = New Point(466, 84)
        Me.btn392ZALVANO010F010.Name = "btn392ZALVANO010F010"
        Me.btn392ZALVANO010F010.Size = New Size(113, 23)
        Me.btn392ZALVANO010F010.TabIndex = 16
        Me.btn392ZALVANO010F010.TabStop = False
        Me.btn392ZALVANO010F010.Text = "全クリア"
        Me.btn392ZALVANO010F010.UseVisualStyleBackColor = True
        Me.tpg381ZALVANO010F010.Controls.Add(Me.btn392ZALVANO010F010)
        Me.lbl393ZALVANO010F010.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl393ZALVANO010F010.Location = New Point(1092, 86)
        Me.lbl393ZALVANO010F010.Name = "lbl393ZALVANO010F010"
        Me.lbl393ZALVANO010F010.Size = New Size(64, 20)
        Me.lbl393ZALVANO010F010.TabIndex = 18
        Me.lbl393ZALVANO010F010.TextAlign = ContentAlignment.MiddleRight
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl393ZALVANO010F010)
        Me.lbl394ZALVANO010F010.Location = New Point(1155, 89)
        Me.lbl394ZALVANO010F010.Name = "lbl394ZALVANO010F010"
        Me.lbl394ZALVANO010F010.Size = New Size(15, 15)
        Me.lbl394ZALVANO010F010.TabIndex = 19
        Me.lbl394ZALVANO010F010.Text = "/"
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl394ZALVANO010F010)
        Me.lbl395ZALVANO010F010.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl395ZALVANO010F010.Location = New Point(1169, 86)
        Me.lbl395ZALVANO010F010.Name = "lbl395ZALVANO010F010"
        Me.lbl395ZALVANO010F010.Size = New Size(64, 20)
        Me.lbl395ZALVANO010F010.TabIndex = 20
        Me.lbl395ZALVANO010F010.TextAlign = ContentAlignment.MiddleRight
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl395ZALVANO010F010)
        Me.lbl396ZALVANO010F010.Location = New Point(1232, 89)
        Me.lbl396ZALVANO010F010.Name = "lbl396ZALVANO010F010"
        Me.lbl396ZALVANO010F010.Size = New Size(23, 15)
        Me.lbl396ZALVANO010F010.TabIndex = 21
        Me.lbl396ZALVANO010F010.Text = "件"
        Me.tpg381ZALVANO010F010.Controls.Add(Me.lbl396ZALVANO010F010)
        Me.btn403ZALVANO010F010.ButtonText = "借用者"
        Me.btn403ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.btn403ZALVANO010F010.Location = New Point(508, 439)
        Me.btn403ZALVANO010F010.Name = "btn403ZALVANO010F010"
        Me.btn403ZALVANO010F010.Size = New Size(75, 23)
        Me.btn403ZALVANO010F010.TabIndex = 28
        Me.btn403ZALVANO010F010.TabStop = False
        Me.tpg381ZALVANO010F010.Controls.Add(Me.btn403ZALVANO010F010)
        Me.txt405ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.txt405ZALVANO010F010.ImeMode = ImeMode.On
        Me.txt405ZALVANO010F010.Location = New Point(675, 439)
        Me.txt405ZALVANO010F010.Margin = New Padding(0, 3, 3, 3)
        Me.txt405ZALVANO010F010.MaxLength = 20
        Me.txt405ZALVANO010F010.Name = "txt405ZALVANO010F010"
        Me.txt405ZALVANO010F010.Size = New Size(198, 22)
        Me.txt405ZALVANO010F010.TabIndex = 30
        Me.tpg381ZALVANO010F010.Controls.Add(Me.txt405ZALVANO010F010)
        Me.btn414ZALVANO010F010.ButtonText = "帯出者"
        Me.btn414ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.btn414ZALVANO010F010.Location = New Point(508, 463)
        Me.btn414ZALVANO010F010.Name = "btn414ZALVANO010F010"
        Me.btn414ZALVANO010F010.Size = New Size(75, 23)
        Me.btn414ZALVANO010F010.TabIndex = 40
        Me.btn414ZALVANO010F010.TabStop = False
        Me.tpg381ZALVANO010F010.Controls.Add(Me.btn414ZALVANO010F010)
        Me.txt416ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.txt416ZALVANO010F010.ImeMode = ImeMode.On
        Me.txt416ZALVANO010F010.Location = New Point(675, 463)
        Me.txt416ZALVANO010F010.Margin = New Padding(0, 3, 3, 3)
        Me.txt416ZALVANO010F010.MaxLength = 20
        Me.txt416ZALVANO010F010.Name = "txt416ZALVANO010F010"
        Me.txt416ZALVANO010F010.Size = New Size(198, 22)
        Me.txt416ZALVANO010F010.TabIndex = 42
        Me.tpg381ZALVANO010F010.Controls.Add(Me.txt416ZALVANO010F010)
        Me.pnl432ZALVANO010F010.BorderStyle = BorderStyle.Fixed3D
        Me.pnl432ZALVANO010F010.Location = New Point(976, 510)
        Me.pnl432ZALVANO010F010.Name = "pnl432ZALVANO010F010"
        Me.pnl432ZALVANO010F010.Size = New Size(161, 22)
        Me.pnl432ZALVANO010F010.TabIndex = 55
        Me.tpg381ZALVANO010F010.Controls.Add(Me.pnl432ZALVANO010F010)
        Me.lbl433ZALVANO010F010.Dock = DockStyle.Fill
        Me.lbl433ZALVANO010F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl433ZALVANO010F010.Name = "lbl433ZALVANO010F010"
        Me.lbl433ZALVANO010F010.Size = New System.Drawing.Size(157, 18)
        Me.lbl433ZALVANO010F010.TabIndex = 0
        Me.lbl433ZALVANO010F010.Text = "貸出一覧"
        Me.lbl433ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnl432ZALVANO010F010.Controls.Add(Me.lbl433ZALVANO010F010)
        Me.pnl434ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl434ZALVANO010F010.Location = New System.Drawing.Point(976, 532)
        Me.pnl434ZALVANO010F010.Name = "pnl434ZALVANO010F010"
        Me.pnl434ZALVANO010F010.Size = New System.Drawing.Size(161, 50)
        Me.pnl434ZALVANO010F010.TabIndex = 56
        Me.tpg381ZALVANO010F010.Controls.Add(Me.pnl434ZALVANO010F010)
        Me.rdo435ZALVANO010F010.Checked = True
        Me.rdo435ZALVANO010F010.Location = New System.Drawing.Point(5, 4)
        Me.rdo435ZALVANO010F010.Name = "rdo435ZALVANO010F010"
        Me.rdo435ZALVANO010F010.Size = New System.Drawing.Size(70, 19)
        Me.rdo435ZALVANO010F010.TabIndex = 0
        Me.rdo435ZALVANO010F010.TabStop = True
        Me.rdo435ZALVANO010F010.Text = "ﾚﾎﾟｰﾄ"
        Me.rdo435ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl434ZALVANO010F010.Controls.Add(Me.rdo435ZALVANO010F010)
        Me.rdo436ZALVANO010F010.Location = New System.Drawing.Point(5, 26)
        Me.rdo436ZALVANO010F010.Name = "rdo436ZALVANO010F010"
        Me.rdo436ZALVANO010F010.Size = New System.Drawing.Size(70, 19)
        Me.rdo436ZALVANO010F010.TabIndex = 1
        Me.rdo436ZALVANO010F010.Text = "Excel"
        Me.rdo436ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl434ZALVANO010F010.Controls.Add(Me.rdo436ZALVANO010F010)
        Me.btn437ZALVANO010F010.Location = New System.Drawing.Point(81, 12)
        Me.btn437ZALVANO010F010.Name = "btn437ZALVANO010F010"
        Me.btn437ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn437ZALVANO010F010.TabIndex = 2
        Me.btn437ZALVANO010F010.TabStop = False
        Me.btn437ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl434ZALVANO010F010.Controls.Add(Me.btn437ZALVANO010F010)
        Me.btn438ZALVANO010F010.Location = New System.Drawing.Point(106, 12)
        Me.btn438ZALVANO010F010.Name = "btn438ZALVANO010F010"
        Me.btn438ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn438ZALVANO010F010.TabIndex = 3
        Me.btn438ZALVANO010F010.TabStop = False
        Me.btn438ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl434ZALVANO010F010.Controls.Add(Me.btn438ZALVANO010F010)
        Me.btn439ZALVANO010F010.Location = New System.Drawing.Point(131, 12)
        Me.btn439ZALVANO010F010.Name = "btn439ZALVANO010F010"
        Me.btn439ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn439ZALVANO010F010.TabIndex = 4
        Me.btn439ZALVANO010F010.TabStop = False
        Me.btn439ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl434ZALVANO010F010.Controls.Add(Me.btn439ZALVANO010F010)
        Me.pnl440ZALVANO010F010.BorderStyle = BorderStyle.Fixed3D
        Me.pnl440ZALVANO010F010.Location = New Point(1137, 510)
        Me.pnl440ZALVANO010F010.Name = "pnl440ZALVANO010F010"
        Me.pnl440ZALVANO010F010.Size = New Size(43, 22)
        Me.pnl440ZALVANO010F010.TabIndex = 57
        Me.tpg381ZALVANO010F010.Controls.Add(Me.pnl440ZALVANO010F010)
        Me.lbl441ZALVANO010F010.Dock = DockStyle.Fill
        Me.lbl441ZALVANO010F010.Location = New Point(0, 0)
        Me.lbl441ZALVANO010F010.Name = "lbl441ZALVANO010F010"
        Me.lbl441ZALVANO010F010.Size = New Size(39, 18)
        Me.lbl441ZALVANO010F010.TabIndex = 0
        Me.lbl441ZALVANO010F010.Text = "両方"
        Me.lbl441ZALVANO010F010.TextAlign = ContentAlignment.MiddleCenter
        Me.pnl440ZALVANO010F010.Controls.Add(Me.lbl441ZALVANO010F010)
        Me.pnl442ZALVANO010F010.BorderStyle = BorderStyle.Fixed3D
        Me.pnl442ZALVANO010F010.Location = New Point(1137, 532)
        Me.pnl442ZALVANO010F010.Name = "pnl442ZALVANO010F010"
        Me.pnl442ZALVANO010F010.Size = New Size(43, 50)
        Me.pnl442ZALVANO010F010.TabIndex = 58
        Me.tpg381ZALVANO010F010.Controls.Add(Me.pnl442ZALVANO010F010)
        Me.btn443ZALVANO010F010.Location = New Point(8, 12)
        Me.btn443ZALVANO010F010.Name = "btn443ZALVANO010F010"
        Me.btn443ZALVANO010F010.Size = New Size(24, 24)
        Me.btn443ZALVANO010F010.TabIndex = 0
        Me.btn443ZALVANO010F010.TabStop = False
        Me.btn443ZALVANO010F010.UseVisualStyleBackColor = True
        Me.pnl442ZALVANO010F010.Controls.Add(Me.btn443ZALVANO010F010)
        Me.grp449ZALVANO010F010.Location = New Point(4, 17)
        Me.grp449ZALVANO010F010.Name = "grp449ZALVANO010F010"
        Me.grp449ZALVANO010F010.Size = New Size(725, 64)
        Me.grp449ZALVANO010F010.TabIndex = 8
        Me.grp449ZALVANO010F010.TabStop = False
        Me.chk450ZALVANO010F010.Comment = ""
        Me.chk450ZALVANO010F010.LinkControls = New String() {"cmb451ZALVANO010F010"}
        Me.chk450ZALVANO010F010.Location = New Point(7, 14)
        Me.chk450ZALVANO010F010.Name = "chk450ZALVANO010F010"
        Me.chk450ZALVANO010F010.Size = New Size(74, 19)
        Me.chk450ZALVANO010F010.TabIndex = 0
        Me.chk450ZALVANO010F010.Text = "診療科"
        Me.chk450ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp449ZALVANO010F010.Controls.Add(Me.chk450ZALVANO010F010)
        Me.cmb451ZALVANO010F010.ColWidths = New String() {"2", "32"}
        Me.cmb451ZALVANO010F010.DisplayMember = "DEPT_CD"
        Me.cmb451ZALVANO010F010.DisplayMemberEx = "DEPT_NM"
        Me.cmb451ZALVANO010F010.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmb451ZALVANO010F010.DropDownWidth = 281
        Me.cmb451ZALVANO010F010.ImeMode = ImeMode.Off
        Me.cmb451ZALVANO010F010.LinkControl = "lbl452ZALVANO010F010"
        Me.cmb451ZALVANO010F010.Location = New Point(76, 12)
        Me.cmb451ZALVANO010F010.MaxLength = 2
        Me.cmb451ZALVANO010F010.Name = "cmb451ZALVANO010F010"
        Me.cmb451ZALVANO010F010.Size = New Size(46, 23)
        Me.cmb451ZALVANO010F010.TabIndex = 1
        Me.cmb451ZALVANO010F010.ValueMember = "DEPT_CD"
        Me.grp449ZALVANO010F010.Controls.Add(Me.cmb451ZALVANO010F010)
        Me.lbl452ZALVANO010F010.AutoEllipsis = True
        Me.lbl452ZALVANO010F010.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl452ZALVANO010F010.Location = New Point(124, 13)
        Me.lbl452ZALVANO010F010.Name = "lbl452ZALVANO010F010"
        Me.lbl452ZALVANO010F010.Size = New Size(168, 20)
        Me.lbl452ZALVANO010F010.TabIndex = 2
        Me.lbl452ZALVANO010F010.TextAlign = ContentAlignment.MiddleLeft
        Me.grp449ZALVANO010F010.Controls.Add(Me.lbl452ZALVANO010F010)
        Me.chk453ZALVANO010F010.Comment = ""
        Me.chk453ZALVANO010F010.LinkControls = New String() {"dte454ZALVANO010F010", "dte456ZALVANO010F010"}
        Me.chk453ZALVANO010F010.Location = New Point(7, 40)
        Me.chk453ZALVANO010F010.Name = "chk453ZALVANO010F010"
        Me.chk453ZALVANO010F010.Size = New Size(74, 19)
        Me.chk453ZALVANO010F010.TabIndex = 3
        Me.chk453ZALVANO010F010.Text = C_LBLTITLE_END_KONZAI
        Me.chk453ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp449ZALVANO010F010.Controls.Add(Me.chk453ZALVANO010F010)
        Me.dte454ZALVANO010F010.DateValue = New Date(0L)
        Me.dte454ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.dte454ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.dte454ZALVANO010F010.Location = New Point(76, 37)
        Me.dte454ZALVANO010F010.Name = "dte454ZALVANO010F010"
        Me.dte454ZALVANO010F010.Size = New Size(111, 23)
        Me.dte454ZALVANO010F010.TabIndex = 4
        Me.dte454ZALVANO010F010.ToDateLinkControl = "dte456ZALVANO010F010"
        Me.grp449ZALVANO010F010.Controls.Add(Me.dte454ZALVANO010F010)
        Me.lbl455ZALVANO010F010.Location = New Point(188, 42)
        Me.lbl455ZALVANO010F010.Name = "lbl455ZALVANO010F010"
        Me.lbl455ZALVANO010F010.Size = New Size(23, 15)
        Me.lbl455ZALVANO010F010.TabIndex = 5
        Me.lbl455ZALVANO010F010.Text = "～"
        Me.grp449ZALVANO010F010.Controls.Add(Me.lbl455ZALVANO010F010)
        Me.dte456ZALVANO010F010.DateValue = New Date(0L)
        Me.dte456ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.dte456ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.dte456ZALVANO010F010.Location = New Point(213, 37)
        Me.dte456ZALVANO010F010.Name = "dte456ZALVANO010F010"
        Me.dte456ZALVANO010F010.Size = New Size(111, 23)
        Me.dte456ZALVANO010F010.TabIndex = 6
        Me.grp449ZALVANO010F010.Controls.Add(Me.dte456ZALVANO010F010)
        Me.rdo457ZALVANO010F010.Checked = True
        Me.rdo457ZALVANO010F010.Location = New Point(308, 14)
        Me.rdo457ZALVANO010F010.Name = "rdo457ZALVANO010F010"
        Me.rdo457ZALVANO010F010.Size = New Size(89, 19)
        Me.rdo457ZALVANO010F010.TabIndex = 7
        Me.rdo457ZALVANO010F010.TabStop = True
        Me.rdo457ZALVANO010F010.Text = "患者番号"
        Me.rdo457ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp449ZALVANO010F010.Controls.Add(Me.rdo457ZALVANO010F010)
        Me.rdo458ZALVANO010F010.Location = New Point(403, 14)
        Me.rdo458ZALVANO010F010.Name = "rdo458ZALVANO010F010"
        Me.rdo458ZALVANO010F010.Size = New Size(89, 19)
        Me.rdo458ZALVANO010F010.TabIndex = 8
        Me.rdo458ZALVANO010F010.Text = "病歴番号"
        Me.rdo458ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp449ZALVANO010F010.Controls.Add(Me.rdo458ZALVANO010F010)
        Me.rdo459ZALVANO010F010.Location = New Point(498, 14)
        Me.rdo459ZALVANO010F010.Name = "rdo459ZALVANO010F010"
        Me.rdo459ZALVANO010F010.Size = New Size(113, 19)
        Me.rdo459ZALVANO010F010.TabIndex = 9
        Me.rdo459ZALVANO010F010.Text = "患者番+入番"
        Me.rdo459ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp449ZALVANO010F010.Controls.Add(Me.rdo459ZALVANO010F010)
        Me.rdo460ZALVANO010F010.Location = New Point(615, 14)
        Me.rdo460ZALVANO010F010.Name = "rdo460ZALVANO010F010"
        Me.rdo460ZALVANO010F010.Size = New Size(106, 19)
        Me.rdo460ZALVANO010F010.TabIndex = C_LEN_SLIP_CD
        Me.rdo460ZALVANO010F010.Text = "バーコード"
        Me.rdo460ZALVANO010F010.UseVisualStyleBackColor = True
        Me.grp449ZALVANO010F010.Controls.Add(Me.rdo460ZALVANO010F010)
        Me.msk461ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.msk461ZALVANO010F010.ForeColor = SystemColors.WindowText
        Me.msk461ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.msk461ZALVANO010F010.InsertKeyMode = InsertKeyMode.Overwrite
        Me.msk461ZALVANO010F010.Location = New Point(327, 38)
        Me.msk461ZALVANO010F010.Mask = "9999999999"
        Me.msk461ZALVANO010F010.Name = "msk461ZALVANO010F010"
        Me.msk461ZALVANO010F010.ResetOnSpace = False
        Me.msk461ZALVANO010F010.Size = New Size(86, 22)
        Me.msk461ZALVANO010F010.TabIndex = 11
        Me.msk461ZALVANO010F010.TextAlign = HorizontalAlignment.Right
        Me.grp449ZALVANO010F010.Controls.Add(Me.msk461ZALVANO010F010)
        Me.num462ZALVANO010F010.Font = New Font("ＭＳ ゴシック", 11.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Me.num462ZALVANO010F010.ForeColor = SystemColors.WindowText
        Me.num462ZALVANO010F010.ImeMode = ImeMode.Disable
        Me.num462ZALVANO010F010.Location = New Point(416, 38)
        Me.num462ZALVANO010F010.Maximum = "999"
        Me.num462ZALVANO010F010.MaxLength = 3
        Me.num462ZALVANO010F010.Minimum = "0"
        Me.num462ZALVANO010F010.Name = "num462ZALVANO010F010"
        Me.num462ZALVANO010F010.Size = New Size(31, 22)
        Me.num462ZALVANO010F010.TabIndex = 12
        Me.num462ZALVANO010F010.TextAlign = HorizontalAlignment.Right
        Me.grp449ZALVANO010F010.Controls.Add(Me.num462ZALVANO010F010)
        Me.chk464ZALVANO010F010.Comment = ""
        Me.chk464ZALVANO010F010.LinkControls = New String() {""}
        Me.chk464ZALVANO010F010.Location = New Point(1055, 66)
        Me.chk464ZALVANO010F010.Name = "chk464ZALVANO010F010"
        Me.chk464ZALVANO010F010.Size = New Size(154, 19)
        Me.chk464ZALVANO010F010.TabIndex = 12
        Me.chk464ZALVANO010F010.Text = "表示と同時に選択"
        Me.chk464ZALVANO010F010.UseVisualStyleBackColor = True
        Me.btn475ZALVANO010F010.Location = New System.Drawing.Point(753, 535)
        Me.btn475ZALVANO010F010.Name = "btn475ZALVANO010F010"
        Me.btn475ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn475ZALVANO010F010.TabIndex = 36
        Me.btn475ZALVANO010F010.TabStop = False
        Me.btn475ZALVANO010F010.Text = "受領" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn475ZALVANO010F010.UseVisualStyleBackColor = True
        Me.dgv292ZALVANO010F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01292ZALVANO010F010, Me.c02292ZALVANO010F010, Me.c03292ZALVANO010F010, Me.c04292ZALVANO010F010, Me.c05292ZALVANO010F010, Me.c06292ZALVANO010F010, Me.c07292ZALVANO010F010, Me.c08292ZALVANO010F010, Me.c09292ZALVANO010F010, Me.c10292ZALVANO010F010, Me.c11292ZALVANO010F010, Me.c12292ZALVANO010F010, Me.c13292ZALVANO010F010, Me.c14292ZALVANO010F010})
        Me.c10292ZALVANO010F010.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

End Class
