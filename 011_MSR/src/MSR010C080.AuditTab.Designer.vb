Partial Class MSR010C080
    Inherits MSR.MSR000C030

#Region "End Region"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.chk103MSR010C080.TabIndex = 13
        Me.chk103MSR010C080.Text = "保管場所"
        Me.chk103MSR010C080.UseVisualStyleBackColor = True

        Me.cmb100MSR010C080.ColWidths = New String() {"2", "20"}
        Me.cmb100MSR010C080.DisplayMember = "MNGSTATUS_CD"
        Me.cmb100MSR010C080.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb100MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb100MSR010C080.DropDownWidth = 188
        Me.cmb100MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb100MSR010C080.FormattingEnabled = True
        Me.cmb100MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb100MSR010C080.LinkControl = "lbl101MSR010C080"
        Me.cmb100MSR010C080.Location = New System.Drawing.Point(160, 62)
        Me.cmb100MSR010C080.MaxLength = 2
        Me.cmb100MSR010C080.Name = "cmb100MSR010C080"
        Me.cmb100MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb100MSR010C080.TabIndex = 10
        Me.cmb100MSR010C080.ValueMember = "MNGSTATUS_CD"

        Me.lbl101MSR010C080.AutoEllipsis = True
        Me.lbl101MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl101MSR010C080.Location = New System.Drawing.Point(218, 63)
        Me.lbl101MSR010C080.Name = "lbl101MSR010C080"
        Me.lbl101MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl101MSR010C080.TabIndex = 11
        Me.lbl101MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.cmb102MSR010C080.ColWidths = New String() {"0", "4"}
        Me.cmb102MSR010C080.DisplayMember = "NOT_NM"
        Me.cmb102MSR010C080.DisplayMemberEx = "NOT_NM"
        Me.cmb102MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb102MSR010C080.DropDownWidth = 40
        Me.cmb102MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb102MSR010C080.FormattingEnabled = True
        Me.cmb102MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb102MSR010C080.Location = New System.Drawing.Point(391, 62)
        Me.cmb102MSR010C080.MaxLength = 3
        Me.cmb102MSR010C080.Name = "cmb102MSR010C080"
        Me.cmb102MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb102MSR010C080.TabIndex = 12
        Me.cmb102MSR010C080.ValueMember = "NOT_CD"

        Me.chk099MSR010C080.Comment = ""
        Me.chk099MSR010C080.LinkControls = New String() {"cmb100MSR010C080", "cmb102MSR010C080"}
        Me.chk099MSR010C080.Location = New System.Drawing.Point(20, 64)
        Me.chk099MSR010C080.Name = "chk099MSR010C080"
        Me.chk099MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk099MSR010C080.TabIndex = 9
        Me.chk099MSR010C080.Text = "管理状況"
        Me.chk099MSR010C080.UseVisualStyleBackColor = True

        Me.num098MSR010C080.CommaFormat = True
        Me.num098MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num098MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num098MSR010C080.Location = New System.Drawing.Point(243, 35)
        Me.num098MSR010C080.Maximum = "999"
        Me.num098MSR010C080.MaxLength = 3
        Me.num098MSR010C080.Minimum = "0"
        Me.num098MSR010C080.Name = "num098MSR010C080"
        Me.num098MSR010C080.Size = New System.Drawing.Size(55, 22)
        Me.num098MSR010C080.TabIndex = 8
        Me.num098MSR010C080.TextAlign = System.Windows.Forms.HorizontalAlignment.Right

        Me.lbl097MSR010C080.Location = New System.Drawing.Point(217, 39)
        Me.lbl097MSR010C080.Name = "lbl097MSR010C080"
        Me.lbl097MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl097MSR010C080.TabIndex = 7
        Me.lbl097MSR010C080.Text = "～"

        Me.num096MSR010C080.CommaFormat = True
        Me.num096MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num096MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num096MSR010C080.Location = New System.Drawing.Point(160, 35)
        Me.num096MSR010C080.Maximum = "999"
        Me.num096MSR010C080.MaxLength = 3
        Me.num096MSR010C080.Minimum = "0"
        Me.num096MSR010C080.Name = "num096MSR010C080"
        Me.num096MSR010C080.Size = New System.Drawing.Size(55, 22)
        Me.num096MSR010C080.TabIndex = 6
        Me.num096MSR010C080.TextAlign = System.Windows.Forms.HorizontalAlignment.Right

        Me.chk095MSR010C080.Comment = ""
        Me.chk095MSR010C080.LinkControls = New String() {"num096MSR010C080", "num098MSR010C080"}
        Me.chk095MSR010C080.Location = New System.Drawing.Point(20, 37)
        Me.chk095MSR010C080.Name = "chk095MSR010C080"
        Me.chk095MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk095MSR010C080.TabIndex = 5
        Me.chk095MSR010C080.Text = "数"
        Me.chk095MSR010C080.UseVisualStyleBackColor = True

        Me.dte094MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte094MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte094MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte094MSR010C080.Location = New System.Drawing.Point(298, 8)
        Me.dte094MSR010C080.Name = "dte094MSR010C080"
        Me.dte094MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte094MSR010C080.TabIndex = 4

        Me.dte092MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte092MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte092MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte092MSR010C080.Location = New System.Drawing.Point(160, 8)
        Me.dte092MSR010C080.Name = "dte092MSR010C080"
        Me.dte092MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte092MSR010C080.TabIndex = 2
        Me.dte092MSR010C080.ToDateLinkControl = "dte094MSR010C080"

        Me.lbl093MSR010C080.Location = New System.Drawing.Point(272, 13)
        Me.lbl093MSR010C080.Name = "lbl093MSR010C080"
        Me.lbl093MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl093MSR010C080.TabIndex = 3
        Me.lbl093MSR010C080.Text = "～"

        Me.chk091MSR010C080.Comment = ""
        Me.chk091MSR010C080.LinkControls = New String() {"dte092MSR010C080", "dte094MSR010C080"}
        Me.chk091MSR010C080.Location = New System.Drawing.Point(20, 10)
        Me.chk091MSR010C080.Name = "chk091MSR010C080"
        Me.chk091MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk091MSR010C080.TabIndex = 1
        Me.chk091MSR010C080.Text = "受領日"
        Me.chk091MSR010C080.UseVisualStyleBackColor = True

        Me.tpg179MSR010C080.BackColor = System.Drawing.SystemColors.Control
        Me.tpg179MSR010C080.Controls.Add(Me.lbl256MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.lbl242MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.lbl228MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.lbl214MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.lbl200MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.cmb255MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.chk254MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.pnl257MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.cmb241MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.chk240MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.pnl243MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.cmb227MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.chk226MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.pnl229MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.cmb213MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.chk212MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.pnl215MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.cmb199MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.chk198MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.pnl201MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.btn195MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.lbl197MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.cmb196MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.chk194MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.dte193MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.dte191MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.lbl192MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.chk190MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.dte189MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.dte187MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.lbl188MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.chk186MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.dte185MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.dte183MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.lbl184MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.chk182MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.cmb181MSR010C080)
        Me.tpg179MSR010C080.Controls.Add(Me.chk180MSR010C080)
        Me.tpg179MSR010C080.Location = New System.Drawing.Point(4, 25)
        Me.tpg179MSR010C080.Name = "tpg179MSR010C080"
        Me.tpg179MSR010C080.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg179MSR010C080.Size = New System.Drawing.Size(1132, 411)
        Me.tpg179MSR010C080.TabIndex = 2
        Me.tpg179MSR010C080.Text = "監査"

        Me.lbl256MSR010C080.AutoEllipsis = True
        Me.lbl256MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl256MSR010C080.Location = New System.Drawing.Point(95, 252)
        Me.lbl256MSR010C080.Name = "lbl256MSR010C080"
        Me.lbl256MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl256MSR010C080.TabIndex = 77
        Me.lbl256MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.lbl242MSR010C080.AutoEllipsis = True
        Me.lbl242MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl242MSR010C080.Location = New System.Drawing.Point(95, 225)
        Me.lbl242MSR010C080.Name = "lbl242MSR010C080"
        Me.lbl242MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl242MSR010C080.TabIndex = 63
        Me.lbl242MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.lbl228MSR010C080.AutoEllipsis = True
        Me.lbl228MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl228MSR010C080.Location = New System.Drawing.Point(95, 198)
        Me.lbl228MSR010C080.Name = "lbl228MSR010C080"
        Me.lbl228MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl228MSR010C080.TabIndex = 49
        Me.lbl228MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.lbl214MSR010C080.AutoEllipsis = True
        Me.lbl214MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl214MSR010C080.Location = New System.Drawing.Point(95, 171)
        Me.lbl214MSR010C080.Name = "lbl214MSR010C080"
        Me.lbl214MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl214MSR010C080.TabIndex = 35
        Me.lbl214MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.lbl200MSR010C080.AutoEllipsis = True
        Me.lbl200MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl200MSR010C080.Location = New System.Drawing.Point(95, 144)
        Me.lbl200MSR010C080.Name = "lbl200MSR010C080"
        Me.lbl200MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl200MSR010C080.TabIndex = 21
        Me.lbl200MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.cmb255MSR010C080.ColWidths = New String() {"3", "20", "20"}
        Me.cmb255MSR010C080.Comment = ""
        Me.cmb255MSR010C080.DisplayMember = "INSPECT_CD"
        Me.cmb255MSR010C080.DisplayMemberEx = "ITEM_NM"
        Me.cmb255MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb255MSR010C080.DropDownWidth = 360
        Me.cmb255MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb255MSR010C080.FormattingEnabled = True
        Me.cmb255MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb255MSR010C080.LinkControl = "lbl256MSR010C080"
        Me.cmb255MSR010C080.Location = New System.Drawing.Point(37, 251)
        Me.cmb255MSR010C080.MaxLength = 3
        Me.cmb255MSR010C080.Name = "cmb255MSR010C080"
        Me.cmb255MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb255MSR010C080.TabIndex = 76
        Me.cmb255MSR010C080.ValueMember = "INSPECT_CD"

        Me.chk254MSR010C080.Comment = ""
        Me.chk254MSR010C080.LinkControls = New String() {"cmb255MSR010C080", "pnl257MSR010C080"}
        Me.chk254MSR010C080.Location = New System.Drawing.Point(20, 253)
        Me.chk254MSR010C080.Name = "chk254MSR010C080"
        Me.chk254MSR010C080.Size = New System.Drawing.Size(15, 19)
        Me.chk254MSR010C080.TabIndex = 75
        Me.chk254MSR010C080.UseVisualStyleBackColor = True

        Me.pnl257MSR010C080.Controls.Add(Me.cmb266MSR010C080)
        Me.pnl257MSR010C080.Controls.Add(Me.btn265MSR010C080)
        Me.pnl257MSR010C080.Controls.Add(Me.lbl267MSR010C080)
        Me.pnl257MSR010C080.Controls.Add(Me.cmb263MSR010C080)
        Me.pnl257MSR010C080.Controls.Add(Me.chk262MSR010C080)
        Me.pnl257MSR010C080.Controls.Add(Me.chk264MSR010C080)
        Me.pnl257MSR010C080.Controls.Add(Me.cmb261MSR010C080)
        Me.pnl257MSR010C080.Controls.Add(Me.chk260MSR010C080)
        Me.pnl257MSR010C080.Controls.Add(Me.cmb259MSR010C080)
        Me.pnl257MSR010C080.Controls.Add(Me.chk258MSR010C080)
        Me.pnl257MSR010C080.Location = New System.Drawing.Point(268, 250)
        Me.pnl257MSR010C080.Name = "pnl257MSR010C080"
        Me.pnl257MSR010C080.Size = New System.Drawing.Size(732, 25)
        Me.pnl257MSR010C080.TabIndex = 78

        Me.cmb266MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb266MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb266MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb266MSR010C080.DoctorFlg = True
        Me.cmb266MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb266MSR010C080.DropDownWidth = 204
        Me.cmb266MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb266MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb266MSR010C080.LinkControl = "lbl267MSR010C080"
        Me.cmb266MSR010C080.Location = New System.Drawing.Point(497, 1)
        Me.cmb266MSR010C080.MaxLength = 8
        Me.cmb266MSR010C080.Name = "cmb266MSR010C080"
        Me.cmb266MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb266MSR010C080.StaffCombo = True
        Me.cmb266MSR010C080.TabIndex = 87
        Me.cmb266MSR010C080.ValueMember = "STAFF_CD"

        Me.btn265MSR010C080.Location = New System.Drawing.Point(401, 1)
        Me.btn265MSR010C080.Name = "btn265MSR010C080"
        Me.btn265MSR010C080.Size = New System.Drawing.Size(95, 23)
        Me.btn265MSR010C080.TabIndex = 86
        Me.btn265MSR010C080.TabStop = False
        Me.btn265MSR010C080.Text = "医師"
        Me.btn265MSR010C080.UseVisualStyleBackColor = True

        Me.lbl267MSR010C080.AutoEllipsis = True
        Me.lbl267MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl267MSR010C080.Location = New System.Drawing.Point(593, 2)
        Me.lbl267MSR010C080.Name = "lbl267MSR010C080"
        Me.lbl267MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl267MSR010C080.TabIndex = 88
        Me.lbl267MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.cmb263MSR010C080.ColWidths = New String() {"0", "6"}
        Me.cmb263MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb263MSR010C080.DisplayMemberEx = ""
        Me.cmb263MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb263MSR010C080.DropDownWidth = 55
        Me.cmb263MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb263MSR010C080.FormattingEnabled = True
        Me.cmb263MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb263MSR010C080.Location = New System.Drawing.Point(290, 1)
        Me.cmb263MSR010C080.MaxLength = 3
        Me.cmb263MSR010C080.Name = "cmb263MSR010C080"
        Me.cmb263MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb263MSR010C080.TabIndex = 84
        Me.cmb263MSR010C080.ValueMember = "CHK_CD"

        Me.chk262MSR010C080.Comment = ""
        Me.chk262MSR010C080.LinkControls = New String() {"cmb263MSR010C080"}
        Me.chk262MSR010C080.Location = New System.Drawing.Point(256, 3)
        Me.chk262MSR010C080.Name = "chk262MSR010C080"
        Me.chk262MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk262MSR010C080.TabIndex = 83
        Me.chk262MSR010C080.Text = "3"
        Me.chk262MSR010C080.UseVisualStyleBackColor = True

        Me.chk264MSR010C080.Comment = "職員コード"
        Me.chk264MSR010C080.LinkControls = New String() {"cmb266MSR010C080", "btn265MSR010C080"}
        Me.chk264MSR010C080.Location = New System.Drawing.Point(381, 3)
        Me.chk264MSR010C080.Name = "chk264MSR010C080"
        Me.chk264MSR010C080.Size = New System.Drawing.Size(115, 19)
        Me.chk264MSR010C080.TabIndex = 85
        Me.chk264MSR010C080.Tag = "　"
        Me.chk264MSR010C080.UseVisualStyleBackColor = True

        Me.cmb261MSR010C080.ColWidths = New String() {"0", "6"}
        Me.cmb261MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb261MSR010C080.DisplayMemberEx = ""
        Me.cmb261MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb261MSR010C080.DropDownWidth = 55
        Me.cmb261MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb261MSR010C080.FormattingEnabled = True
        Me.cmb261MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb261MSR010C080.Location = New System.Drawing.Point(165, 1)
        Me.cmb261MSR010C080.MaxLength = 3
        Me.cmb261MSR010C080.Name = "cmb261MSR010C080"
        Me.cmb261MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb261MSR010C080.TabIndex = 82
        Me.cmb261MSR010C080.ValueMember = "CHK_CD"

        Me.chk260MSR010C080.Comment = ""
        Me.chk260MSR010C080.LinkControls = New String() {"cmb261MSR010C080"}
        Me.chk260MSR010C080.Location = New System.Drawing.Point(131, 3)
        Me.chk260MSR010C080.Name = "chk260MSR010C080"
        Me.chk260MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk260MSR010C080.TabIndex = 81
        Me.chk260MSR010C080.Text = "2"
        Me.chk260MSR010C080.UseVisualStyleBackColor = True

        Me.cmb259MSR010C080.ColWidths = New String() {"0", "6"}
        Me.cmb259MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb259MSR010C080.DisplayMemberEx = ""
        Me.cmb259MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb259MSR010C080.DropDownWidth = 55
        Me.cmb259MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb259MSR010C080.FormattingEnabled = True
        Me.cmb259MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb259MSR010C080.Location = New System.Drawing.Point(40, 1)
        Me.cmb259MSR010C080.MaxLength = 3
        Me.cmb259MSR010C080.Name = "cmb259MSR010C080"
        Me.cmb259MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb259MSR010C080.TabIndex = 80
        Me.cmb259MSR010C080.ValueMember = "CHK_CD"

        Me.chk258MSR010C080.Comment = ""
        Me.chk258MSR010C080.LinkControls = New String() {"cmb259MSR010C080"}
        Me.chk258MSR010C080.Location = New System.Drawing.Point(6, 3)
        Me.chk258MSR010C080.Name = "chk258MSR010C080"
        Me.chk258MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk258MSR010C080.TabIndex = 79
        Me.chk258MSR010C080.Text = "1"
        Me.chk258MSR010C080.UseVisualStyleBackColor = True

        Me.cmb241MSR010C080.ColWidths = New String() {"3", "20", "20"}
        Me.cmb241MSR010C080.Comment = ""
        Me.cmb241MSR010C080.DisplayMember = "INSPECT_CD"
        Me.cmb241MSR010C080.DisplayMemberEx = "ITEM_NM"
        Me.cmb241MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb241MSR010C080.DropDownWidth = 360
        Me.cmb241MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb241MSR010C080.FormattingEnabled = True
        Me.cmb241MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb241MSR010C080.LinkControl = "lbl242MSR010C080"
        Me.cmb241MSR010C080.Location = New System.Drawing.Point(37, 224)
        Me.cmb241MSR010C080.MaxLength = 3
        Me.cmb241MSR010C080.Name = "cmb241MSR010C080"
        Me.cmb241MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb241MSR010C080.TabIndex = 62
        Me.cmb241MSR010C080.ValueMember = "INSPECT_CD"

        Me.chk240MSR010C080.Comment = ""
        Me.chk240MSR010C080.LinkControls = New String() {"cmb241MSR010C080", "pnl243MSR010C080"}
        Me.chk240MSR010C080.Location = New System.Drawing.Point(20, 226)
        Me.chk240MSR010C080.Name = "chk240MSR010C080"
        Me.chk240MSR010C080.Size = New System.Drawing.Size(15, 19)
        Me.chk240MSR010C080.TabIndex = 61
        Me.chk240MSR010C080.UseVisualStyleBackColor = True

        Me.pnl243MSR010C080.Controls.Add(Me.cmb252MSR010C080)
        Me.pnl243MSR010C080.Controls.Add(Me.btn251MSR010C080)
        Me.pnl243MSR010C080.Controls.Add(Me.lbl253MSR010C080)
        Me.pnl243MSR010C080.Controls.Add(Me.cmb249MSR010C080)
        Me.pnl243MSR010C080.Controls.Add(Me.chk248MSR010C080)
        Me.pnl243MSR010C080.Controls.Add(Me.chk250MSR010C080)
        Me.pnl243MSR010C080.Controls.Add(Me.cmb247MSR010C080)
        Me.pnl243MSR010C080.Controls.Add(Me.chk246MSR010C080)
        Me.pnl243MSR010C080.Controls.Add(Me.cmb245MSR010C080)
        Me.pnl243MSR010C080.Controls.Add(Me.chk244MSR010C080)
        Me.pnl243MSR010C080.Location = New System.Drawing.Point(268, 223)
        Me.pnl243MSR010C080.Name = "pnl243MSR010C080"
        Me.pnl243MSR010C080.Size = New System.Drawing.Size(732, 25)
        Me.pnl243MSR010C080.TabIndex = 64

        Me.cmb252MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb252MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb252MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb252MSR010C080.DoctorFlg = True
        Me.cmb252MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb252MSR010C080.DropDownWidth = 204
        Me.cmb252MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb252MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb252MSR010C080.LinkControl = "lbl253MSR010C080"
        Me.cmb252MSR010C080.Location = New System.Drawing.Point(497, 1)
        Me.cmb252MSR010C080.MaxLength = 8
        Me.cmb252MSR010C080.Name = "cmb252MSR010C080"
        Me.cmb252MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb252MSR010C080.StaffCombo = True
        Me.cmb252MSR010C080.TabIndex = 73
        Me.cmb252MSR010C080.ValueMember = "STAFF_CD"

        Me.btn251MSR010C080.Location = New System.Drawing.Point(401, 1)
        Me.btn251MSR010C080.Name = "btn251MSR010C080"
        Me.btn251MSR010C080.Size = New System.Drawing.Size(95, 23)
        Me.btn251MSR010C080.TabIndex = 72
        Me.btn251MSR010C080.TabStop = False
        Me.btn251MSR010C080.Text = "医師"
        Me.btn251MSR010C080.UseVisualStyleBackColor = True

        Me.lbl253MSR010C080.AutoEllipsis = True
        Me.lbl253MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl253MSR010C080.Location = New System.Drawing.Point(593, 2)
        Me.lbl253MSR010C080.Name = "lbl253MSR010C080"
        Me.lbl253MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl253MSR010C080.TabIndex = 74
        Me.lbl253MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.cmb249MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb249MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb249MSR010C080.DisplayMemberEx = ""
        Me.cmb249MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb249MSR010C080.DropDownWidth = 55
        Me.cmb249MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb249MSR010C080.FormattingEnabled = True
        Me.cmb249MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb249MSR010C080.Location = New System.Drawing.Point(290, 1)
        Me.cmb249MSR010C080.MaxLength = 2
        Me.cmb249MSR010C080.Name = "cmb249MSR010C080"
        Me.cmb249MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb249MSR010C080.TabIndex = 70
        Me.cmb249MSR010C080.ValueMember = "CHK_CD"

        Me.chk248MSR010C080.Comment = ""
        Me.chk248MSR010C080.LinkControls = New String() {"cmb249MSR010C080"}
        Me.chk248MSR010C080.Location = New System.Drawing.Point(256, 3)
        Me.chk248MSR010C080.Name = "chk248MSR010C080"
        Me.chk248MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk248MSR010C080.TabIndex = 69
        Me.chk248MSR010C080.Text = "3"
        Me.chk248MSR010C080.UseVisualStyleBackColor = True

        Me.chk250MSR010C080.Comment = "職員コード"
        Me.chk250MSR010C080.LinkControls = New String() {"cmb252MSR010C080", "btn251MSR010C080"}
        Me.chk250MSR010C080.Location = New System.Drawing.Point(381, 3)
        Me.chk250MSR010C080.Name = "chk250MSR010C080"
        Me.chk250MSR010C080.Size = New System.Drawing.Size(115, 19)
        Me.chk250MSR010C080.TabIndex = 71
        Me.chk250MSR010C080.Tag = "　"
        Me.chk250MSR010C080.UseVisualStyleBackColor = True

        Me.cmb247MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb247MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb247MSR010C080.DisplayMemberEx = ""
        Me.cmb247MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb247MSR010C080.DropDownWidth = 55
        Me.cmb247MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb247MSR010C080.FormattingEnabled = True
        Me.cmb247MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb247MSR010C080.Location = New System.Drawing.Point(165, 1)
        Me.cmb247MSR010C080.MaxLength = 2
        Me.cmb247MSR010C080.Name = "cmb247MSR010C080"
        Me.cmb247MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb247MSR010C080.TabIndex = 68
        Me.cmb247MSR010C080.ValueMember = "CHK_CD"

        Me.chk246MSR010C080.Comment = ""
        Me.chk246MSR010C080.LinkControls = New String() {"cmb247MSR010C080"}
        Me.chk246MSR010C080.Location = New System.Drawing.Point(131, 3)
        Me.chk246MSR010C080.Name = "chk246MSR010C080"
        Me.chk246MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk246MSR010C080.TabIndex = 67
        Me.chk246MSR010C080.Text = "2"
        Me.chk246MSR010C080.UseVisualStyleBackColor = True

        Me.cmb245MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb245MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb245MSR010C080.DisplayMemberEx = ""
        Me.cmb245MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb245MSR010C080.DropDownWidth = 55
        Me.cmb245MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb245MSR010C080.FormattingEnabled = True
        Me.cmb245MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb245MSR010C080.Location = New System.Drawing.Point(40, 1)
        Me.cmb245MSR010C080.MaxLength = 2
        Me.cmb245MSR010C080.Name = "cmb245MSR010C080"
        Me.cmb245MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb245MSR010C080.TabIndex = 66
        Me.cmb245MSR010C080.ValueMember = "CHK_CD"

        Me.chk244MSR010C080.Comment = ""
        Me.chk244MSR010C080.LinkControls = New String() {"cmb245MSR010C080"}
        Me.chk244MSR010C080.Location = New System.Drawing.Point(6, 3)
        Me.chk244MSR010C080.Name = "chk244MSR010C080"
        Me.chk244MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk244MSR010C080.TabIndex = 65
        Me.chk244MSR010C080.Text = "1"
        Me.chk244MSR010C080.UseVisualStyleBackColor = True

        Me.cmb227MSR010C080.ColWidths = New String() {"3", "20", "20"}
        Me.cmb227MSR010C080.Comment = ""
        Me.cmb227MSR010C080.DisplayMember = "INSPECT_CD"
        Me.cmb227MSR010C080.DisplayMemberEx = "ITEM_NM"
        Me.cmb227MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb227MSR010C080.DropDownWidth = 360
        Me.cmb227MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb227MSR010C080.FormattingEnabled = True
        Me.cmb227MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb227MSR010C080.LinkControl = "lbl228MSR010C080"
        Me.cmb227MSR010C080.Location = New System.Drawing.Point(37, 197)
        Me.cmb227MSR010C080.MaxLength = 3
        Me.cmb227MSR010C080.Name = "cmb227MSR010C080"
        Me.cmb227MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb227MSR010C080.TabIndex = 48
        Me.cmb227MSR010C080.ValueMember = "INSPECT_CD"

        Me.chk226MSR010C080.Comment = ""
        Me.chk226MSR010C080.LinkControls = New String() {"cmb227MSR010C080", "pnl229MSR010C080"}
        Me.chk226MSR010C080.Location = New System.Drawing.Point(20, 199)
        Me.chk226MSR010C080.Name = "chk226MSR010C080"
        Me.chk226MSR010C080.Size = New System.Drawing.Size(15, 19)
        Me.chk226MSR010C080.TabIndex = 47
        Me.chk226MSR010C080.UseVisualStyleBackColor = True

        Me.pnl229MSR010C080.Controls.Add(Me.cmb238MSR010C080)
        Me.pnl229MSR010C080.Controls.Add(Me.btn237MSR010C080)
        Me.pnl229MSR010C080.Controls.Add(Me.lbl239MSR010C080)
        Me.pnl229MSR010C080.Controls.Add(Me.cmb235MSR010C080)
        Me.pnl229MSR010C080.Controls.Add(Me.chk234MSR010C080)
        Me.pnl229MSR010C080.Controls.Add(Me.chk236MSR010C080)
        Me.pnl229MSR010C080.Controls.Add(Me.cmb233MSR010C080)
        Me.pnl229MSR010C080.Controls.Add(Me.chk232MSR010C080)
        Me.pnl229MSR010C080.Controls.Add(Me.cmb231MSR010C080)
        Me.pnl229MSR010C080.Controls.Add(Me.chk230MSR010C080)
        Me.pnl229MSR010C080.Location = New System.Drawing.Point(268, 196)
        Me.pnl229MSR010C080.Name = "pnl229MSR010C080"
        Me.pnl229MSR010C080.Size = New System.Drawing.Size(732, 25)
        Me.pnl229MSR010C080.TabIndex = 50

        Me.cmb238MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb238MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb238MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb238MSR010C080.DoctorFlg = True
        Me.cmb238MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb238MSR010C080.DropDownWidth = 204
        Me.cmb238MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb238MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb238MSR010C080.LinkControl = "lbl239MSR010C080"
        Me.cmb238MSR010C080.Location = New System.Drawing.Point(497, 1)
        Me.cmb238MSR010C080.MaxLength = 8
        Me.cmb238MSR010C080.Name = "cmb238MSR010C080"
        Me.cmb238MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb238MSR010C080.StaffCombo = True
        Me.cmb238MSR010C080.TabIndex = 59
        Me.cmb238MSR010C080.ValueMember = "STAFF_CD"

        Me.btn237MSR010C080.Location = New System.Drawing.Point(401, 1)
        Me.btn237MSR010C080.Name = "btn237MSR010C080"
        Me.btn237MSR010C080.Size = New System.Drawing.Size(95, 23)
        Me.btn237MSR010C080.TabIndex = 58
        Me.btn237MSR010C080.TabStop = False
        Me.btn237MSR010C080.Text = "医師"
        Me.btn237MSR010C080.UseVisualStyleBackColor = True

        Me.lbl239MSR010C080.AutoEllipsis = True
        Me.lbl239MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl239MSR010C080.Location = New System.Drawing.Point(593, 2)
        Me.lbl239MSR010C080.Name = "lbl239MSR010C080"
        Me.lbl239MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl239MSR010C080.TabIndex = 60
        Me.lbl239MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.cmb235MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb235MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb235MSR010C080.DisplayMemberEx = ""
        Me.cmb235MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb235MSR010C080.DropDownWidth = 55
        Me.cmb235MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb235MSR010C080.FormattingEnabled = True
        Me.cmb235MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb235MSR010C080.Location = New System.Drawing.Point(290, 1)
        Me.cmb235MSR010C080.MaxLength = 2
        Me.cmb235MSR010C080.Name = "cmb235MSR010C080"
        Me.cmb235MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb235MSR010C080.TabIndex = 56
        Me.cmb235MSR010C080.ValueMember = "CHK_CD"

        Me.chk234MSR010C080.Comment = ""
        Me.chk234MSR010C080.LinkControls = New String() {"cmb235MSR010C080"}
        Me.chk234MSR010C080.Location = New System.Drawing.Point(256, 3)
        Me.chk234MSR010C080.Name = "chk234MSR010C080"
        Me.chk234MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk234MSR010C080.TabIndex = 55
        Me.chk234MSR010C080.Text = "3"
        Me.chk234MSR010C080.UseVisualStyleBackColor = True

        Me.chk236MSR010C080.Comment = "職員コード"
        Me.chk236MSR010C080.LinkControls = New String() {"cmb238MSR010C080", "btn237MSR010C080"}
        Me.chk236MSR010C080.Location = New System.Drawing.Point(381, 3)
        Me.chk236MSR010C080.Name = "chk236MSR010C080"
        Me.chk236MSR010C080.Size = New System.Drawing.Size(115, 19)
        Me.chk236MSR010C080.TabIndex = 57
        Me.chk236MSR010C080.Tag = "　"
        Me.chk236MSR010C080.UseVisualStyleBackColor = True

        Me.cmb233MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb233MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb233MSR010C080.DisplayMemberEx = ""
        Me.cmb233MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb233MSR010C080.DropDownWidth = 55
        Me.cmb233MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb233MSR010C080.FormattingEnabled = True
        Me.cmb233MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb233MSR010C080.Location = New System.Drawing.Point(165, 1)
        Me.cmb233MSR010C080.MaxLength = 2
        Me.cmb233MSR010C080.Name = "cmb233MSR010C080"
        Me.cmb233MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb233MSR010C080.TabIndex = 54
        Me.cmb233MSR010C080.ValueMember = "CHK_CD"

        Me.chk232MSR010C080.Comment = ""
        Me.chk232MSR010C080.LinkControls = New String() {"cmb233MSR010C080"}
        Me.chk232MSR010C080.Location = New System.Drawing.Point(131, 3)
        Me.chk232MSR010C080.Name = "chk232MSR010C080"
        Me.chk232MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk232MSR010C080.TabIndex = 53
        Me.chk232MSR010C080.Text = "2"
        Me.chk232MSR010C080.UseVisualStyleBackColor = True
    End Sub

#End Region

End Class
