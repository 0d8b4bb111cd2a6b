Partial Class MSR010C080
    Inherits MSR.MSR000C030

    '*******************************
    'フォームデザイナで使用されます。
    'この部分は、コード エディタを使用して変更しないでください。
    '*******************************
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'dte050MSR010C080
        '
        Me.dte050MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte050MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte050MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte050MSR010C080.Location = New System.Drawing.Point(298, 332)
        Me.dte050MSR010C080.Name = "dte050MSR010C080"
        Me.dte050MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte050MSR010C080.TabIndex = 47
        '
        'dte048MSR010C080
        '
        Me.dte048MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte048MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte048MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte048MSR010C080.Location = New System.Drawing.Point(160, 332)
        Me.dte048MSR010C080.Name = "dte048MSR010C080"
        Me.dte048MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte048MSR010C080.TabIndex = 45
        Me.dte048MSR010C080.ToDateLinkControl = "dte050MSR010C080"
        '
        'lbl049MSR010C080
        '
        Me.lbl049MSR010C080.AutoSize = True
        Me.lbl049MSR010C080.Location = New System.Drawing.Point(272, 337)
        Me.lbl049MSR010C080.Name = "lbl049MSR010C080"
        Me.lbl049MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl049MSR010C080.TabIndex = 46
        Me.lbl049MSR010C080.Text = "～"
        '
        'chk047MSR010C080
        '
        Me.chk047MSR010C080.Comment = ""
        Me.chk047MSR010C080.LinkControls = New String() {"dte048MSR010C080", "dte050MSR010C080"}
        Me.chk047MSR010C080.Location = New System.Drawing.Point(20, 334)
        Me.chk047MSR010C080.Name = "chk047MSR010C080"
        Me.chk047MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk047MSR010C080.TabIndex = 44
        Me.chk047MSR010C080.Text = "返却日"
        Me.chk047MSR010C080.UseVisualStyleBackColor = True
        '
        'dte046MSR010C080
        '
        Me.dte046MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte046MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte046MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte046MSR010C080.Location = New System.Drawing.Point(298, 305)
        Me.dte046MSR010C080.Name = "dte046MSR010C080"
        Me.dte046MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte046MSR010C080.TabIndex = 43
        '
        'dte044MSR010C080
        '
        Me.dte044MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte044MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte044MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte044MSR010C080.Location = New System.Drawing.Point(160, 305)
        Me.dte044MSR010C080.Name = "dte044MSR010C080"
        Me.dte044MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte044MSR010C080.TabIndex = 41
        Me.dte044MSR010C080.ToDateLinkControl = "dte046MSR010C080"
        '
        'lbl045MSR010C080
        '
        Me.lbl045MSR010C080.AutoSize = True
        Me.lbl045MSR010C080.Location = New System.Drawing.Point(272, 310)
        Me.lbl045MSR010C080.Name = "lbl045MSR010C080"
        Me.lbl045MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl045MSR010C080.TabIndex = 42
        Me.lbl045MSR010C080.Text = "～"
        '
        'chk043MSR010C080
        '
        Me.chk043MSR010C080.Comment = ""
        Me.chk043MSR010C080.LinkControls = New String() {"dte044MSR010C080", "dte046MSR010C080"}
        Me.chk043MSR010C080.Location = New System.Drawing.Point(20, 307)
        Me.chk043MSR010C080.Name = "chk043MSR010C080"
        Me.chk043MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk043MSR010C080.TabIndex = 40
        Me.chk043MSR010C080.Text = "返却督促日"
        Me.chk043MSR010C080.UseVisualStyleBackColor = True
        '
        'dte042MSR010C080
        '
        Me.dte042MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte042MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte042MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte042MSR010C080.Location = New System.Drawing.Point(298, 278)
        Me.dte042MSR010C080.Name = "dte042MSR010C080"
        Me.dte042MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte042MSR010C080.TabIndex = 39
        '
        'dte040MSR010C080
        '
        Me.dte040MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte040MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte040MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte040MSR010C080.Location = New System.Drawing.Point(160, 278)
        Me.dte040MSR010C080.Name = "dte040MSR010C080"
        Me.dte040MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte040MSR010C080.TabIndex = 37
        Me.dte040MSR010C080.ToDateLinkControl = "dte042MSR010C080"
        '
        'lbl041MSR010C080
        '
        Me.lbl041MSR010C080.AutoSize = True
        Me.lbl041MSR010C080.Location = New System.Drawing.Point(272, 283)
        Me.lbl041MSR010C080.Name = "lbl041MSR010C080"
        Me.lbl041MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl041MSR010C080.TabIndex = 38
        Me.lbl041MSR010C080.Text = "～"
        '
        'chk039MSR010C080
        '
        Me.chk039MSR010C080.Comment = ""
        Me.chk039MSR010C080.LinkControls = New String() {"dte040MSR010C080", "dte042MSR010C080"}
        Me.chk039MSR010C080.Location = New System.Drawing.Point(20, 280)
        Me.chk039MSR010C080.Name = "chk039MSR010C080"
        Me.chk039MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk039MSR010C080.TabIndex = 36
        Me.chk039MSR010C080.Text = "返却予定日"
        Me.chk039MSR010C080.UseVisualStyleBackColor = True
        '
        'dte038MSR010C080
        '
        Me.dte038MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte038MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte038MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte038MSR010C080.Location = New System.Drawing.Point(298, 251)
        Me.dte038MSR010C080.Name = "dte038MSR010C080"
        Me.dte038MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte038MSR010C080.TabIndex = 35
        '
        'dte036MSR010C080
        '
        Me.dte036MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte036MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte036MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte036MSR010C080.Location = New System.Drawing.Point(160, 251)
        Me.dte036MSR010C080.Name = "dte036MSR010C080"
        Me.dte036MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte036MSR010C080.TabIndex = 33
        Me.dte036MSR010C080.ToDateLinkControl = "dte038MSR010C080"
        '
        'lbl037MSR010C080
        '
        Me.lbl037MSR010C080.AutoSize = True
        Me.lbl037MSR010C080.Location = New System.Drawing.Point(272, 256)
        Me.lbl037MSR010C080.Name = "lbl037MSR010C080"
        Me.lbl037MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl037MSR010C080.TabIndex = 34
        Me.lbl037MSR010C080.Text = "～"
        '
        'chk035MSR010C080
        '
        Me.chk035MSR010C080.Comment = ""
        Me.chk035MSR010C080.LinkControls = New String() {"dte036MSR010C080", "dte038MSR010C080"}
        Me.chk035MSR010C080.Location = New System.Drawing.Point(20, 253)
        Me.chk035MSR010C080.Name = "chk035MSR010C080"
        Me.chk035MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk035MSR010C080.TabIndex = 32
        Me.chk035MSR010C080.Text = "貸出日"
        Me.chk035MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb033MSR010C080
        '
        Me.cmb033MSR010C080.ColWidths = New String() {"3", "20"}
        Me.cmb033MSR010C080.DisplayMember = "LCT_CD"
        Me.cmb033MSR010C080.DisplayMemberEx = "LCT_NM"
        Me.cmb033MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb033MSR010C080.DropDownWidth = 196
        Me.cmb033MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb033MSR010C080.FormattingEnabled = True
        Me.cmb033MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb033MSR010C080.LinkControl = "lbl034MSR010C080"
        Me.cmb033MSR010C080.Location = New System.Drawing.Point(160, 224)
        Me.cmb033MSR010C080.MaxLength = 3
        Me.cmb033MSR010C080.Name = "cmb033MSR010C080"
        Me.cmb033MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb033MSR010C080.TabIndex = 30
        Me.cmb033MSR010C080.ValueMember = "LCT_CD"
        '
        'lbl034MSR010C080
        '
        Me.lbl034MSR010C080.AutoEllipsis = True
        Me.lbl034MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034MSR010C080.Location = New System.Drawing.Point(218, 225)
        Me.lbl034MSR010C080.Name = "lbl034MSR010C080"
        Me.lbl034MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl034MSR010C080.TabIndex = 31
        Me.lbl034MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk032MSR010C080
        '
        Me.chk032MSR010C080.Comment = ""
        Me.chk032MSR010C080.LinkControls = New String() {"cmb033MSR010C080"}
        Me.chk032MSR010C080.Location = New System.Drawing.Point(20, 226)
        Me.chk032MSR010C080.Name = "chk032MSR010C080"
        Me.chk032MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk032MSR010C080.TabIndex = 29
        Me.chk032MSR010C080.Text = "貸出場所"
        Me.chk032MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb029MSR010C080
        '
        Me.cmb029MSR010C080.ColWidths = New String() {"2", "20"}
        Me.cmb029MSR010C080.DisplayMember = "LENDAIM_CD"
        Me.cmb029MSR010C080.DisplayMemberEx = "LENDAIM_NM"
        Me.cmb029MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb029MSR010C080.DropDownWidth = 188
        Me.cmb029MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb029MSR010C080.FormattingEnabled = True
        Me.cmb029MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb029MSR010C080.LinkControl = "lbl030MSR010C080"
        Me.cmb029MSR010C080.Location = New System.Drawing.Point(160, 197)
        Me.cmb029MSR010C080.MaxLength = 2
        Me.cmb029MSR010C080.Name = "cmb029MSR010C080"
        Me.cmb029MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb029MSR010C080.TabIndex = 26
        Me.cmb029MSR010C080.ValueMember = "LENDAIM_CD"
        '
        'lbl030MSR010C080
        '
        Me.lbl030MSR010C080.AutoEllipsis = True
        Me.lbl030MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MSR010C080.Location = New System.Drawing.Point(218, 198)
        Me.lbl030MSR010C080.Name = "lbl030MSR010C080"
        Me.lbl030MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl030MSR010C080.TabIndex = 27
        Me.lbl030MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb031MSR010C080
        '
        Me.cmb031MSR010C080.ColWidths = New String() {"0", "4"}
        Me.cmb031MSR010C080.DisplayMember = "NOT_NM"
        Me.cmb031MSR010C080.DisplayMemberEx = "NOT_NM"
        Me.cmb031MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb031MSR010C080.DropDownWidth = 40
        Me.cmb031MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb031MSR010C080.FormattingEnabled = True
        Me.cmb031MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb031MSR010C080.Location = New System.Drawing.Point(391, 197)
        Me.cmb031MSR010C080.MaxLength = 3
        Me.cmb031MSR010C080.Name = "cmb031MSR010C080"
        Me.cmb031MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb031MSR010C080.TabIndex = 28
        Me.cmb031MSR010C080.ValueMember = "NOT_CD"
        '
        'chk028MSR010C080
        '
        Me.chk028MSR010C080.Comment = ""
        Me.chk028MSR010C080.LinkControls = New String() {"cmb029MSR010C080", "cmb031MSR010C080"}
        Me.chk028MSR010C080.Location = New System.Drawing.Point(20, 199)
        Me.chk028MSR010C080.Name = "chk028MSR010C080"
        Me.chk028MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk028MSR010C080.TabIndex = 25
        Me.chk028MSR010C080.Text = "貸出目的"
        Me.chk028MSR010C080.UseVisualStyleBackColor = True
        '
        'btn023MSR010C080
        '
        Me.btn023MSR010C080.Location = New System.Drawing.Point(36, 143)
        Me.btn023MSR010C080.Name = "btn023MSR010C080"
        Me.btn023MSR010C080.Size = New System.Drawing.Size(87, 23)
        Me.btn023MSR010C080.TabIndex = 22
        Me.btn023MSR010C080.TabStop = False
        Me.btn023MSR010C080.Text = "受領者"
        Me.btn023MSR010C080.UseVisualStyleBackColor = True
        '
        'lbl025MSR010C080
        '
        Me.lbl025MSR010C080.AutoEllipsis = True
        Me.lbl025MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MSR010C080.Location = New System.Drawing.Point(256, 144)
        Me.lbl025MSR010C080.Name = "lbl025MSR010C080"
        Me.lbl025MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl025MSR010C080.TabIndex = 24
        Me.lbl025MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb024MSR010C080
        '
        Me.cmb024MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb024MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb024MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb024MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb024MSR010C080.DropDownWidth = 235
        Me.cmb024MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb024MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb024MSR010C080.LinkControl = "lbl025MSR010C080"
        Me.cmb024MSR010C080.Location = New System.Drawing.Point(160, 143)
        Me.cmb024MSR010C080.MaxLength = 8
        Me.cmb024MSR010C080.Name = "cmb024MSR010C080"
        Me.cmb024MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb024MSR010C080.StaffCombo = True
        Me.cmb024MSR010C080.TabIndex = 23
        Me.cmb024MSR010C080.ValueMember = "STAFF_CD"
        '
        'chk022MSR010C080
        '
        Me.chk022MSR010C080.Comment = "職員コード"
        Me.chk022MSR010C080.LinkControls = New String() {"cmb024MSR010C080", "btn023MSR010C080"}
        Me.chk022MSR010C080.Location = New System.Drawing.Point(20, 145)
        Me.chk022MSR010C080.Name = "chk022MSR010C080"
        Me.chk022MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk022MSR010C080.TabIndex = 21
        Me.chk022MSR010C080.Tag = "　"
        Me.chk022MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb019MSR010C080
        '
        Me.cmb019MSR010C080.ColWidths = New String() {"2", "20"}
        Me.cmb019MSR010C080.DisplayMember = "ARG_STATUS_CD"
        Me.cmb019MSR010C080.DisplayMemberEx = "ARG_STATUS_NM"
        Me.cmb019MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb019MSR010C080.DropDownWidth = 188
        Me.cmb019MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb019MSR010C080.FormattingEnabled = True
        Me.cmb019MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb019MSR010C080.LinkControl = "lbl020MSR010C080"
        Me.cmb019MSR010C080.Location = New System.Drawing.Point(160, 116)
        Me.cmb019MSR010C080.MaxLength = 2
        Me.cmb019MSR010C080.Name = "cmb019MSR010C080"
        Me.cmb019MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb019MSR010C080.TabIndex = 18
        Me.cmb019MSR010C080.ValueMember = "ARG_STATUS_CD"
        '
        'lbl020MSR010C080
        '
        Me.lbl020MSR010C080.AutoEllipsis = True
        Me.lbl020MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MSR010C080.Location = New System.Drawing.Point(218, 117)
        Me.lbl020MSR010C080.Name = "lbl020MSR010C080"
        Me.lbl020MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl020MSR010C080.TabIndex = 19
        Me.lbl020MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb021MSR010C080
        '
        Me.cmb021MSR010C080.ColWidths = New String() {"0", "4"}
        Me.cmb021MSR010C080.DisplayMember = "NOT_NM"
        Me.cmb021MSR010C080.DisplayMemberEx = "NOT_NM"
        Me.cmb021MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb021MSR010C080.DropDownWidth = 40
        Me.cmb021MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb021MSR010C080.FormattingEnabled = True
        Me.cmb021MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb021MSR010C080.Location = New System.Drawing.Point(391, 116)
        Me.cmb021MSR010C080.MaxLength = 3
        Me.cmb021MSR010C080.Name = "cmb021MSR010C080"
        Me.cmb021MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb021MSR010C080.TabIndex = 20
        Me.cmb021MSR010C080.ValueMember = "NOT_CD"
        '
        'chk018MSR010C080
        '
        Me.chk018MSR010C080.Comment = ""
        Me.chk018MSR010C080.LinkControls = New String() {"cmb019MSR010C080", "cmb021MSR010C080"}
        Me.chk018MSR010C080.Location = New System.Drawing.Point(20, 118)
        Me.chk018MSR010C080.Name = "chk018MSR010C080"
        Me.chk018MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk018MSR010C080.TabIndex = 17
        Me.chk018MSR010C080.Text = "整理状況"
        Me.chk018MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb015MSR010C080
        '
        Me.cmb015MSR010C080.ColWidths = New String() {"3", "20"}
        Me.cmb015MSR010C080.DisplayMember = "KEEPLCT_CD"
        Me.cmb015MSR010C080.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb015MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb015MSR010C080.DropDownWidth = 196
        Me.cmb015MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb015MSR010C080.FormattingEnabled = True
        Me.cmb015MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb015MSR010C080.LinkControl = "lbl016MSR010C080"
        Me.cmb015MSR010C080.Location = New System.Drawing.Point(160, 89)
        Me.cmb015MSR010C080.MaxLength = 3
        Me.cmb015MSR010C080.Name = "cmb015MSR010C080"
        Me.cmb015MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb015MSR010C080.TabIndex = 14
        Me.cmb015MSR010C080.ValueMember = "KEEPLCT_CD"
        '
        'lbl016MSR010C080
        '
        Me.lbl016MSR010C080.AutoEllipsis = True
        Me.lbl016MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MSR010C080.Location = New System.Drawing.Point(218, 90)
        Me.lbl016MSR010C080.Name = "lbl016MSR010C080"
        Me.lbl016MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl016MSR010C080.TabIndex = 15
        Me.lbl016MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb017MSR010C080
        '
        Me.cmb017MSR010C080.ColWidths = New String() {"0", "4"}
        Me.cmb017MSR010C080.DisplayMember = "NOT_NM"
        Me.cmb017MSR010C080.DisplayMemberEx = "NOT_NM"
        Me.cmb017MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb017MSR010C080.DropDownWidth = 40
        Me.cmb017MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb017MSR010C080.FormattingEnabled = True
        Me.cmb017MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb017MSR010C080.Location = New System.Drawing.Point(391, 89)
        Me.cmb017MSR010C080.MaxLength = 3
        Me.cmb017MSR010C080.Name = "cmb017MSR010C080"
        Me.cmb017MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb017MSR010C080.TabIndex = 16
        Me.cmb017MSR010C080.ValueMember = "NOT_CD"
        '
        'chk014MSR010C080
        '
        Me.chk014MSR010C080.Comment = ""
        Me.chk014MSR010C080.LinkControls = New String() {"cmb015MSR010C080", "cmb017MSR010C080"}
        Me.chk014MSR010C080.Location = New System.Drawing.Point(20, 91)
        Me.chk014MSR010C080.Name = "chk014MSR010C080"
        Me.chk014MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk014MSR010C080.TabIndex = 13
        Me.chk014MSR010C080.Text = "保管場所"
        Me.chk014MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb011MSR010C080
        '
        Me.cmb011MSR010C080.ColWidths = New String() {"2", "20"}
        Me.cmb011MSR010C080.DisplayMember = "MNGSTATUS_CD"
        Me.cmb011MSR010C080.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb011MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011MSR010C080.DropDownWidth = 188
        Me.cmb011MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb011MSR010C080.FormattingEnabled = True
        Me.cmb011MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb011MSR010C080.LinkControl = "lbl012MSR010C080"
        Me.cmb011MSR010C080.Location = New System.Drawing.Point(160, 62)
        Me.cmb011MSR010C080.MaxLength = 2
        Me.cmb011MSR010C080.Name = "cmb011MSR010C080"
        Me.cmb011MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb011MSR010C080.TabIndex = 10
        Me.cmb011MSR010C080.ValueMember = "MNGSTATUS_CD"
        '
        'lbl012MSR010C080
        '
        Me.lbl012MSR010C080.AutoEllipsis = True
        Me.lbl012MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MSR010C080.Location = New System.Drawing.Point(218, 63)
        Me.lbl012MSR010C080.Name = "lbl012MSR010C080"
        Me.lbl012MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl012MSR010C080.TabIndex = 11
        Me.lbl012MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb013MSR010C080
        '
        Me.cmb013MSR010C080.ColWidths = New String() {"0", "4"}
        Me.cmb013MSR010C080.DisplayMember = "NOT_NM"
        Me.cmb013MSR010C080.DisplayMemberEx = "NOT_NM"
        Me.cmb013MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb013MSR010C080.DropDownWidth = 40
        Me.cmb013MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb013MSR010C080.FormattingEnabled = True
        Me.cmb013MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb013MSR010C080.Location = New System.Drawing.Point(391, 62)
        Me.cmb013MSR010C080.MaxLength = 3
        Me.cmb013MSR010C080.Name = "cmb013MSR010C080"
        Me.cmb013MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb013MSR010C080.TabIndex = 12
        Me.cmb013MSR010C080.ValueMember = "NOT_CD"
        '
        'chk010MSR010C080
        '
        Me.chk010MSR010C080.Comment = ""
        Me.chk010MSR010C080.LinkControls = New String() {"cmb011MSR010C080", "cmb013MSR010C080"}
        Me.chk010MSR010C080.Location = New System.Drawing.Point(20, 64)
        Me.chk010MSR010C080.Name = "chk010MSR010C080"
        Me.chk010MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk010MSR010C080.TabIndex = 9
        Me.chk010MSR010C080.Text = "管理状況"
        Me.chk010MSR010C080.UseVisualStyleBackColor = True
        '
        'num009MSR010C080
        '
        Me.num009MSR010C080.CommaFormat = True
        Me.num009MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num009MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num009MSR010C080.Location = New System.Drawing.Point(243, 35)
        Me.num009MSR010C080.Maximum = "999"
        Me.num009MSR010C080.MaxLength = 3
        Me.num009MSR010C080.Minimum = "0"
        Me.num009MSR010C080.Name = "num009MSR010C080"
        Me.num009MSR010C080.Size = New System.Drawing.Size(55, 22)
        Me.num009MSR010C080.TabIndex = 8
        Me.num009MSR010C080.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl008MSR010C080
        '
        Me.lbl008MSR010C080.Location = New System.Drawing.Point(217, 39)
        Me.lbl008MSR010C080.Name = "lbl008MSR010C080"
        Me.lbl008MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl008MSR010C080.TabIndex = 7
        Me.lbl008MSR010C080.Text = "～"
        '
        'num007MSR010C080
        '
        Me.num007MSR010C080.CommaFormat = True
        Me.num007MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num007MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num007MSR010C080.Location = New System.Drawing.Point(160, 35)
        Me.num007MSR010C080.Maximum = "999"
        Me.num007MSR010C080.MaxLength = 3
        Me.num007MSR010C080.Minimum = "0"
        Me.num007MSR010C080.Name = "num007MSR010C080"
        Me.num007MSR010C080.Size = New System.Drawing.Size(55, 22)
        Me.num007MSR010C080.TabIndex = 6
        Me.num007MSR010C080.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk006MSR010C080
        '
        Me.chk006MSR010C080.Comment = ""
        Me.chk006MSR010C080.LinkControls = New String() {"num007MSR010C080", "num009MSR010C080"}
        Me.chk006MSR010C080.Location = New System.Drawing.Point(20, 37)
        Me.chk006MSR010C080.Name = "chk006MSR010C080"
        Me.chk006MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk006MSR010C080.TabIndex = 5
        Me.chk006MSR010C080.Text = "数"
        Me.chk006MSR010C080.UseVisualStyleBackColor = True
        '
        'dte005MSR010C080
        '
        Me.dte005MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte005MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte005MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte005MSR010C080.Location = New System.Drawing.Point(298, 8)
        Me.dte005MSR010C080.Name = "dte005MSR010C080"
        Me.dte005MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte005MSR010C080.TabIndex = 4
        '
        'dte003MSR010C080
        '
        Me.dte003MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte003MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte003MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte003MSR010C080.Location = New System.Drawing.Point(160, 8)
        Me.dte003MSR010C080.Name = "dte003MSR010C080"
        Me.dte003MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte003MSR010C080.TabIndex = 2
        Me.dte003MSR010C080.ToDateLinkControl = "dte005MSR010C080"
        '
        'lbl004MSR010C080
        '
        Me.lbl004MSR010C080.Location = New System.Drawing.Point(272, 13)
        Me.lbl004MSR010C080.Name = "lbl004MSR010C080"
        Me.lbl004MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl004MSR010C080.TabIndex = 3
        Me.lbl004MSR010C080.Text = "～"
        '
        'chk002MSR010C080
        '
        Me.chk002MSR010C080.Comment = ""
        Me.chk002MSR010C080.LinkControls = New String() {"dte003MSR010C080", "dte005MSR010C080"}
        Me.chk002MSR010C080.Location = New System.Drawing.Point(20, 10)
        Me.chk002MSR010C080.Name = "chk002MSR010C080"
        Me.chk002MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk002MSR010C080.TabIndex = 1
        Me.chk002MSR010C080.Text = "受領日"
        Me.chk002MSR010C080.UseVisualStyleBackColor = True
        '
        'tpg090MSR010C080
        '
        Me.tpg090MSR010C080.BackColor = System.Drawing.SystemColors.Control
        Me.tpg090MSR010C080.Controls.Add(Me.dte178MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte176MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl177MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk175MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lik174MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.txt173MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk172MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.btn169MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl171MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb170MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk168MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.btn165MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl167MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb166MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk164MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.msk163MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.msk161MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl162MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk160MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lik159MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.txt158MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk157MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.btn154MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl156MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb155MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk153MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb151MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl152MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk150MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lik149MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.txt148MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk147MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.btn144MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl146MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb145MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk143MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb141MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl142MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk140MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte139MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte137MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl138MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk136MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte135MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte133MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl134MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk132MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte131MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte129MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl130MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk128MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte127MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte125MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl126MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk124MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb122MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl123MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk121MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb118MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl119MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb120MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk117MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte114MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte112MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl113MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk111MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.btn108MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl110MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb109MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk107MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb104MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl105MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb106MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk103MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb100MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl101MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.cmb102MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk099MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.num098MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl097MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.num096MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk095MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte094MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.dte092MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.lbl093MSR010C080)
        Me.tpg090MSR010C080.Controls.Add(Me.chk091MSR010C080)
        Me.tpg090MSR010C080.Location = New System.Drawing.Point(4, 25)
        Me.tpg090MSR010C080.Name = "tpg090MSR010C080"
        Me.tpg090MSR010C080.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg090MSR010C080.Size = New System.Drawing.Size(1132, 411)
        Me.tpg090MSR010C080.TabIndex = 1
        Me.tpg090MSR010C080.Text = "サマリ"
        '
        'dte178MSR010C080
        '
        Me.dte178MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte178MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte178MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte178MSR010C080.Location = New System.Drawing.Point(844, 359)
        Me.dte178MSR010C080.Name = "dte178MSR010C080"
        Me.dte178MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte178MSR010C080.TabIndex = 86
        '
        'dte176MSR010C080
        '
        Me.dte176MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte176MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte176MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte176MSR010C080.Location = New System.Drawing.Point(706, 359)
        Me.dte176MSR010C080.Name = "dte176MSR010C080"
        Me.dte176MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte176MSR010C080.TabIndex = 84
        Me.dte176MSR010C080.ToDateLinkControl = "dte178MSR010C080"
        '
        'lbl177MSR010C080
        '
        Me.lbl177MSR010C080.Location = New System.Drawing.Point(818, 364)
        Me.lbl177MSR010C080.Name = "lbl177MSR010C080"
        Me.lbl177MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl177MSR010C080.TabIndex = 85
        Me.lbl177MSR010C080.Text = "～"
        '
        'chk175MSR010C080
        '
        Me.chk175MSR010C080.Comment = ""
        Me.chk175MSR010C080.LinkControls = New String() {"dte176MSR010C080", "dte178MSR010C080"}
        Me.chk175MSR010C080.Location = New System.Drawing.Point(566, 361)
        Me.chk175MSR010C080.Name = "chk175MSR010C080"
        Me.chk175MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk175MSR010C080.TabIndex = 83
        Me.chk175MSR010C080.Text = "最終更新日"
        Me.chk175MSR010C080.UseVisualStyleBackColor = True
        '
        'lik174MSR010C080
        '
        Me.lik174MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik174MSR010C080.LinkNextFocusControl = "txt173MSR010C080"
        Me.lik174MSR010C080.Location = New System.Drawing.Point(706, 328)
        Me.lik174MSR010C080.Margin = New System.Windows.Forms.Padding(4)
        Me.lik174MSR010C080.Name = "lik174MSR010C080"
        Me.lik174MSR010C080.Size = New System.Drawing.Size(195, 22)
        Me.lik174MSR010C080.TabIndex = 82
        '
        'txt173MSR010C080
        '
        Me.txt173MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt173MSR010C080.Location = New System.Drawing.Point(706, 305)
        Me.txt173MSR010C080.MaxLength = 100
        Me.txt173MSR010C080.Name = "txt173MSR010C080"
        Me.txt173MSR010C080.Size = New System.Drawing.Size(280, 22)
        Me.txt173MSR010C080.TabIndex = 81
        '
        'chk172MSR010C080
        '
        Me.chk172MSR010C080.Comment = ""
        Me.chk172MSR010C080.LinkControls = New String() {"txt173MSR010C080", "lik174MSR010C080"}
        Me.chk172MSR010C080.Location = New System.Drawing.Point(566, 307)
        Me.chk172MSR010C080.Name = "chk172MSR010C080"
        Me.chk172MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk172MSR010C080.TabIndex = 80
        Me.chk172MSR010C080.Text = "備考"
        Me.chk172MSR010C080.UseVisualStyleBackColor = True
        '
        'btn169MSR010C080
        '
        Me.btn169MSR010C080.Location = New System.Drawing.Point(582, 278)
        Me.btn169MSR010C080.Name = "btn169MSR010C080"
        Me.btn169MSR010C080.Size = New System.Drawing.Size(95, 23)
        Me.btn169MSR010C080.TabIndex = 77
        Me.btn169MSR010C080.TabStop = False
        Me.btn169MSR010C080.Text = "返却取扱者"
        Me.btn169MSR010C080.UseVisualStyleBackColor = True
        '
        'lbl171MSR010C080
        '
        Me.lbl171MSR010C080.AutoEllipsis = True
        Me.lbl171MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl171MSR010C080.Location = New System.Drawing.Point(802, 279)
        Me.lbl171MSR010C080.Name = "lbl171MSR010C080"
    End Sub

End Class
