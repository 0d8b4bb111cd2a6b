Partial Class BRIVIVEL160F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Me.cmb024BRIVIVEL160F010.ColWidths = New String() {"2", "40"}
        Me.cmb024BRIVIVEL160F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDITEM_MNGSTATUS
        Me.cmb024BRIVIVEL160F010.DisplayMember = "ARG_STATUS_CD"
        Me.cmb024BRIVIVEL160F010.DisplayMemberEx = "ARG_STATUS_NM"
        Me.cmb024BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb024BRIVIVEL160F010.DropDownWidth = 164
        Me.cmb024BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb024BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb024BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb024BRIVIVEL160F010.LinkControl = "lbl025BRIVIVEL160F010"
        Me.cmb024BRIVIVEL160F010.Location = New System.Drawing.Point(238, 25)
        Me.cmb024BRIVIVEL160F010.MaxLength = 2
        Me.cmb024BRIVIVEL160F010.Name = "cmb024BRIVIVEL160F010"
        Me.cmb024BRIVIVEL160F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb024BRIVIVEL160F010.TabIndex = 8
        Me.cmb024BRIVIVEL160F010.ValueMember = "ARG_STATUS_CD"
        '
        'cmb019BRIVIVEL160F010
        '
        Me.cmb019BRIVIVEL160F010.ColWidths = New String() {"2", "40"}
        Me.cmb019BRIVIVEL160F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDITEM_MNGSTATUS
        Me.cmb019BRIVIVEL160F010.DisplayMember = "MNGSTATUS_CD"
        Me.cmb019BRIVIVEL160F010.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb019BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb019BRIVIVEL160F010.DropDownWidth = 164
        Me.cmb019BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb019BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb019BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb019BRIVIVEL160F010.LinkControl = "lbl020BRIVIVEL160F010"
        Me.cmb019BRIVIVEL160F010.Location = New System.Drawing.Point(238, 1)
        Me.cmb019BRIVIVEL160F010.MaxLength = 2
        Me.cmb019BRIVIVEL160F010.Name = "cmb019BRIVIVEL160F010"
        Me.cmb019BRIVIVEL160F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb019BRIVIVEL160F010.TabIndex = 3
        Me.cmb019BRIVIVEL160F010.ValueMember = "MNGSTATUS_CD"
        '
        'lbl030BRIVIVEL160F010
        '
        Me.lbl030BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl030BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030BRIVIVEL160F010.Location = New System.Drawing.Point(726, 3)
        Me.lbl030BRIVIVEL160F010.Name = "lbl030BRIVIVEL160F010"
        Me.lbl030BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl030BRIVIVEL160F010.TabIndex = 14
        Me.lbl030BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl025BRIVIVEL160F010
        '
        Me.lbl025BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl025BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025BRIVIVEL160F010.Location = New System.Drawing.Point(291, 26)
        Me.lbl025BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl025BRIVIVEL160F010.Name = "lbl025BRIVIVEL160F010"
        Me.lbl025BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl025BRIVIVEL160F010.TabIndex = 9
        Me.lbl025BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl033BRIVIVEL160F010
        '
        Me.lbl033BRIVIVEL160F010.Location = New System.Drawing.Point(648, 26)
        Me.lbl033BRIVIVEL160F010.Name = "lbl033BRIVIVEL160F010"
        Me.lbl033BRIVIVEL160F010.Size = New System.Drawing.Size(18, 18)
        Me.lbl033BRIVIVEL160F010.TabIndex = 17
        Me.lbl033BRIVIVEL160F010.Text = "⇒"
        Me.lbl033BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl020BRIVIVEL160F010
        '
        Me.lbl020BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl020BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020BRIVIVEL160F010.Location = New System.Drawing.Point(291, 3)
        Me.lbl020BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl020BRIVIVEL160F010.Name = "lbl020BRIVIVEL160F010"
        Me.lbl020BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl020BRIVIVEL160F010.TabIndex = 4
        Me.lbl020BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl028BRIVIVEL160F010
        '
        Me.lbl028BRIVIVEL160F010.Location = New System.Drawing.Point(648, 3)
        Me.lbl028BRIVIVEL160F010.Name = "lbl028BRIVIVEL160F010"
        Me.lbl028BRIVIVEL160F010.Size = New System.Drawing.Size(18, 18)
        Me.lbl028BRIVIVEL160F010.TabIndex = 12
        Me.lbl028BRIVIVEL160F010.Text = "⇒"
        Me.lbl028BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl023BRIVIVEL160F010
        '
        Me.lbl023BRIVIVEL160F010.Location = New System.Drawing.Point(216, 26)
        Me.lbl023BRIVIVEL160F010.Name = "lbl023BRIVIVEL160F010"
        Me.lbl023BRIVIVEL160F010.Size = New System.Drawing.Size(18, 18)
        Me.lbl023BRIVIVEL160F010.TabIndex = 7
        Me.lbl023BRIVIVEL160F010.Text = "⇒"
        Me.lbl023BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl026BRIVIVEL160F010
        '
        Me.lbl026BRIVIVEL160F010.Location = New System.Drawing.Point(429, 3)
        Me.lbl026BRIVIVEL160F010.Name = "lbl026BRIVIVEL160F010"
        Me.lbl026BRIVIVEL160F010.Size = New System.Drawing.Size(77, 18)
        Me.lbl026BRIVIVEL160F010.TabIndex = 10
        Me.lbl026BRIVIVEL160F010.Text = "サマリ管理"
        Me.lbl026BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl021BRIVIVEL160F010
        '
        Me.lbl021BRIVIVEL160F010.Location = New System.Drawing.Point(4, 26)
        Me.lbl021BRIVIVEL160F010.Name = "lbl021BRIVIVEL160F010"
        Me.lbl021BRIVIVEL160F010.Size = New System.Drawing.Size(72, 18)
        Me.lbl021BRIVIVEL160F010.TabIndex = 5
        Me.lbl021BRIVIVEL160F010.Text = "整理"
        Me.lbl021BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl018BRIVIVEL160F010
        '
        Me.lbl018BRIVIVEL160F010.Location = New System.Drawing.Point(216, 3)
        Me.lbl018BRIVIVEL160F010.Name = "lbl018BRIVIVEL160F010"
        Me.lbl018BRIVIVEL160F010.Size = New System.Drawing.Size(18, 18)
        Me.lbl018BRIVIVEL160F010.TabIndex = 2
        Me.lbl018BRIVIVEL160F010.Text = "⇒"
        Me.lbl018BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl016BRIVIVEL160F010
        '
        Me.lbl016BRIVIVEL160F010.Location = New System.Drawing.Point(4, 3)
        Me.lbl016BRIVIVEL160F010.Name = "lbl016BRIVIVEL160F010"
        Me.lbl016BRIVIVEL160F010.Size = New System.Drawing.Size(72, 18)
        Me.lbl016BRIVIVEL160F010.TabIndex = 0
        Me.lbl016BRIVIVEL160F010.Text = "診療録管理"
        Me.lbl016BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl032BRIVIVEL160F010
        '
        Me.lbl032BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl032BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl032BRIVIVEL160F010.Location = New System.Drawing.Point(510, 26)
        Me.lbl032BRIVIVEL160F010.Name = "lbl032BRIVIVEL160F010"
        Me.lbl032BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl032BRIVIVEL160F010.TabIndex = 16
        Me.lbl032BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022BRIVIVEL160F010
        '
        Me.lbl022BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl022BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022BRIVIVEL160F010.Location = New System.Drawing.Point(78, 26)
        Me.lbl022BRIVIVEL160F010.Name = "lbl022BRIVIVEL160F010"
        Me.lbl022BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl022BRIVIVEL160F010.TabIndex = 6
        Me.lbl022BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl017BRIVIVEL160F010
        '
        Me.lbl017BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl017BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017BRIVIVEL160F010.Location = New System.Drawing.Point(78, 3)
        Me.lbl017BRIVIVEL160F010.Name = "lbl017BRIVIVEL160F010"
        Me.lbl017BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl017BRIVIVEL160F010.TabIndex = 1
        Me.lbl017BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl027BRIVIVEL160F010
        '
        Me.lbl027BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl027BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027BRIVIVEL160F010.Location = New System.Drawing.Point(510, 3)
        Me.lbl027BRIVIVEL160F010.Name = "lbl027BRIVIVEL160F010"
        Me.lbl027BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl027BRIVIVEL160F010.TabIndex = 11
        Me.lbl027BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl058BRIVIVEL160F010
        '
        Me.lbl058BRIVIVEL160F010.Location = New System.Drawing.Point(186, 4)
        Me.lbl058BRIVIVEL160F010.Name = "lbl058BRIVIVEL160F010"
        Me.lbl058BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl058BRIVIVEL160F010.TabIndex = 2
        Me.lbl058BRIVIVEL160F010.Text = "項目名"
        Me.lbl058BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl057BRIVIVEL160F010
        '
        Me.lbl057BRIVIVEL160F010.Location = New System.Drawing.Point(3, 4)
        Me.lbl057BRIVIVEL160F010.Name = "lbl057BRIVIVEL160F010"
        Me.lbl057BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl057BRIVIVEL160F010.TabIndex = 1
        Me.lbl057BRIVIVEL160F010.Text = "分類名"
        Me.lbl057BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl039BRIVIVEL160F010
        '
        Me.lbl039BRIVIVEL160F010.Location = New System.Drawing.Point(8, 135)
        Me.lbl039BRIVIVEL160F010.Name = "lbl039BRIVIVEL160F010"
        Me.lbl039BRIVIVEL160F010.Size = New System.Drawing.Size(77, 15)
        Me.lbl039BRIVIVEL160F010.TabIndex = 4
        Me.lbl039BRIVIVEL160F010.Text = "監査日１"
        Me.lbl039BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dte040BRIVIVEL160F010
        '
        Me.dte040BRIVIVEL160F010.DateValue = New Date(CType(0, Long))
        Me.dte040BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte040BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte040BRIVIVEL160F010.Location = New System.Drawing.Point(89, 131)
        Me.dte040BRIVIVEL160F010.Name = "dte040BRIVIVEL160F010"
        Me.dte040BRIVIVEL160F010.Size = New System.Drawing.Size(111, 24)
        Me.dte040BRIVIVEL160F010.TabIndex = 5
        '
        'lbl041BRIVIVEL160F010
        '
        Me.lbl041BRIVIVEL160F010.Location = New System.Drawing.Point(203, 135)
        Me.lbl041BRIVIVEL160F010.Name = "lbl041BRIVIVEL160F010"
        Me.lbl041BRIVIVEL160F010.Size = New System.Drawing.Size(C_CTL_COUNT, 15)
        Me.lbl041BRIVIVEL160F010.TabIndex = 6
        Me.lbl041BRIVIVEL160F010.Text = "２"
        Me.lbl041BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dte042BRIVIVEL160F010
        '
        Me.dte042BRIVIVEL160F010.DateValue = New Date(CType(0, Long))
        Me.dte042BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte042BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte042BRIVIVEL160F010.Location = New System.Drawing.Point(224, 131)
        Me.dte042BRIVIVEL160F010.Name = "dte042BRIVIVEL160F010"
        Me.dte042BRIVIVEL160F010.Size = New System.Drawing.Size(111, 24)
        Me.dte042BRIVIVEL160F010.TabIndex = 7
        '
        'lbl043BRIVIVEL160F010
        '
        Me.lbl043BRIVIVEL160F010.Location = New System.Drawing.Point(340, 135)
        Me.lbl043BRIVIVEL160F010.Name = "lbl043BRIVIVEL160F010"
        Me.lbl043BRIVIVEL160F010.Size = New System.Drawing.Size(C_CTL_COUNT, 15)
        Me.lbl043BRIVIVEL160F010.TabIndex = 8
        Me.lbl043BRIVIVEL160F010.Text = "３"
        Me.lbl043BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dte044BRIVIVEL160F010
        '
        Me.dte044BRIVIVEL160F010.DateValue = New Date(CType(0, Long))
        Me.dte044BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte044BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte044BRIVIVEL160F010.Location = New System.Drawing.Point(361, 131)
        Me.dte044BRIVIVEL160F010.Name = "dte044BRIVIVEL160F010"
        Me.dte044BRIVIVEL160F010.Size = New System.Drawing.Size(111, 24)
        Me.dte044BRIVIVEL160F010.TabIndex = 9
        '
        'chk045BRIVIVEL160F010
        '
        Me.chk045BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk045BRIVIVEL160F010.LinkControls = New String() {"dte046BRIVIVEL160F010"}
        Me.chk045BRIVIVEL160F010.Location = New System.Drawing.Point(510, 134)
        Me.chk045BRIVIVEL160F010.Name = "chk045BRIVIVEL160F010"
        Me.chk045BRIVIVEL160F010.Size = New System.Drawing.Size(95, 19)
        Me.chk045BRIVIVEL160F010.TabIndex = 10
        Me.chk045BRIVIVEL160F010.Text = "監査完了"
        Me.chk045BRIVIVEL160F010.UseVisualStyleBackColor = True
        '
        'dte046BRIVIVEL160F010
        '
        Me.dte046BRIVIVEL160F010.DateValue = New Date(CType(0, Long))
        Me.dte046BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte046BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte046BRIVIVEL160F010.Location = New System.Drawing.Point(606, 131)
        Me.dte046BRIVIVEL160F010.Name = "dte046BRIVIVEL160F010"
        Me.dte046BRIVIVEL160F010.Size = New System.Drawing.Size(111, 24)
        Me.dte046BRIVIVEL160F010.TabIndex = 11
        '
        'lbl049BRIVIVEL160F010
        '
        Me.lbl049BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl049BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049BRIVIVEL160F010.Location = New System.Drawing.Point(890, 133)
        Me.lbl049BRIVIVEL160F010.Name = "lbl049BRIVIVEL160F010"
        Me.lbl049BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl049BRIVIVEL160F010.TabIndex = 14
        Me.lbl049BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb048BRIVIVEL160F010
        '
        Me.cmb048BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb048BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb048BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb048BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb048BRIVIVEL160F010.DropDownWidth = 338
        Me.cmb048BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb048BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb048BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb048BRIVIVEL160F010.LinkControl = "lbl049BRIVIVEL160F010"
        Me.cmb048BRIVIVEL160F010.Location = New System.Drawing.Point(802, 132)
        Me.cmb048BRIVIVEL160F010.MaxLength = 8
        Me.cmb048BRIVIVEL160F010.Name = "cmb048BRIVIVEL160F010"
        Me.cmb048BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb048BRIVIVEL160F010.StaffCombo = True
        Me.cmb048BRIVIVEL160F010.TabIndex = 13
        Me.cmb048BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'btn047BRIVIVEL160F010
        '
        Me.btn047BRIVIVEL160F010.ButtonText = "監査人"
        Me.btn047BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn047BRIVIVEL160F010.Location = New System.Drawing.Point(727, 132)
        Me.btn047BRIVIVEL160F010.Name = "btn047BRIVIVEL160F010"
        Me.btn047BRIVIVEL160F010.Size = New System.Drawing.Size(73, 23)
        Me.btn047BRIVIVEL160F010.TabIndex = 12
        Me.btn047BRIVIVEL160F010.TabStop = False
        '
        'tab050BRIVIVEL160F010
        '
        Me.tab050BRIVIVEL160F010.Controls.Add(Me.tpg051BRIVIVEL160F010)
        Me.tab050BRIVIVEL160F010.Controls.Add(Me.tpg309BRIVIVEL160F010)
        Me.tab050BRIVIVEL160F010.ItemSize = New System.Drawing.Size(190, 19)
        Me.tab050BRIVIVEL160F010.Location = New System.Drawing.Point(4, 156)
        Me.tab050BRIVIVEL160F010.Name = "tab050BRIVIVEL160F010"
        Me.tab050BRIVIVEL160F010.SelectedIndex = 0
        Me.tab050BRIVIVEL160F010.Size = New System.Drawing.Size(1121, 512)
        Me.tab050BRIVIVEL160F010.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab050BRIVIVEL160F010.TabIndex = 1
        '
        'tpg051BRIVIVEL160F010
        '
        Me.tpg051BRIVIVEL160F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg051BRIVIVEL160F010.Controls.Add(Me.pnl052BRIVIVEL160F010)
        Me.tpg051BRIVIVEL160F010.Controls.Add(Me.pnl065BRIVIVEL160F010)
        Me.tpg051BRIVIVEL160F010.Location = New System.Drawing.Point(4, 23)
        Me.tpg051BRIVIVEL160F010.Name = "tpg051BRIVIVEL160F010"
        Me.tpg051BRIVIVEL160F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg051BRIVIVEL160F010.Size = New System.Drawing.Size(1113, 485)
        Me.tpg051BRIVIVEL160F010.TabIndex = 0
        Me.tpg051BRIVIVEL160F010.Text = "監査１"
        '
        'pnl052BRIVIVEL160F010
        '
        Me.pnl052BRIVIVEL160F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl052BRIVIVEL160F010.Controls.Add(Me.btn062BRIVIVEL160F010)
        Me.pnl052BRIVIVEL160F010.Controls.Add(Me.lbl061BRIVIVEL160F010)
        Me.pnl052BRIVIVEL160F010.Controls.Add(Me.btn064BRIVIVEL160F010)
        Me.pnl052BRIVIVEL160F010.Controls.Add(Me.btn060BRIVIVEL160F010)
        Me.pnl052BRIVIVEL160F010.Controls.Add(Me.lbl057BRIVIVEL160F010)
        Me.pnl052BRIVIVEL160F010.Controls.Add(Me.lbl063BRIVIVEL160F010)
        Me.pnl052BRIVIVEL160F010.Controls.Add(Me.lbl058BRIVIVEL160F010)
        Me.pnl052BRIVIVEL160F010.Controls.Add(Me.lbl059BRIVIVEL160F010)
        Me.pnl052BRIVIVEL160F010.Controls.Add(Me.spc053BRIVIVEL160F010)
        Me.pnl052BRIVIVEL160F010.Location = New System.Drawing.Point(0, 1)
        Me.pnl052BRIVIVEL160F010.Name = "pnl052BRIVIVEL160F010"
        Me.pnl052BRIVIVEL160F010.Size = New System.Drawing.Size(1112, 23)
        Me.pnl052BRIVIVEL160F010.TabIndex = 0
        '
        'btn062BRIVIVEL160F010
        '
        Me.btn062BRIVIVEL160F010.Location = New System.Drawing.Point(470, -1)
        Me.btn062BRIVIVEL160F010.Name = "btn062BRIVIVEL160F010"
        Me.btn062BRIVIVEL160F010.Size = New System.Drawing.Size(24, 24)
        Me.btn062BRIVIVEL160F010.TabIndex = 6
        Me.btn062BRIVIVEL160F010.TabStop = False
        Me.btn062BRIVIVEL160F010.UseVisualStyleBackColor = True
        '
        'lbl061BRIVIVEL160F010
        '
        Me.lbl061BRIVIVEL160F010.Location = New System.Drawing.Point(440, 4)
        Me.lbl061BRIVIVEL160F010.Name = "lbl061BRIVIVEL160F010"
        Me.lbl061BRIVIVEL160F010.Size = New System.Drawing.Size(27, 15)
        Me.lbl061BRIVIVEL160F010.TabIndex = 5
        Me.lbl061BRIVIVEL160F010.Text = "２"
        Me.lbl061BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn064BRIVIVEL160F010
        '
        Me.btn064BRIVIVEL160F010.Location = New System.Drawing.Point(538, -1)
        Me.btn064BRIVIVEL160F010.Name = "btn064BRIVIVEL160F010"
        Me.btn064BRIVIVEL160F010.Size = New System.Drawing.Size(24, 24)
        Me.btn064BRIVIVEL160F010.TabIndex = 8
        Me.btn064BRIVIVEL160F010.TabStop = False
        Me.btn064BRIVIVEL160F010.UseVisualStyleBackColor = True
        '
        'btn060BRIVIVEL160F010
        '
        Me.btn060BRIVIVEL160F010.Location = New System.Drawing.Point(403, -1)
        Me.btn060BRIVIVEL160F010.Name = "btn060BRIVIVEL160F010"
        Me.btn060BRIVIVEL160F010.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.btn060BRIVIVEL160F010.Size = New System.Drawing.Size(24, 24)
        Me.btn060BRIVIVEL160F010.TabIndex = 4
        Me.btn060BRIVIVEL160F010.TabStop = False
        Me.btn060BRIVIVEL160F010.Text = "○"
        Me.btn060BRIVIVEL160F010.UseVisualStyleBackColor = True
        '
        'lbl063BRIVIVEL160F010
        '
        Me.lbl063BRIVIVEL160F010.Location = New System.Drawing.Point(506, 4)
        Me.lbl063BRIVIVEL160F010.Name = "lbl063BRIVIVEL160F010"
        Me.lbl063BRIVIVEL160F010.Size = New System.Drawing.Size(27, 15)
        Me.lbl063BRIVIVEL160F010.TabIndex = 7
        Me.lbl063BRIVIVEL160F010.Text = "３"
        Me.lbl063BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl059BRIVIVEL160F010
        '
        Me.lbl059BRIVIVEL160F010.Location = New System.Drawing.Point(372, 4)
        Me.lbl059BRIVIVEL160F010.Name = "lbl059BRIVIVEL160F010"
        Me.lbl059BRIVIVEL160F010.Size = New System.Drawing.Size(27, 15)
        Me.lbl059BRIVIVEL160F010.TabIndex = 3
        Me.lbl059BRIVIVEL160F010.Text = "１"
        Me.lbl059BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'spc053BRIVIVEL160F010
        '
        Me.spc053BRIVIVEL160F010.Location = New System.Drawing.Point(0, 0)
        Me.spc053BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc053BRIVIVEL160F010.Name = "spc053BRIVIVEL160F010"
        Me.spc053BRIVIVEL160F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin056BRIVIVEL160F010, Me.lin055BRIVIVEL160F010, Me.lin054BRIVIVEL160F010})
        Me.spc053BRIVIVEL160F010.Size = New System.Drawing.Size(1110, 21)
        Me.spc053BRIVIVEL160F010.TabIndex = 0
        Me.spc053BRIVIVEL160F010.TabStop = False
        '
        'lin056BRIVIVEL160F010
        '
        Me.lin056BRIVIVEL160F010.Enabled = False
        Me.lin056BRIVIVEL160F010.Name = "lin056BRIVIVEL160F010"
        Me.lin056BRIVIVEL160F010.X1 = 570
        Me.lin056BRIVIVEL160F010.X2 = 570
        Me.lin056BRIVIVEL160F010.Y1 = 0
        Me.lin056BRIVIVEL160F010.Y2 = 22
        '
        'lin055BRIVIVEL160F010
        '
        Me.lin055BRIVIVEL160F010.Enabled = False
        Me.lin055BRIVIVEL160F010.Name = "lin055BRIVIVEL160F010"
        Me.lin055BRIVIVEL160F010.X1 = 362
        Me.lin055BRIVIVEL160F010.X2 = 362
        Me.lin055BRIVIVEL160F010.Y1 = 0
        Me.lin055BRIVIVEL160F010.Y2 = 22
        '
        'lin054BRIVIVEL160F010
        '
        Me.lin054BRIVIVEL160F010.Enabled = False
        Me.lin054BRIVIVEL160F010.Name = "lin054BRIVIVEL160F010"
        Me.lin054BRIVIVEL160F010.X1 = 180
        Me.lin054BRIVIVEL160F010.X2 = 180
        Me.lin054BRIVIVEL160F010.Y1 = 0
        Me.lin054BRIVIVEL160F010.Y2 = 22
        '
        'pnl065BRIVIVEL160F010
        '
        Me.pnl065BRIVIVEL160F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl090BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl089BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb307BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl308BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb296BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl297BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb285BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl286BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb274BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl275BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb263BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl264BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb252BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl253BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb241BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl242BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb230BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl231BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb219BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl220BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb208BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl209BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb197BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl198BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb186BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl187BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb175BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl176BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb164BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl165BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb153BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl154BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb142BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl143BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb131BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl132BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb120BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl121BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb109BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl110BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb098BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl099BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb304BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl305BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb302BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl303BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb300BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl301BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb293BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl294BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb291BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl292BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb289BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl290BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb282BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl283BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb280BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl281BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb278BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl279BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb271BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl272BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb269BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl270BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb267BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl268BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb260BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl261BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb258BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl259BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb256BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl257BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb249BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl250BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb247BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl248BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb245BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl246BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb238BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl239BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb236BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl237BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb234BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl235BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb227BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl228BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb225BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl226BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb223BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl224BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb216BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl217BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb214BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl215BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb212BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl213BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb205BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl206BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb203BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl204BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb201BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl202BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb194BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl195BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb192BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl193BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb190BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl191BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb183BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl184BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb181BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl182BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb179BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl180BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb172BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl173BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb170BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl171BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb168BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl169BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb161BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl162BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb159BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl160BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb157BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl158BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb150BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl151BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb148BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl149BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb146BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl147BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb139BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl140BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb137BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl138BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb135BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl136BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb128BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl129BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb126BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl127BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb124BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl125BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb117BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl118BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb115BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl116BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb113BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl114BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb106BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl107BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb104BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl105BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb102BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl103BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb095BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl096BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb093BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl094BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.cmb091BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl092BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl299BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl288BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl277BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl266BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl255BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl244BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl233BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl222BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl211BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl200BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl189BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl178BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl167BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl156BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl145BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl134BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl123BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl112BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl101BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl298BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl287BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl276BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl265BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl254BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl243BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl232BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl221BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl210BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl199BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl188BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl177BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl166BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl155BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl144BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl133BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl122BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl111BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.lbl100BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.spc066BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn108BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn306BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn295BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn284BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn273BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn262BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn251BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn240BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn229BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn218BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn207BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn196BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn185BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn174BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn163BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn152BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn141BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn130BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn119BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.Controls.Add(Me.btn097BRIVIVEL160F010)
        Me.pnl065BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.pnl065BRIVIVEL160F010.Location = New System.Drawing.Point(0, 23)
        Me.pnl065BRIVIVEL160F010.Name = "pnl065BRIVIVEL160F010"
        Me.pnl065BRIVIVEL160F010.Size = New System.Drawing.Size(1112, 462)
        Me.pnl065BRIVIVEL160F010.TabIndex = 1
        '
        'lbl090BRIVIVEL160F010
        '
        Me.lbl090BRIVIVEL160F010.Location = New System.Drawing.Point(186, 5)
        Me.lbl090BRIVIVEL160F010.Name = "lbl090BRIVIVEL160F010"
        Me.lbl090BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl090BRIVIVEL160F010.TabIndex = 2
        Me.lbl090BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl089BRIVIVEL160F010
        '
        Me.lbl089BRIVIVEL160F010.Location = New System.Drawing.Point(3, 5)
        Me.lbl089BRIVIVEL160F010.Name = "lbl089BRIVIVEL160F010"
        Me.lbl089BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl089BRIVIVEL160F010.TabIndex = 1
        Me.lbl089BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb307BRIVIVEL160F010
        '
        Me.cmb307BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb307BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb307BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb307BRIVIVEL160F010.DoctorFlg = True
        Me.cmb307BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb307BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb307BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb307BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb307BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb307BRIVIVEL160F010.LinkControl = "lbl308BRIVIVEL160F010"
        Me.cmb307BRIVIVEL160F010.Location = New System.Drawing.Point(696, 438)
        Me.cmb307BRIVIVEL160F010.MaxLength = 8
        Me.cmb307BRIVIVEL160F010.Name = "cmb307BRIVIVEL160F010"
        Me.cmb307BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb307BRIVIVEL160F010.StaffCombo = True
        Me.cmb307BRIVIVEL160F010.TabIndex = 79
        Me.cmb307BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl308BRIVIVEL160F010
        '
        Me.lbl308BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl308BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl308BRIVIVEL160F010.Location = New System.Drawing.Point(784, 440)
        Me.lbl308BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl308BRIVIVEL160F010.Name = "lbl308BRIVIVEL160F010"
        Me.lbl308BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl308BRIVIVEL160F010.TabIndex = 221
        Me.lbl308BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb296BRIVIVEL160F010
        '
        Me.cmb296BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb296BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb296BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb296BRIVIVEL160F010.DoctorFlg = True
        Me.cmb296BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb296BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb296BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb296BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb296BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb296BRIVIVEL160F010.LinkControl = "lbl297BRIVIVEL160F010"
        Me.cmb296BRIVIVEL160F010.Location = New System.Drawing.Point(696, 415)
        Me.cmb296BRIVIVEL160F010.MaxLength = 8
        Me.cmb296BRIVIVEL160F010.Name = "cmb296BRIVIVEL160F010"
        Me.cmb296BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb296BRIVIVEL160F010.StaffCombo = True
        Me.cmb296BRIVIVEL160F010.TabIndex = 78
        Me.cmb296BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl297BRIVIVEL160F010
        '
        Me.lbl297BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl297BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl297BRIVIVEL160F010.Location = New System.Drawing.Point(784, 417)
        Me.lbl297BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl297BRIVIVEL160F010.Name = "lbl297BRIVIVEL160F010"
        Me.lbl297BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl297BRIVIVEL160F010.TabIndex = 210
        Me.lbl297BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb285BRIVIVEL160F010
        '
        Me.cmb285BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb285BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb285BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb285BRIVIVEL160F010.DoctorFlg = True
        Me.cmb285BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb285BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb285BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb285BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb285BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb285BRIVIVEL160F010.LinkControl = "lbl286BRIVIVEL160F010"
        Me.cmb285BRIVIVEL160F010.Location = New System.Drawing.Point(696, 392)
        Me.cmb285BRIVIVEL160F010.MaxLength = 8
        Me.cmb285BRIVIVEL160F010.Name = "cmb285BRIVIVEL160F010"
        Me.cmb285BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb285BRIVIVEL160F010.StaffCombo = True
        Me.cmb285BRIVIVEL160F010.TabIndex = 77
        Me.cmb285BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl286BRIVIVEL160F010
        '
        Me.lbl286BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl286BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl286BRIVIVEL160F010.Location = New System.Drawing.Point(784, 394)
        Me.lbl286BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl286BRIVIVEL160F010.Name = "lbl286BRIVIVEL160F010"
        Me.lbl286BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
        Me.lbl286BRIVIVEL160F010.TabIndex = 199
        Me.lbl286BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb274BRIVIVEL160F010
        '
        Me.cmb274BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb274BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb274BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
    End Sub
End Class
