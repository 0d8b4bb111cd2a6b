Partial Class MSR010C080
    Inherits MSR.MSR000C030

    '''<summary>
    '''InitializeComponent メソッドです。このメソッド内容をコード エディターで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        'cmb231MSR010C080
        Me.cmb231MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb231MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb231MSR010C080.DisplayMemberEx = "CHK_NM"
        Me.cmb231MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb231MSR010C080.DropDownWidth = 55
        Me.cmb231MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb231MSR010C080.FormattingEnabled = True
        Me.cmb231MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb231MSR010C080.Location = New System.Drawing.Point(40, 1)
        Me.cmb231MSR010C080.MaxLength = 2
        Me.cmb231MSR010C080.Name = "cmb231MSR010C080"
        Me.cmb231MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb231MSR010C080.TabIndex = 52
        Me.cmb231MSR010C080.ValueMember = "CHK_CD"
        '
        'chk230MSR010C080
        '
        Me.chk230MSR010C080.Comment = ""
        Me.chk230MSR010C080.LinkControls = New String() {"cmb231MSR010C080"}
        Me.chk230MSR010C080.Location = New System.Drawing.Point(6, 3)
        Me.chk230MSR010C080.Name = "chk230MSR010C080"
        Me.chk230MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk230MSR010C080.TabIndex = 51
        Me.chk230MSR010C080.Text = "1"
        Me.chk230MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb213MSR010C080
        '
        Me.cmb213MSR010C080.ColWidths = New String() {"3", "20", "20"}
        Me.cmb213MSR010C080.Comment = ""
        Me.cmb213MSR010C080.DisplayMember = "INSPECT_CD"
        Me.cmb213MSR010C080.DisplayMemberEx = "ITEM_NM"
        Me.cmb213MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb213MSR010C080.DropDownWidth = 360
        Me.cmb213MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb213MSR010C080.FormattingEnabled = True
        Me.cmb213MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb213MSR010C080.LinkControl = "lbl214MSR010C080"
        Me.cmb213MSR010C080.Location = New System.Drawing.Point(37, 170)
        Me.cmb213MSR010C080.MaxLength = 3
        Me.cmb213MSR010C080.Name = "cmb213MSR010C080"
        Me.cmb213MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb213MSR010C080.TabIndex = 34
        Me.cmb213MSR010C080.ValueMember = "INSPECT_CD"
        '
        'chk212MSR010C080
        '
        Me.chk212MSR010C080.Comment = ""
        Me.chk212MSR010C080.LinkControls = New String() {"cmb213MSR010C080", "pnl215MSR010C080"}
        Me.chk212MSR010C080.Location = New System.Drawing.Point(20, 172)
        Me.chk212MSR010C080.Name = "chk212MSR010C080"
        Me.chk212MSR010C080.Size = New System.Drawing.Size(15, 19)
        Me.chk212MSR010C080.TabIndex = 33
        Me.chk212MSR010C080.UseVisualStyleBackColor = True
        '
        'pnl215MSR010C080
        '
        Me.pnl215MSR010C080.Controls.Add(Me.cmb224MSR010C080)
        Me.pnl215MSR010C080.Controls.Add(Me.btn223MSR010C080)
        Me.pnl215MSR010C080.Controls.Add(Me.lbl225MSR010C080)
        Me.pnl215MSR010C080.Controls.Add(Me.cmb221MSR010C080)
        Me.pnl215MSR010C080.Controls.Add(Me.chk220MSR010C080)
        Me.pnl215MSR010C080.Controls.Add(Me.chk222MSR010C080)
        Me.pnl215MSR010C080.Controls.Add(Me.cmb219MSR010C080)
        Me.pnl215MSR010C080.Controls.Add(Me.chk218MSR010C080)
        Me.pnl215MSR010C080.Controls.Add(Me.cmb217MSR010C080)
        Me.pnl215MSR010C080.Controls.Add(Me.chk216MSR010C080)
        Me.pnl215MSR010C080.Location = New System.Drawing.Point(268, 169)
        Me.pnl215MSR010C080.Name = "pnl215MSR010C080"
        Me.pnl215MSR010C080.Size = New System.Drawing.Size(732, 25)
        Me.pnl215MSR010C080.TabIndex = 36
        '
        'cmb224MSR010C080
        '
        Me.cmb224MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb224MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb224MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb224MSR010C080.DoctorFlg = True
        Me.cmb224MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb224MSR010C080.DropDownWidth = 204
        Me.cmb224MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb224MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb224MSR010C080.LinkControl = "lbl225MSR010C080"
        Me.cmb224MSR010C080.Location = New System.Drawing.Point(497, 1)
        Me.cmb224MSR010C080.MaxLength = 8
        Me.cmb224MSR010C080.Name = "cmb224MSR010C080"
        Me.cmb224MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb224MSR010C080.StaffCombo = True
        Me.cmb224MSR010C080.TabIndex = 45
        Me.cmb224MSR010C080.ValueMember = "STAFF_CD"
        '
        'btn223MSR010C080
        '
        Me.btn223MSR010C080.Location = New System.Drawing.Point(401, 1)
        Me.btn223MSR010C080.Name = "btn223MSR010C080"
        Me.btn223MSR010C080.Size = New System.Drawing.Size(95, 23)
        Me.btn223MSR010C080.TabIndex = 44
        Me.btn223MSR010C080.TabStop = False
        Me.btn223MSR010C080.Text = "医師"
        Me.btn223MSR010C080.UseVisualStyleBackColor = True
        '
        'lbl225MSR010C080
        '
        Me.lbl225MSR010C080.AutoEllipsis = True
        Me.lbl225MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl225MSR010C080.Location = New System.Drawing.Point(593, 2)
        Me.lbl225MSR010C080.Name = "lbl225MSR010C080"
        Me.lbl225MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl225MSR010C080.TabIndex = 46
        Me.lbl225MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb221MSR010C080
        '
        Me.cmb221MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb221MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb221MSR010C080.DisplayMemberEx = "CHK_NM"
        Me.cmb221MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb221MSR010C080.DropDownWidth = 55
        Me.cmb221MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb221MSR010C080.FormattingEnabled = True
        Me.cmb221MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb221MSR010C080.Location = New System.Drawing.Point(290, 1)
        Me.cmb221MSR010C080.MaxLength = 2
        Me.cmb221MSR010C080.Name = "cmb221MSR010C080"
        Me.cmb221MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb221MSR010C080.TabIndex = 42
        Me.cmb221MSR010C080.ValueMember = "CHK_CD"
        '
        'chk220MSR010C080
        '
        Me.chk220MSR010C080.Comment = ""
        Me.chk220MSR010C080.LinkControls = New String() {"cmb221MSR010C080"}
        Me.chk220MSR010C080.Location = New System.Drawing.Point(256, 3)
        Me.chk220MSR010C080.Name = "chk220MSR010C080"
        Me.chk220MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk220MSR010C080.TabIndex = 41
        Me.chk220MSR010C080.Text = "3"
        Me.chk220MSR010C080.UseVisualStyleBackColor = True
        '
        'chk222MSR010C080
        '
        Me.chk222MSR010C080.Comment = "職員コード"
        Me.chk222MSR010C080.LinkControls = New String() {"cmb224MSR010C080", "btn223MSR010C080"}
        Me.chk222MSR010C080.Location = New System.Drawing.Point(381, 3)
        Me.chk222MSR010C080.Name = "chk222MSR010C080"
        Me.chk222MSR010C080.Size = New System.Drawing.Size(115, 19)
        Me.chk222MSR010C080.TabIndex = 43
        Me.chk222MSR010C080.Tag = "　"
        Me.chk222MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb219MSR010C080
        '
        Me.cmb219MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb219MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb219MSR010C080.DisplayMemberEx = "CHK_NM"
        Me.cmb219MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb219MSR010C080.DropDownWidth = 55
        Me.cmb219MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb219MSR010C080.FormattingEnabled = True
        Me.cmb219MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb219MSR010C080.Location = New System.Drawing.Point(165, 1)
        Me.cmb219MSR010C080.MaxLength = 2
        Me.cmb219MSR010C080.Name = "cmb219MSR010C080"
        Me.cmb219MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb219MSR010C080.TabIndex = 40
        Me.cmb219MSR010C080.ValueMember = "CHK_CD"
        '
        'chk218MSR010C080
        '
        Me.chk218MSR010C080.Comment = ""
        Me.chk218MSR010C080.LinkControls = New String() {"cmb219MSR010C080"}
        Me.chk218MSR010C080.Location = New System.Drawing.Point(131, 3)
        Me.chk218MSR010C080.Name = "chk218MSR010C080"
        Me.chk218MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk218MSR010C080.TabIndex = 39
        Me.chk218MSR010C080.Text = "2"
        Me.chk218MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb217MSR010C080
        '
        Me.cmb217MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb217MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb217MSR010C080.DisplayMemberEx = "CHK_NM"
        Me.cmb217MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb217MSR010C080.DropDownWidth = 55
        Me.cmb217MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb217MSR010C080.FormattingEnabled = True
        Me.cmb217MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb217MSR010C080.Location = New System.Drawing.Point(40, 1)
        Me.cmb217MSR010C080.MaxLength = 2
        Me.cmb217MSR010C080.Name = "cmb217MSR010C080"
        Me.cmb217MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb217MSR010C080.TabIndex = 38
        Me.cmb217MSR010C080.ValueMember = "CHK_CD"
        '
        'chk216MSR010C080
        '
        Me.chk216MSR010C080.Comment = ""
        Me.chk216MSR010C080.LinkControls = New String() {"cmb217MSR010C080"}
        Me.chk216MSR010C080.Location = New System.Drawing.Point(6, 3)
        Me.chk216MSR010C080.Name = "chk216MSR010C080"
        Me.chk216MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk216MSR010C080.TabIndex = 37
        Me.chk216MSR010C080.Text = "1"
        Me.chk216MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb199MSR010C080
        '
        Me.cmb199MSR010C080.ColWidths = New String() {"3", "20", "20"}
        Me.cmb199MSR010C080.Comment = ""
        Me.cmb199MSR010C080.DisplayMember = "INSPECT_CD"
        Me.cmb199MSR010C080.DisplayMemberEx = "ITEM_NM"
        Me.cmb199MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb199MSR010C080.DropDownWidth = 360
        Me.cmb199MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb199MSR010C080.FormattingEnabled = True
        Me.cmb199MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb199MSR010C080.LinkControl = "lbl200MSR010C080"
        Me.cmb199MSR010C080.Location = New System.Drawing.Point(37, 143)
        Me.cmb199MSR010C080.MaxLength = 3
        Me.cmb199MSR010C080.Name = "cmb199MSR010C080"
        Me.cmb199MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb199MSR010C080.TabIndex = 20
        Me.cmb199MSR010C080.ValueMember = "INSPECT_CD"
        '
        'chk198MSR010C080
        '
        Me.chk198MSR010C080.Comment = ""
        Me.chk198MSR010C080.LinkControls = New String() {"cmb199MSR010C080", "pnl201MSR010C080"}
        Me.chk198MSR010C080.Location = New System.Drawing.Point(20, 145)
        Me.chk198MSR010C080.Name = "chk198MSR010C080"
        Me.chk198MSR010C080.Size = New System.Drawing.Size(15, 19)
        Me.chk198MSR010C080.TabIndex = 19
        Me.chk198MSR010C080.UseVisualStyleBackColor = True
        '
        'pnl201MSR010C080
        '
        Me.pnl201MSR010C080.Controls.Add(Me.cmb210MSR010C080)
        Me.pnl201MSR010C080.Controls.Add(Me.btn209MSR010C080)
        Me.pnl201MSR010C080.Controls.Add(Me.lbl211MSR010C080)
        Me.pnl201MSR010C080.Controls.Add(Me.cmb207MSR010C080)
        Me.pnl201MSR010C080.Controls.Add(Me.chk206MSR010C080)
        Me.pnl201MSR010C080.Controls.Add(Me.chk208MSR010C080)
        Me.pnl201MSR010C080.Controls.Add(Me.cmb205MSR010C080)
        Me.pnl201MSR010C080.Controls.Add(Me.chk204MSR010C080)
        Me.pnl201MSR010C080.Controls.Add(Me.cmb203MSR010C080)
        Me.pnl201MSR010C080.Controls.Add(Me.chk202MSR010C080)
        Me.pnl201MSR010C080.Location = New System.Drawing.Point(268, 142)
        Me.pnl201MSR010C080.Name = "pnl201MSR010C080"
        Me.pnl201MSR010C080.Size = New System.Drawing.Size(732, 25)
        Me.pnl201MSR010C080.TabIndex = 22
        '
        'cmb210MSR010C080
        '
        Me.cmb210MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb210MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb210MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb210MSR010C080.DoctorFlg = True
        Me.cmb210MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb210MSR010C080.DropDownWidth = 204
        Me.cmb210MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb210MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb210MSR010C080.LinkControl = "lbl211MSR010C080"
        Me.cmb210MSR010C080.Location = New System.Drawing.Point(497, 1)
        Me.cmb210MSR010C080.MaxLength = 8
        Me.cmb210MSR010C080.Name = "cmb210MSR010C080"
        Me.cmb210MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb210MSR010C080.StaffCombo = True
        Me.cmb210MSR010C080.TabIndex = 31
        Me.cmb210MSR010C080.ValueMember = "STAFF_CD"
        '
        'btn209MSR010C080
        '
        Me.btn209MSR010C080.Location = New System.Drawing.Point(401, 1)
        Me.btn209MSR010C080.Name = "btn209MSR010C080"
        Me.btn209MSR010C080.Size = New System.Drawing.Size(95, 23)
        Me.btn209MSR010C080.TabIndex = 30
        Me.btn209MSR010C080.TabStop = False
        Me.btn209MSR010C080.Text = "医師"
        Me.btn209MSR010C080.UseVisualStyleBackColor = True
        '
        'lbl211MSR010C080
        '
        Me.lbl211MSR010C080.AutoEllipsis = True
        Me.lbl211MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl211MSR010C080.Location = New System.Drawing.Point(593, 2)
        Me.lbl211MSR010C080.Name = "lbl211MSR010C080"
        Me.lbl211MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl211MSR010C080.TabIndex = 32
        Me.lbl211MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb207MSR010C080
        '
        Me.cmb207MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb207MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb207MSR010C080.DisplayMemberEx = "CHK_NM"
        Me.cmb207MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb207MSR010C080.DropDownWidth = 55
        Me.cmb207MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb207MSR010C080.FormattingEnabled = True
        Me.cmb207MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb207MSR010C080.Location = New System.Drawing.Point(290, 1)
        Me.cmb207MSR010C080.MaxLength = 2
        Me.cmb207MSR010C080.Name = "cmb207MSR010C080"
        Me.cmb207MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb207MSR010C080.TabIndex = 28
        Me.cmb207MSR010C080.ValueMember = "CHK_CD"
        '
        'chk206MSR010C080
        '
        Me.chk206MSR010C080.Comment = ""
        Me.chk206MSR010C080.LinkControls = New String() {"cmb207MSR010C080"}
        Me.chk206MSR010C080.Location = New System.Drawing.Point(256, 3)
        Me.chk206MSR010C080.Name = "chk206MSR010C080"
        Me.chk206MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk206MSR010C080.TabIndex = 27
        Me.chk206MSR010C080.Text = "3"
        Me.chk206MSR010C080.UseVisualStyleBackColor = True
        '
        'chk208MSR010C080
        '
        Me.chk208MSR010C080.Comment = "職員コード"
        Me.chk208MSR010C080.LinkControls = New String() {"cmb210MSR010C080", "btn209MSR010C080"}
        Me.chk208MSR010C080.Location = New System.Drawing.Point(381, 3)
        Me.chk208MSR010C080.Name = "chk208MSR010C080"
        Me.chk208MSR010C080.Size = New System.Drawing.Size(115, 19)
        Me.chk208MSR010C080.TabIndex = 29
        Me.chk208MSR010C080.Tag = "　"
        Me.chk208MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb205MSR010C080
        '
        Me.cmb205MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb205MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb205MSR010C080.DisplayMemberEx = "CHK_NM"
        Me.cmb205MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb205MSR010C080.DropDownWidth = 55
        Me.cmb205MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb205MSR010C080.FormattingEnabled = True
        Me.cmb205MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb205MSR010C080.Location = New System.Drawing.Point(165, 1)
        Me.cmb205MSR010C080.MaxLength = 2
        Me.cmb205MSR010C080.Name = "cmb205MSR010C080"
        Me.cmb205MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb205MSR010C080.TabIndex = 26
        Me.cmb205MSR010C080.ValueMember = "CHK_CD"
        '
        'chk204MSR010C080
        '
        Me.chk204MSR010C080.Comment = ""
        Me.chk204MSR010C080.LinkControls = New String() {"cmb205MSR010C080"}
        Me.chk204MSR010C080.Location = New System.Drawing.Point(131, 3)
        Me.chk204MSR010C080.Name = "chk204MSR010C080"
        Me.chk204MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk204MSR010C080.TabIndex = 25
        Me.chk204MSR010C080.Text = "2"
        Me.chk204MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb203MSR010C080
        '
        Me.cmb203MSR010C080.ColWidths = New String() {"2", "8"}
        Me.cmb203MSR010C080.DisplayMember = "CHK_NM"
        Me.cmb203MSR010C080.DisplayMemberEx = "CHK_NM"
        Me.cmb203MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb203MSR010C080.DropDownWidth = 95
        Me.cmb203MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb203MSR010C080.FormattingEnabled = True
        Me.cmb203MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb203MSR010C080.Location = New System.Drawing.Point(40, 1)
        Me.cmb203MSR010C080.MaxLength = 2
        Me.cmb203MSR010C080.Name = "cmb203MSR010C080"
        Me.cmb203MSR010C080.Size = New System.Drawing.Size(75, 23)
        Me.cmb203MSR010C080.TabIndex = 24
        Me.cmb203MSR010C080.ValueMember = "CHK_CD"
        '
        'chk202MSR010C080
        '
        Me.chk202MSR010C080.Comment = ""
        Me.chk202MSR010C080.LinkControls = New String() {"cmb203MSR010C080"}
        Me.chk202MSR010C080.Location = New System.Drawing.Point(6, 3)
        Me.chk202MSR010C080.Name = "chk202MSR010C080"
        Me.chk202MSR010C080.Size = New System.Drawing.Size(34, 19)
        Me.chk202MSR010C080.TabIndex = 23
        Me.chk202MSR010C080.Text = "1"
        Me.chk202MSR010C080.UseVisualStyleBackColor = True
        '
        'btn195MSR010C080
        '
        Me.btn195MSR010C080.Location = New System.Drawing.Point(36, 116)
        Me.btn195MSR010C080.Name = "btn195MSR010C080"
        Me.btn195MSR010C080.Size = New System.Drawing.Size(87, 23)
        Me.btn195MSR010C080.TabIndex = 16
        Me.btn195MSR010C080.TabStop = False
        Me.btn195MSR010C080.Text = "監査人"
        Me.btn195MSR010C080.UseVisualStyleBackColor = True
        '
        'lbl197MSR010C080
        '
        Me.lbl197MSR010C080.AutoEllipsis = True
        Me.lbl197MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl197MSR010C080.Location = New System.Drawing.Point(256, 117)
        Me.lbl197MSR010C080.Name = "lbl197MSR010C080"
        Me.lbl197MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl197MSR010C080.TabIndex = 18
        Me.lbl197MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb196MSR010C080
        '
        Me.cmb196MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb196MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb196MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb196MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb196MSR010C080.DropDownWidth = 204
        Me.cmb196MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb196MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb196MSR010C080.LinkControl = "lbl197MSR010C080"
        Me.cmb196MSR010C080.Location = New System.Drawing.Point(160, 116)
        Me.cmb196MSR010C080.MaxLength = 8
        Me.cmb196MSR010C080.Name = "cmb196MSR010C080"
        Me.cmb196MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb196MSR010C080.StaffCombo = True
        Me.cmb196MSR010C080.TabIndex = 17
        Me.cmb196MSR010C080.ValueMember = "STAFF_CD"
        '
        'chk194MSR010C080
        '
        Me.chk194MSR010C080.Comment = "職員コード"
        Me.chk194MSR010C080.LinkControls = New String() {"cmb196MSR010C080", "btn195MSR010C080"}
        Me.chk194MSR010C080.Location = New System.Drawing.Point(20, 118)
        Me.chk194MSR010C080.Name = "chk194MSR010C080"
        Me.chk194MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk194MSR010C080.TabIndex = 15
        Me.chk194MSR010C080.Tag = "　"
        Me.chk194MSR010C080.UseVisualStyleBackColor = True
        '
        'dte193MSR010C080
        '
        Me.dte193MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte193MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte193MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte193MSR010C080.Location = New System.Drawing.Point(298, 89)
        Me.dte193MSR010C080.Name = "dte193MSR010C080"
        Me.dte193MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte193MSR010C080.TabIndex = 14
        '
        'dte191MSR010C080
        '
        Me.dte191MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte191MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte191MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte191MSR010C080.Location = New System.Drawing.Point(160, 89)
        Me.dte191MSR010C080.Name = "dte191MSR010C080"
        Me.dte191MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte191MSR010C080.TabIndex = 12
        Me.dte191MSR010C080.ToDateLinkControl = "dte193MSR010C080"
        '
        'lbl192MSR010C080
        '
        Me.lbl192MSR010C080.Location = New System.Drawing.Point(272, 94)
        Me.lbl192MSR010C080.Name = "lbl192MSR010C080"
        Me.lbl192MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl192MSR010C080.TabIndex = 13
        Me.lbl192MSR010C080.Text = "～"
        '
        'chk190MSR010C080
        '
        Me.chk190MSR010C080.Comment = ""
        Me.chk190MSR010C080.LinkControls = New String() {"dte191MSR010C080", "dte193MSR010C080"}
        Me.chk190MSR010C080.Location = New System.Drawing.Point(20, 91)
        Me.chk190MSR010C080.Name = "chk190MSR010C080"
        Me.chk190MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk190MSR010C080.TabIndex = 11
        Me.chk190MSR010C080.Text = "監査日３"
        Me.chk190MSR010C080.UseVisualStyleBackColor = True
        '
        'dte189MSR010C080
        '
        Me.dte189MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte189MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte189MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte189MSR010C080.Location = New System.Drawing.Point(298, 62)
        Me.dte189MSR010C080.Name = "dte189MSR010C080"
        Me.dte189MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte189MSR010C080.TabIndex = 10
        '
        'dte187MSR010C080
        '
        Me.dte187MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte187MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte187MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte187MSR010C080.Location = New System.Drawing.Point(160, 62)
        Me.dte187MSR010C080.Name = "dte187MSR010C080"
        Me.dte187MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte187MSR010C080.TabIndex = 8
        Me.dte187MSR010C080.ToDateLinkControl = "dte189MSR010C080"
        '
        'lbl188MSR010C080
        '
        Me.lbl188MSR010C080.Location = New System.Drawing.Point(272, 67)
        Me.lbl188MSR010C080.Name = "lbl188MSR010C080"
        Me.lbl188MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl188MSR010C080.TabIndex = 9
        Me.lbl188MSR010C080.Text = "～"
        '
        'chk186MSR010C080
        '
        Me.chk186MSR010C080.Comment = ""
        Me.chk186MSR010C080.LinkControls = New String() {"dte187MSR010C080", "dte189MSR010C080"}
        Me.chk186MSR010C080.Location = New System.Drawing.Point(20, 64)
        Me.chk186MSR010C080.Name = "chk186MSR010C080"
        Me.chk186MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk186MSR010C080.TabIndex = 7
        Me.chk186MSR010C080.Text = "監査日２"
        Me.chk186MSR010C080.UseVisualStyleBackColor = True
        '
        'dte185MSR010C080
        '
        Me.dte185MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte185MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte185MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte185MSR010C080.Location = New System.Drawing.Point(298, 35)
        Me.dte185MSR010C080.Name = "dte185MSR010C080"
        Me.dte185MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte185MSR010C080.TabIndex = 6
        '
        'dte183MSR010C080
        '
        Me.dte183MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte183MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte183MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte183MSR010C080.Location = New System.Drawing.Point(160, 35)
        Me.dte183MSR010C080.Name = "dte183MSR010C080"
        Me.dte183MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte183MSR010C080.TabIndex = 4
        Me.dte183MSR010C080.ToDateLinkControl = "dte185MSR010C080"
        '
        'lbl184MSR010C080
        '
        Me.lbl184MSR010C080.Location = New System.Drawing.Point(272, 40)
        Me.lbl184MSR010C080.Name = "lbl184MSR010C080"
        Me.lbl184MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl184MSR010C080.TabIndex = 5
        Me.lbl184MSR010C080.Text = "～"
        '
        'chk182MSR010C080
        '
        Me.chk182MSR010C080.Comment = ""
        Me.chk182MSR010C080.LinkControls = New String() {"dte183MSR010C080", "dte185MSR010C080"}
        Me.chk182MSR010C080.Location = New System.Drawing.Point(20, 37)
        Me.chk182MSR010C080.Name = "chk182MSR010C080"
        Me.chk182MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk182MSR010C080.TabIndex = 3
        Me.chk182MSR010C080.Text = "監査日１"
        Me.chk182MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb181MSR010C080
        '
        Me.cmb181MSR010C080.ColWidths = New String() {"0", "2", "30"}
        Me.cmb181MSR010C080.DisplayMember = "RM"
        Me.cmb181MSR010C080.DisplayMemberEx = "NM"
        Me.cmb181MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb181MSR010C080.DropDownWidth = 265
        Me.cmb181MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb181MSR010C080.FormattingEnabled = True
        Me.cmb181MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb181MSR010C080.Location = New System.Drawing.Point(160, 8)
        Me.cmb181MSR010C080.MaxLength = 2
        Me.cmb181MSR010C080.Name = "cmb181MSR010C080"
        Me.cmb181MSR010C080.Size = New System.Drawing.Size(66, 23)
        Me.cmb181MSR010C080.TabIndex = 2
        Me.cmb181MSR010C080.ValueMember = "CD"
        '
        'chk180MSR010C080
        '
        Me.chk180MSR010C080.Comment = ""
        Me.chk180MSR010C080.LinkControls = New String() {"cmb181MSR010C080"}
        Me.chk180MSR010C080.Location = New System.Drawing.Point(20, 10)
        Me.chk180MSR010C080.Name = "chk180MSR010C080"
        Me.chk180MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk180MSR010C080.TabIndex = 1
        Me.chk180MSR010C080.Text = "監査状態"
        Me.chk180MSR010C080.UseVisualStyleBackColor = True
        '
        'MSR010C080
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = "管理１"
        Me.Name = "MSR010C080"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C080.ResumeLayout(False)
        Me.tpg001MSR010C080.PerformLayout()
        Me.tpg090MSR010C080.ResumeLayout(False)
        Me.tpg090MSR010C080.PerformLayout()
        Me.tpg179MSR010C080.ResumeLayout(False)
        Me.pnl257MSR010C080.ResumeLayout(False)
        Me.pnl243MSR010C080.ResumeLayout(False)
        Me.pnl229MSR010C080.ResumeLayout(False)
        Me.pnl215MSR010C080.ResumeLayout(False)
        Me.pnl201MSR010C080.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
