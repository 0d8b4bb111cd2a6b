Partial Class ZALVANO010F010
    Inherits ZALVANO000F010

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'lbl311ZALVANO010F010
        '
        Me.lbl311ZALVANO010F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl311ZALVANO010F010.TabIndex = 39
        Me.lbl311ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb310ZALVANO010F010
        '
        Me.cmb310ZALVANO010F010.ColWidths = New String() {"8", "40"}
        Me.cmb310ZALVANO010F010.DisplayMember = "STAFF_CD"
        Me.cmb310ZALVANO010F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb310ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb310ZALVANO010F010.DropDownWidth = 389
        Me.cmb310ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb310ZALVANO010F010.LinkControl = "lbl311ZALVANO010F010"
        Me.cmb310ZALVANO010F010.Location = New System.Drawing.Point(4, 120)
        Me.cmb310ZALVANO010F010.MaxLength = 8
        Me.cmb310ZALVANO010F010.Name = "cmb310ZALVANO010F010"
        Me.cmb310ZALVANO010F010.Size = New System.Drawing.Size(88, 23)
        Me.cmb310ZALVANO010F010.StaffCombo = True
        Me.cmb310ZALVANO010F010.TabIndex = 38
        Me.cmb310ZALVANO010F010.ValueMember = "STAFF_CD"
        '
        'lbl308ZALVANO010F010
        '
        Me.lbl308ZALVANO010F010.AutoEllipsis = True
        Me.lbl308ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl308ZALVANO010F010.Location = New System.Drawing.Point(56, 97)
        Me.lbl308ZALVANO010F010.Name = "lbl308ZALVANO010F010"
        Me.lbl308ZALVANO010F010.Size = New System.Drawing.Size(173, 20)
        Me.lbl308ZALVANO010F010.TabIndex = 36
        Me.lbl308ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb307ZALVANO010F010
        '
        Me.cmb307ZALVANO010F010.ColWidths = New String() {"2", "40"}
        Me.cmb307ZALVANO010F010.DisplayMember = "ARG_STATUS_CD"
        Me.cmb307ZALVANO010F010.DisplayMemberEx = "ARG_STATUS_NM"
        Me.cmb307ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb307ZALVANO010F010.DropDownWidth = 188
        Me.cmb307ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb307ZALVANO010F010.LinkControl = "lbl308ZALVANO010F010"
        Me.cmb307ZALVANO010F010.Location = New System.Drawing.Point(4, 96)
        Me.cmb307ZALVANO010F010.MaxLength = 2
        Me.cmb307ZALVANO010F010.Name = "cmb307ZALVANO010F010"
        Me.cmb307ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb307ZALVANO010F010.TabIndex = 35
        Me.cmb307ZALVANO010F010.ValueMember = "ARG_STATUS_CD"
        '
        'lbl305ZALVANO010F010
        '
        Me.lbl305ZALVANO010F010.AutoEllipsis = True
        Me.lbl305ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl305ZALVANO010F010.Location = New System.Drawing.Point(56, 73)
        Me.lbl305ZALVANO010F010.Name = "lbl305ZALVANO010F010"
        Me.lbl305ZALVANO010F010.Size = New System.Drawing.Size(173, 20)
        Me.lbl305ZALVANO010F010.TabIndex = 33
        Me.lbl305ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb304ZALVANO010F010
        '
        Me.cmb304ZALVANO010F010.ColWidths = New String() {"3", "40"}
        Me.cmb304ZALVANO010F010.DisplayMember = "KEEPLCT_CD"
        Me.cmb304ZALVANO010F010.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb304ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb304ZALVANO010F010.DropDownWidth = 196
        Me.cmb304ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb304ZALVANO010F010.LinkControl = "lbl305ZALVANO010F010"
        Me.cmb304ZALVANO010F010.Location = New System.Drawing.Point(4, 72)
        Me.cmb304ZALVANO010F010.MaxLength = 3
        Me.cmb304ZALVANO010F010.Name = "cmb304ZALVANO010F010"
        Me.cmb304ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb304ZALVANO010F010.TabIndex = 32
        Me.cmb304ZALVANO010F010.ValueMember = "KEEPLCT_CD"
        '
        'lbl302ZALVANO010F010
        '
        Me.lbl302ZALVANO010F010.AutoEllipsis = True
        Me.lbl302ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl302ZALVANO010F010.Location = New System.Drawing.Point(56, 49)
        Me.lbl302ZALVANO010F010.Name = "lbl302ZALVANO010F010"
        Me.lbl302ZALVANO010F010.Size = New System.Drawing.Size(173, 20)
        Me.lbl302ZALVANO010F010.TabIndex = 30
        Me.lbl302ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb301ZALVANO010F010
        '
        Me.cmb301ZALVANO010F010.ColWidths = New String() {"2", "40"}
        Me.cmb301ZALVANO010F010.DisplayMember = "MNGSTATUS_CD"
        Me.cmb301ZALVANO010F010.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb301ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb301ZALVANO010F010.DropDownWidth = 188
        Me.cmb301ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb301ZALVANO010F010.LinkControl = "lbl302ZALVANO010F010"
        Me.cmb301ZALVANO010F010.Location = New System.Drawing.Point(4, 48)
        Me.cmb301ZALVANO010F010.MaxLength = 2
        Me.cmb301ZALVANO010F010.Name = "cmb301ZALVANO010F010"
        Me.cmb301ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb301ZALVANO010F010.TabIndex = 29
        Me.cmb301ZALVANO010F010.ValueMember = "MNGSTATUS_CD"
        '
        'nud299ZALVANO010F010
        '
        Me.nud299ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud299ZALVANO010F010.Location = New System.Drawing.Point(144, 24)
        Me.nud299ZALVANO010F010.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud299ZALVANO010F010.Name = "nud299ZALVANO010F010"
        Me.nud299ZALVANO010F010.Size = New System.Drawing.Size(43, 22)
        Me.nud299ZALVANO010F010.TabIndex = 27
        Me.nud299ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud299ZALVANO010F010.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'grp484ZALVANO010F010
        '
        Me.grp484ZALVANO010F010.Controls.Add(Me.rdo366ZALVANO010F010)
        Me.grp484ZALVANO010F010.Controls.Add(Me.rdo367ZALVANO010F010)
        Me.grp484ZALVANO010F010.Location = New System.Drawing.Point(665, 522)
        Me.grp484ZALVANO010F010.Name = "grp484ZALVANO010F010"
        Me.grp484ZALVANO010F010.Size = New System.Drawing.Size(83, 60)
        Me.grp484ZALVANO010F010.TabIndex = 32
        Me.grp484ZALVANO010F010.TabStop = False
        '
        'rdo366ZALVANO010F010
        '
        Me.rdo366ZALVANO010F010.Checked = True
        Me.rdo366ZALVANO010F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo366ZALVANO010F010.Name = "rdo366ZALVANO010F010"
        Me.rdo366ZALVANO010F010.Size = New System.Drawing.Size(73, 18)
        Me.rdo366ZALVANO010F010.TabIndex = 0
        Me.rdo366ZALVANO010F010.TabStop = True
        Me.rdo366ZALVANO010F010.Text = "しない"
        Me.rdo366ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo367ZALVANO010F010
        '
        Me.rdo367ZALVANO010F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo367ZALVANO010F010.Name = "rdo367ZALVANO010F010"
        Me.rdo367ZALVANO010F010.Size = New System.Drawing.Size(59, 18)
        Me.rdo367ZALVANO010F010.TabIndex = 1
        Me.rdo367ZALVANO010F010.Text = "する"
        Me.rdo367ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'pnl480ZALVANO010F010
        '
        Me.pnl480ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl480ZALVANO010F010.Controls.Add(Me.dte329ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.lbl321ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.cmb320ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.lbl312ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.dte315ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.lbl328ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.lbl313ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.lbl314ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.grp322ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.lbl316ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.lbl319ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.cmb318ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Controls.Add(Me.nud317ZALVANO010F010)
        Me.pnl480ZALVANO010F010.Location = New System.Drawing.Point(320, 410)
        Me.pnl480ZALVANO010F010.Name = "pnl480ZALVANO010F010"
        Me.pnl480ZALVANO010F010.Size = New System.Drawing.Size(341, 172)
        Me.pnl480ZALVANO010F010.TabIndex = 27
        '
        'dte329ZALVANO010F010
        '
        Me.dte329ZALVANO010F010.DateValue = New Date(CType(0, Long))
        Me.dte329ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte329ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte329ZALVANO010F010.Location = New System.Drawing.Point(106, 144)
        Me.dte329ZALVANO010F010.Name = "dte329ZALVANO010F010"
        Me.dte329ZALVANO010F010.Size = New System.Drawing.Size(114, 24)
        Me.dte329ZALVANO010F010.TabIndex = 53
        '
        'lbl321ZALVANO010F010
        '
        Me.lbl321ZALVANO010F010.AutoEllipsis = True
        Me.lbl321ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl321ZALVANO010F010.Location = New System.Drawing.Point(56, 74)
        Me.lbl321ZALVANO010F010.Name = "lbl321ZALVANO010F010"
        Me.lbl321ZALVANO010F010.Size = New System.Drawing.Size(173, 20)
        Me.lbl321ZALVANO010F010.TabIndex = 49
        Me.lbl321ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb320ZALVANO010F010
        '
        Me.cmb320ZALVANO010F010.ColWidths = New String() {"3", "40"}
        Me.cmb320ZALVANO010F010.DisplayMember = "KEEPLCT_CD"
        Me.cmb320ZALVANO010F010.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb320ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb320ZALVANO010F010.DropDownWidth = 196
        Me.cmb320ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb320ZALVANO010F010.LinkControl = "lbl321ZALVANO010F010"
        Me.cmb320ZALVANO010F010.Location = New System.Drawing.Point(4, 72)
        Me.cmb320ZALVANO010F010.MaxLength = 3
        Me.cmb320ZALVANO010F010.Name = "cmb320ZALVANO010F010"
        Me.cmb320ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb320ZALVANO010F010.TabIndex = 48
        Me.cmb320ZALVANO010F010.ValueMember = "KEEPLCT_CD"
        '
        'lbl312ZALVANO010F010
        '
        Me.lbl312ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl312ZALVANO010F010.Location = New System.Drawing.Point(5, 4)
        Me.lbl312ZALVANO010F010.Name = "lbl312ZALVANO010F010"
        Me.lbl312ZALVANO010F010.Size = New System.Drawing.Size(85, 15)
        Me.lbl312ZALVANO010F010.TabIndex = 40
        '
        'dte315ZALVANO010F010
        '
        Me.dte315ZALVANO010F010.DateValue = New Date(CType(0, Long))
        Me.dte315ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte315ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte315ZALVANO010F010.Location = New System.Drawing.Point(4, 24)
        Me.dte315ZALVANO010F010.Name = "dte315ZALVANO010F010"
        Me.dte315ZALVANO010F010.Size = New System.Drawing.Size(114, 24)
        Me.dte315ZALVANO010F010.TabIndex = 43
        '
        'lbl328ZALVANO010F010
        '
        Me.lbl328ZALVANO010F010.Location = New System.Drawing.Point(5, 148)
        Me.lbl328ZALVANO010F010.Name = "lbl328ZALVANO010F010"
        Me.lbl328ZALVANO010F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl328ZALVANO010F010.TabIndex = 52
        Me.lbl328ZALVANO010F010.Text = "サマリ承認日"
        '
        'lbl313ZALVANO010F010
        '
        Me.lbl313ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl313ZALVANO010F010.Location = New System.Drawing.Point(114, 2)
        Me.lbl313ZALVANO010F010.Name = "lbl313ZALVANO010F010"
        Me.lbl313ZALVANO010F010.Size = New System.Drawing.Size(50, 20)
        Me.lbl313ZALVANO010F010.TabIndex = 41
        Me.lbl313ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl314ZALVANO010F010
        '
        Me.lbl314ZALVANO010F010.Location = New System.Drawing.Point(167, 4)
        Me.lbl314ZALVANO010F010.Name = "lbl314ZALVANO010F010"
        Me.lbl314ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl314ZALVANO010F010.TabIndex = 42
        Me.lbl314ZALVANO010F010.Text = "件"
        '
        'grp322ZALVANO010F010
        '
        Me.grp322ZALVANO010F010.Controls.Add(Me.btn325ZALVANO010F010)
        Me.grp322ZALVANO010F010.Controls.Add(Me.rdo323ZALVANO010F010)
        Me.grp322ZALVANO010F010.Controls.Add(Me.rdo324ZALVANO010F010)
        Me.grp322ZALVANO010F010.Controls.Add(Me.cmb326ZALVANO010F010)
        Me.grp322ZALVANO010F010.Controls.Add(Me.lbl327ZALVANO010F010)
        Me.grp322ZALVANO010F010.Location = New System.Drawing.Point(2, 88)
        Me.grp322ZALVANO010F010.Name = "grp322ZALVANO010F010"
        Me.grp322ZALVANO010F010.Size = New System.Drawing.Size(335, 55)
        Me.grp322ZALVANO010F010.TabIndex = 50
        Me.grp322ZALVANO010F010.TabStop = False
        '
        'btn325ZALVANO010F010
        '
        Me.btn325ZALVANO010F010.ButtonText = "作成者"
        Me.btn325ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn325ZALVANO010F010.Location = New System.Drawing.Point(26, 29)
        Me.btn325ZALVANO010F010.Name = "btn325ZALVANO010F010"
        Me.btn325ZALVANO010F010.Size = New System.Drawing.Size(76, 23)
        Me.btn325ZALVANO010F010.TabIndex = 2
        Me.btn325ZALVANO010F010.TabStop = False
        '
        'rdo323ZALVANO010F010
        '
        Me.rdo323ZALVANO010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo323ZALVANO010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo323ZALVANO010F010.LinkControls = New String(-1) {}
        Me.rdo323ZALVANO010F010.Location = New System.Drawing.Point(8, 9)
        Me.rdo323ZALVANO010F010.Name = "rdo323ZALVANO010F010"
        Me.rdo323ZALVANO010F010.Size = New System.Drawing.Size(91, 18)
        Me.rdo323ZALVANO010F010.TabIndex = 0
        Me.rdo323ZALVANO010F010.Text = "代表医師"
        Me.rdo323ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo324ZALVANO010F010
        '
        Me.rdo324ZALVANO010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo324ZALVANO010F010.Checked = True
        Me.rdo324ZALVANO010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo324ZALVANO010F010.LinkControls = New String() {"btn325ZALVANO010F010", "cmb326ZALVANO010F010"}
        Me.rdo324ZALVANO010F010.Location = New System.Drawing.Point(8, 33)
        Me.rdo324ZALVANO010F010.Name = "rdo324ZALVANO010F010"
        Me.rdo324ZALVANO010F010.Size = New System.Drawing.Size(14, 13)
        Me.rdo324ZALVANO010F010.TabIndex = 1
        Me.rdo324ZALVANO010F010.TabStop = True
        Me.rdo324ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'cmb326ZALVANO010F010
        '
        Me.cmb326ZALVANO010F010.ColWidths = New String() {"8", "40"}
        Me.cmb326ZALVANO010F010.DisplayMember = "STAFF_CD"
        Me.cmb326ZALVANO010F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb326ZALVANO010F010.DoctorFlg = True
        Me.cmb326ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb326ZALVANO010F010.DropDownWidth = 389
        Me.cmb326ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb326ZALVANO010F010.LinkControl = "lbl327ZALVANO010F010"
        Me.cmb326ZALVANO010F010.Location = New System.Drawing.Point(103, 29)
        Me.cmb326ZALVANO010F010.MaxLength = 8
        Me.cmb326ZALVANO010F010.Name = "cmb326ZALVANO010F010"
        Me.cmb326ZALVANO010F010.Size = New System.Drawing.Size(88, 23)
        Me.cmb326ZALVANO010F010.StaffCombo = True
        Me.cmb326ZALVANO010F010.TabIndex = 3
        Me.cmb326ZALVANO010F010.ValueMember = "STAFF_CD"
        '
        'lbl327ZALVANO010F010
        '
        Me.lbl327ZALVANO010F010.AutoEllipsis = True
        Me.lbl327ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl327ZALVANO010F010.Location = New System.Drawing.Point(193, 30)
        Me.lbl327ZALVANO010F010.Name = "lbl327ZALVANO010F010"
        Me.lbl327ZALVANO010F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl327ZALVANO010F010.TabIndex = 51
        Me.lbl327ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl316ZALVANO010F010
        '
        Me.lbl316ZALVANO010F010.Location = New System.Drawing.Point(120, 28)
        Me.lbl316ZALVANO010F010.Name = "lbl316ZALVANO010F010"
        Me.lbl316ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl316ZALVANO010F010.TabIndex = 44
        Me.lbl316ZALVANO010F010.Text = "数"
        '
        'lbl319ZALVANO010F010
        '
        Me.lbl319ZALVANO010F010.AutoEllipsis = True
        Me.lbl319ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl319ZALVANO010F010.Location = New System.Drawing.Point(56, 50)
        Me.lbl319ZALVANO010F010.Name = "lbl319ZALVANO010F010"
        Me.lbl319ZALVANO010F010.Size = New System.Drawing.Size(173, 20)
        Me.lbl319ZALVANO010F010.TabIndex = 47
        Me.lbl319ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb318ZALVANO010F010
        '
        Me.cmb318ZALVANO010F010.ColWidths = New String() {"2", "40"}
        Me.cmb318ZALVANO010F010.DisplayMember = "MNGSTATUS_CD"
        Me.cmb318ZALVANO010F010.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb318ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb318ZALVANO010F010.DropDownWidth = 188
        Me.cmb318ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb318ZALVANO010F010.LinkControl = "lbl319ZALVANO010F010"
        Me.cmb318ZALVANO010F010.Location = New System.Drawing.Point(4, 48)
        Me.cmb318ZALVANO010F010.MaxLength = 2
        Me.cmb318ZALVANO010F010.Name = "cmb318ZALVANO010F010"
        Me.cmb318ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb318ZALVANO010F010.TabIndex = 46
        Me.cmb318ZALVANO010F010.ValueMember = "MNGSTATUS_CD"
        '
        'nud317ZALVANO010F010
        '
        Me.nud317ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud317ZALVANO010F010.Location = New System.Drawing.Point(144, 24)
        Me.nud317ZALVANO010F010.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud317ZALVANO010F010.Name = "nud317ZALVANO010F010"
        Me.nud317ZALVANO010F010.Size = New System.Drawing.Size(43, 22)
        Me.nud317ZALVANO010F010.TabIndex = 45
        Me.nud317ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud317ZALVANO010F010.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btn280ZALVANO010F010
        '
        Me.btn280ZALVANO010F010.Location = New System.Drawing.Point(734, 32)
        Me.btn280ZALVANO010F010.Name = "btn280ZALVANO010F010"
        Me.btn280ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn280ZALVANO010F010.TabIndex = 7
        Me.btn280ZALVANO010F010.TabStop = False
        Me.btn280ZALVANO010F010.Text = "条件検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&W)"
        Me.btn280ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'lbl290ZALVANO010F010
        '
        Me.lbl290ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl290ZALVANO010F010.Location = New System.Drawing.Point(1169, 86)
        Me.lbl290ZALVANO010F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl290ZALVANO010F010.Name = "lbl290ZALVANO010F010"
        Me.lbl290ZALVANO010F010.Size = New System.Drawing.Size(64, 20)
        Me.lbl290ZALVANO010F010.TabIndex = 18
        Me.lbl290ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl291ZALVANO010F010
        '
        Me.lbl291ZALVANO010F010.Location = New System.Drawing.Point(1232, 89)
        Me.lbl291ZALVANO010F010.Name = "lbl291ZALVANO010F010"
        Me.lbl291ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl291ZALVANO010F010.TabIndex = 19
        Me.lbl291ZALVANO010F010.Text = "件"
        '
        'btn285ZALVANO010F010
        '
        Me.btn285ZALVANO010F010.Location = New System.Drawing.Point(236, 84)
        Me.btn285ZALVANO010F010.Name = "btn285ZALVANO010F010"
        Me.btn285ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
        Me.btn285ZALVANO010F010.TabIndex = 12
        Me.btn285ZALVANO010F010.TabStop = False
        Me.btn285ZALVANO010F010.Text = "並べ替え"
        Me.btn285ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'btn286ZALVANO010F010
        '
        Me.btn286ZALVANO010F010.Location = New System.Drawing.Point(351, 84)
        Me.btn286ZALVANO010F010.Name = "btn286ZALVANO010F010"
        Me.btn286ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
        Me.btn286ZALVANO010F010.TabIndex = 13
        Me.btn286ZALVANO010F010.TabStop = False
        Me.btn286ZALVANO010F010.Text = "選択外クリア"
        Me.btn286ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'btn287ZALVANO010F010
        '
        Me.btn287ZALVANO010F010.Location = New System.Drawing.Point(466, 84)
        Me.btn287ZALVANO010F010.Name = "btn287ZALVANO010F010"
        Me.btn287ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
        Me.btn287ZALVANO010F010.TabIndex = 14
        Me.btn287ZALVANO010F010.TabStop = False
        Me.btn287ZALVANO010F010.Text = "全クリア"
        Me.btn287ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'btn283ZALVANO010F010
        '
        Me.btn283ZALVANO010F010.Location = New System.Drawing.Point(6, 84)
        Me.btn283ZALVANO010F010.Name = "btn283ZALVANO010F010"
        Me.btn283ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
        Me.btn283ZALVANO010F010.TabIndex = C_LEN_SLIP_CD
        Me.btn283ZALVANO010F010.TabStop = False
        Me.btn283ZALVANO010F010.Text = "全選択"
        Me.btn283ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'btn284ZALVANO010F010
        '
        Me.btn284ZALVANO010F010.Location = New System.Drawing.Point(121, 84)
        Me.btn284ZALVANO010F010.Name = "btn284ZALVANO010F010"
        Me.btn284ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
        Me.btn284ZALVANO010F010.TabIndex = 11
        Me.btn284ZALVANO010F010.TabStop = False
        Me.btn284ZALVANO010F010.Text = "全解除"
        Me.btn284ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'lbl288ZALVANO010F010
        '
        Me.lbl288ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl288ZALVANO010F010.Location = New System.Drawing.Point(1092, 86)
        Me.lbl288ZALVANO010F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl288ZALVANO010F010.Name = "lbl288ZALVANO010F010"
        Me.lbl288ZALVANO010F010.Size = New System.Drawing.Size(64, 20)
        Me.lbl288ZALVANO010F010.TabIndex = 16
        Me.lbl288ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl289ZALVANO010F010
        '
        Me.lbl289ZALVANO010F010.Location = New System.Drawing.Point(1155, 89)
        Me.lbl289ZALVANO010F010.Name = "lbl289ZALVANO010F010"
        Me.lbl289ZALVANO010F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl289ZALVANO010F010.TabIndex = 17
        Me.lbl289ZALVANO010F010.Text = "/"
        '
        'pnl352ZALVANO010F010
        '
        Me.pnl352ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl352ZALVANO010F010.Controls.Add(Me.lbl354ZALVANO010F010)
        Me.pnl352ZALVANO010F010.Controls.Add(Me.lbl362ZALVANO010F010)
        Me.pnl352ZALVANO010F010.Controls.Add(Me.lbl355ZALVANO010F010)
        Me.pnl352ZALVANO010F010.Controls.Add(Me.lbl353ZALVANO010F010)
        Me.pnl352ZALVANO010F010.Controls.Add(Me.cmb361ZALVANO010F010)
        Me.pnl352ZALVANO010F010.Controls.Add(Me.lbl360ZALVANO010F010)
        Me.pnl352ZALVANO010F010.Controls.Add(Me.cmb359ZALVANO010F010)
        Me.pnl352ZALVANO010F010.Controls.Add(Me.nud358ZALVANO010F010)
        Me.pnl352ZALVANO010F010.Controls.Add(Me.lbl357ZALVANO010F010)
        Me.pnl352ZALVANO010F010.Controls.Add(Me.dte356ZALVANO010F010)
        Me.pnl352ZALVANO010F010.Location = New System.Drawing.Point(1059, 410)
        Me.pnl352ZALVANO010F010.Name = "pnl352ZALVANO010F010"
        Me.pnl352ZALVANO010F010.Size = New System.Drawing.Size(199, 100)
        Me.pnl352ZALVANO010F010.TabIndex = 30
        '
        'lbl354ZALVANO010F010
        '
        Me.lbl354ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl354ZALVANO010F010.Location = New System.Drawing.Point(114, 2)
        Me.lbl354ZALVANO010F010.Name = "lbl354ZALVANO010F010"
        Me.lbl354ZALVANO010F010.Size = New System.Drawing.Size(50, 20)
        Me.lbl354ZALVANO010F010.TabIndex = 1
        Me.lbl354ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl362ZALVANO010F010
        '
        Me.lbl362ZALVANO010F010.AutoEllipsis = True
        Me.lbl362ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl362ZALVANO010F010.Location = New System.Drawing.Point(56, 73)
        Me.lbl362ZALVANO010F010.Name = "lbl362ZALVANO010F010"
        Me.lbl362ZALVANO010F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl362ZALVANO010F010.TabIndex = 9
        Me.lbl362ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl355ZALVANO010F010
        '
        Me.lbl355ZALVANO010F010.Location = New System.Drawing.Point(167, 4)
        Me.lbl355ZALVANO010F010.Name = "lbl355ZALVANO010F010"
        Me.lbl355ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl355ZALVANO010F010.TabIndex = 2
        Me.lbl355ZALVANO010F010.Text = "件"
        '
        'lbl353ZALVANO010F010
        '
        Me.lbl353ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl353ZALVANO010F010.Location = New System.Drawing.Point(5, 4)
        Me.lbl353ZALVANO010F010.Name = "lbl353ZALVANO010F010"
        Me.lbl353ZALVANO010F010.Size = New System.Drawing.Size(85, 15)
        Me.lbl353ZALVANO010F010.TabIndex = 0
        '
        'cmb361ZALVANO010F010
        '
        Me.cmb361ZALVANO010F010.ColWidths = New String() {"3", "40"}
        Me.cmb361ZALVANO010F010.DisplayMember = "KEEPLCT_CD"
        Me.cmb361ZALVANO010F010.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb361ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb361ZALVANO010F010.DropDownWidth = 196
        Me.cmb361ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb361ZALVANO010F010.LinkControl = "lbl362ZALVANO010F010"
        Me.cmb361ZALVANO010F010.Location = New System.Drawing.Point(4, 72)
        Me.cmb361ZALVANO010F010.MaxLength = 3
        Me.cmb361ZALVANO010F010.Name = "cmb361ZALVANO010F010"
        Me.cmb361ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb361ZALVANO010F010.TabIndex = 8
        Me.cmb361ZALVANO010F010.ValueMember = "KEEPLCT_CD"
        '
        'lbl360ZALVANO010F010
        '
        Me.lbl360ZALVANO010F010.AutoEllipsis = True
        Me.lbl360ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl360ZALVANO010F010.Location = New System.Drawing.Point(56, 49)
        Me.lbl360ZALVANO010F010.Name = "lbl360ZALVANO010F010"
        Me.lbl360ZALVANO010F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl360ZALVANO010F010.TabIndex = 7
        Me.lbl360ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb359ZALVANO010F010
        '
        Me.cmb359ZALVANO010F010.ColWidths = New String() {"2", "40"}
        Me.cmb359ZALVANO010F010.DisplayMember = "MNGSTATUS_CD"
        Me.cmb359ZALVANO010F010.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb359ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb359ZALVANO010F010.DropDownWidth = 188
        Me.cmb359ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb359ZALVANO010F010.LinkControl = "lbl360ZALVANO010F010"
        Me.cmb359ZALVANO010F010.Location = New System.Drawing.Point(4, 48)
        Me.cmb359ZALVANO010F010.MaxLength = 2
        Me.cmb359ZALVANO010F010.Name = "cmb359ZALVANO010F010"
        Me.cmb359ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb359ZALVANO010F010.TabIndex = 6
        Me.cmb359ZALVANO010F010.ValueMember = "MNGSTATUS_CD"
        '
        'nud358ZALVANO010F010
        '
        Me.nud358ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud358ZALVANO010F010.Location = New System.Drawing.Point(144, 24)
        Me.nud358ZALVANO010F010.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud358ZALVANO010F010.Name = "nud358ZALVANO010F010"
        Me.nud358ZALVANO010F010.Size = New System.Drawing.Size(43, 22)
        Me.nud358ZALVANO010F010.TabIndex = 5
        Me.nud358ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud358ZALVANO010F010.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl357ZALVANO010F010
        '
        Me.lbl357ZALVANO010F010.Location = New System.Drawing.Point(120, 28)
        Me.lbl357ZALVANO010F010.Name = "lbl357ZALVANO010F010"
        Me.lbl357ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl357ZALVANO010F010.TabIndex = 4
        Me.lbl357ZALVANO010F010.Text = "数"
        '
        'dte356ZALVANO010F010
        '
        Me.dte356ZALVANO010F010.DateValue = New Date(CType(0, Long))
        Me.dte356ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte356ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte356ZALVANO010F010.Location = New System.Drawing.Point(4, 24)
        Me.dte356ZALVANO010F010.Name = "dte356ZALVANO010F010"
        Me.dte356ZALVANO010F010.Size = New System.Drawing.Size(114, 24)
        Me.dte356ZALVANO010F010.TabIndex = 3
        '
        'pnl341ZALVANO010F010
        '
        Me.pnl341ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl341ZALVANO010F010.Controls.Add(Me.lbl349ZALVANO010F010)
        Me.pnl341ZALVANO010F010.Controls.Add(Me.lbl343ZALVANO010F010)
        Me.pnl341ZALVANO010F010.Controls.Add(Me.lbl344ZALVANO010F010)
        Me.pnl341ZALVANO010F010.Controls.Add(Me.lbl342ZALVANO010F010)
        Me.pnl341ZALVANO010F010.Controls.Add(Me.lbl351ZALVANO010F010)
        Me.pnl341ZALVANO010F010.Controls.Add(Me.cmb350ZALVANO010F010)
        Me.pnl341ZALVANO010F010.Controls.Add(Me.cmb348ZALVANO010F010)
        Me.pnl341ZALVANO010F010.Controls.Add(Me.nud347ZALVANO010F010)
        Me.pnl341ZALVANO010F010.Controls.Add(Me.dte345ZALVANO010F010)
        Me.pnl341ZALVANO010F010.Controls.Add(Me.lbl346ZALVANO010F010)
        Me.pnl341ZALVANO010F010.Location = New System.Drawing.Point(860, 410)
        Me.pnl341ZALVANO010F010.Name = "pnl341ZALVANO010F010"
        Me.pnl341ZALVANO010F010.Size = New System.Drawing.Size(199, 100)
        Me.pnl341ZALVANO010F010.TabIndex = 29
        '
        'lbl349ZALVANO010F010
        '
        Me.lbl349ZALVANO010F010.AutoEllipsis = True
        Me.lbl349ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl349ZALVANO010F010.Location = New System.Drawing.Point(56, 49)
        Me.lbl349ZALVANO010F010.Name = "lbl349ZALVANO010F010"
        Me.lbl349ZALVANO010F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl349ZALVANO010F010.TabIndex = 7
        Me.lbl349ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl343ZALVANO010F010
        '
        Me.lbl343ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl343ZALVANO010F010.Location = New System.Drawing.Point(114, 2)
        Me.lbl343ZALVANO010F010.Name = "lbl343ZALVANO010F010"
        Me.lbl343ZALVANO010F010.Size = New System.Drawing.Size(50, 20)
        Me.lbl343ZALVANO010F010.TabIndex = 1
        Me.lbl343ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl344ZALVANO010F010
        '
        Me.lbl344ZALVANO010F010.Location = New System.Drawing.Point(167, 4)
        Me.lbl344ZALVANO010F010.Name = "lbl344ZALVANO010F010"
        Me.lbl344ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl344ZALVANO010F010.TabIndex = 2
        Me.lbl344ZALVANO010F010.Text = "件"
        '
        'lbl342ZALVANO010F010
        '
        Me.lbl342ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl342ZALVANO010F010.Location = New System.Drawing.Point(5, 4)
        Me.lbl342ZALVANO010F010.Name = "lbl342ZALVANO010F010"
        Me.lbl342ZALVANO010F010.Size = New System.Drawing.Size(85, 15)
        Me.lbl342ZALVANO010F010.TabIndex = 0
        '
        'lbl351ZALVANO010F010
        '
        Me.lbl351ZALVANO010F010.AutoEllipsis = True
        Me.lbl351ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl351ZALVANO010F010.Location = New System.Drawing.Point(56, 73)
        Me.lbl351ZALVANO010F010.Name = "lbl351ZALVANO010F010"
        Me.lbl351ZALVANO010F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl351ZALVANO010F010.TabIndex = 9
        Me.lbl351ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb350ZALVANO010F010
        '
        Me.cmb350ZALVANO010F010.ColWidths = New String() {"3", "40"}
        Me.cmb350ZALVANO010F010.DisplayMember = "KEEPLCT_CD"
        Me.cmb350ZALVANO010F010.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb350ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb350ZALVANO010F010.DropDownWidth = 196
        Me.cmb350ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb350ZALVANO010F010.LinkControl = "lbl351ZALVANO010F010"
        Me.cmb350ZALVANO010F010.Location = New System.Drawing.Point(4, 72)
        Me.cmb350ZALVANO010F010.MaxLength = 3
        Me.cmb350ZALVANO010F010.Name = "cmb350ZALVANO010F010"
        Me.cmb350ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb350ZALVANO010F010.TabIndex = 8
        Me.cmb350ZALVANO010F010.ValueMember = "KEEPLCT_CD"
        '
        'cmb348ZALVANO010F010
        '
        Me.cmb348ZALVANO010F010.ColWidths = New String() {"2", "40"}
        Me.cmb348ZALVANO010F010.DisplayMember = "MNGSTATUS_CD"
        Me.cmb348ZALVANO010F010.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb348ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb348ZALVANO010F010.DropDownWidth = 188
        Me.cmb348ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb348ZALVANO010F010.LinkControl = "lbl349ZALVANO010F010"
        Me.cmb348ZALVANO010F010.Location = New System.Drawing.Point(4, 48)
        Me.cmb348ZALVANO010F010.MaxLength = 2
        Me.cmb348ZALVANO010F010.Name = "cmb348ZALVANO010F010"
        Me.cmb348ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb348ZALVANO010F010.TabIndex = 6
        Me.cmb348ZALVANO010F010.ValueMember = "MNGSTATUS_CD"
        '
        'nud347ZALVANO010F010
        '
        Me.nud347ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud347ZALVANO010F010.Location = New System.Drawing.Point(144, 24)
        Me.nud347ZALVANO010F010.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud347ZALVANO010F010.Name = "nud347ZALVANO010F010"
        Me.nud347ZALVANO010F010.Size = New System.Drawing.Size(43, 22)
        Me.nud347ZALVANO010F010.TabIndex = 5
        Me.nud347ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud347ZALVANO010F010.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'dte345ZALVANO010F010
        '
        Me.dte345ZALVANO010F010.DateValue = New Date(CType(0, Long))
        Me.dte345ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte345ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte345ZALVANO010F010.Location = New System.Drawing.Point(4, 24)
        Me.dte345ZALVANO010F010.Name = "dte345ZALVANO010F010"
        Me.dte345ZALVANO010F010.Size = New System.Drawing.Size(114, 24)
        Me.dte345ZALVANO010F010.TabIndex = 3
        '
        'lbl346ZALVANO010F010
        '
        Me.lbl346ZALVANO010F010.Location = New System.Drawing.Point(120, 28)
        Me.lbl346ZALVANO010F010.Name = "lbl346ZALVANO010F010"
        Me.lbl346ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl346ZALVANO010F010.TabIndex = 4
        Me.lbl346ZALVANO010F010.Text = "数"
        '
        'pnl330ZALVANO010F010
        '
        Me.pnl330ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl330ZALVANO010F010.Controls.Add(Me.lbl340ZALVANO010F010)
        Me.pnl330ZALVANO010F010.Controls.Add(Me.lbl332ZALVANO010F010)
        Me.pnl330ZALVANO010F010.Controls.Add(Me.lbl333ZALVANO010F010)
        Me.pnl330ZALVANO010F010.Controls.Add(Me.lbl331ZALVANO010F010)
        Me.pnl330ZALVANO010F010.Controls.Add(Me.cmb339ZALVANO010F010)
        Me.pnl330ZALVANO010F010.Controls.Add(Me.lbl338ZALVANO010F010)
        Me.pnl330ZALVANO010F010.Controls.Add(Me.cmb337ZALVANO010F010)
        Me.pnl330ZALVANO010F010.Controls.Add(Me.nud336ZALVANO010F010)
        Me.pnl330ZALVANO010F010.Controls.Add(Me.dte334ZALVANO010F010)
        Me.pnl330ZALVANO010F010.Controls.Add(Me.lbl335ZALVANO010F010)
        Me.pnl330ZALVANO010F010.Location = New System.Drawing.Point(661, 410)
        Me.pnl330ZALVANO010F010.Name = "pnl330ZALVANO010F010"
        Me.pnl330ZALVANO010F010.Size = New System.Drawing.Size(199, 100)
        Me.pnl330ZALVANO010F010.TabIndex = 28
        '
        'lbl340ZALVANO010F010
        '
        Me.lbl340ZALVANO010F010.AutoEllipsis = True
        Me.lbl340ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl340ZALVANO010F010.Location = New System.Drawing.Point(56, 73)
        Me.lbl340ZALVANO010F010.Name = "lbl340ZALVANO010F010"
        Me.lbl340ZALVANO010F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl340ZALVANO010F010.TabIndex = 9
        Me.lbl340ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl332ZALVANO010F010
        '
        Me.lbl332ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl332ZALVANO010F010.Location = New System.Drawing.Point(114, 2)
        Me.lbl332ZALVANO010F010.Name = "lbl332ZALVANO010F010"
        Me.lbl332ZALVANO010F010.Size = New System.Drawing.Size(50, 20)
        Me.lbl332ZALVANO010F010.TabIndex = 1
        Me.lbl332ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl333ZALVANO010F010
        '
        Me.lbl333ZALVANO010F010.Location = New System.Drawing.Point(167, 4)
        Me.lbl333ZALVANO010F010.Name = "lbl333ZALVANO010F010"
        Me.lbl333ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl333ZALVANO010F010.TabIndex = 2
        Me.lbl333ZALVANO010F010.Text = "件"
        '
        'lbl331ZALVANO010F010
        '
        Me.lbl331ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl331ZALVANO010F010.Location = New System.Drawing.Point(5, 4)
        Me.lbl331ZALVANO010F010.Name = "lbl331ZALVANO010F010"
        Me.lbl331ZALVANO010F010.Size = New System.Drawing.Size(85, 15)
        Me.lbl331ZALVANO010F010.TabIndex = 0
        '
        'cmb339ZALVANO010F010
        '
        Me.cmb339ZALVANO010F010.ColWidths = New String() {"3", "40"}
        Me.cmb339ZALVANO010F010.DisplayMember = "KEEPLCT_CD"
        Me.cmb339ZALVANO010F010.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb339ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb339ZALVANO010F010.DropDownWidth = 196
        Me.cmb339ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb339ZALVANO010F010.LinkControl = "lbl340ZALVANO010F010"
        Me.cmb339ZALVANO010F010.Location = New System.Drawing.Point(4, 72)
        Me.cmb339ZALVANO010F010.MaxLength = 3
        Me.cmb339ZALVANO010F010.Name = "cmb339ZALVANO010F010"
        Me.cmb339ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb339ZALVANO010F010.TabIndex = 8
        Me.cmb339ZALVANO010F010.ValueMember = "KEEPLCT_CD"
        '
        'lbl338ZALVANO010F010
        '
        Me.lbl338ZALVANO010F010.AutoEllipsis = True
        Me.lbl338ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl338ZALVANO010F010.Location = New System.Drawing.Point(56, 49)
        Me.lbl338ZALVANO010F010.Name = "lbl338ZALVANO010F010"
        Me.lbl338ZALVANO010F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl338ZALVANO010F010.TabIndex = 7
        Me.lbl338ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb337ZALVANO010F010
        '
        Me.cmb337ZALVANO010F010.ColWidths = New String() {"2", "40"}
        Me.cmb337ZALVANO010F010.DisplayMember = "MNGSTATUS_CD"
        Me.cmb337ZALVANO010F010.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb337ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb337ZALVANO010F010.DropDownWidth = 188
        Me.cmb337ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb337ZALVANO010F010.LinkControl = "lbl338ZALVANO010F010"
        Me.cmb337ZALVANO010F010.Location = New System.Drawing.Point(4, 48)
        Me.cmb337ZALVANO010F010.MaxLength = 2
        Me.cmb337ZALVANO010F010.Name = "cmb337ZALVANO010F010"
        Me.cmb337ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb337ZALVANO010F010.TabIndex = 6
        Me.cmb337ZALVANO010F010.ValueMember = "MNGSTATUS_CD"
        '
        'nud336ZALVANO010F010
        '
        Me.nud336ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud336ZALVANO010F010.Location = New System.Drawing.Point(144, 24)
        Me.nud336ZALVANO010F010.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud336ZALVANO010F010.Name = "nud336ZALVANO010F010"
        Me.nud336ZALVANO010F010.Size = New System.Drawing.Size(43, 22)
        Me.nud336ZALVANO010F010.TabIndex = 5
        Me.nud336ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud336ZALVANO010F010.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'dte334ZALVANO010F010
        '
        Me.dte334ZALVANO010F010.DateValue = New Date(CType(0, Long))
        Me.dte334ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte334ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
    End Sub
End Class
