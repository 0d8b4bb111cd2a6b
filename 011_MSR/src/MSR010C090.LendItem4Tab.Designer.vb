Partial Class MSR010C090
    Inherits MSR.MSR000C030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart3()
        '
        'txt142MSR010C090
        '
        Me.txt142MSR010C090.Size = New System.Drawing.Size(280, 22)
        Me.txt142MSR010C090.TabIndex = 58
        '
        'chk141MSR010C090
        '
        Me.chk141MSR010C090.Comment = ""
        Me.chk141MSR010C090.LinkControls = New String() {"txt142MSR010C090", "lik143MSR010C090"}
        Me.chk141MSR010C090.Location = New System.Drawing.Point(566, 172)
        Me.chk141MSR010C090.Name = "chk141MSR010C090"
        Me.chk141MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk141MSR010C090.TabIndex = 57
        Me.chk141MSR010C090.Text = "帯出者名"
        Me.chk141MSR010C090.UseVisualStyleBackColor = True
        '
        'btn138MSR010C090
        '
        Me.btn138MSR010C090.Location = New System.Drawing.Point(582, 143)
        Me.btn138MSR010C090.Name = "btn138MSR010C090"
        Me.btn138MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn138MSR010C090.TabIndex = 54
        Me.btn138MSR010C090.TabStop = False
        Me.btn138MSR010C090.Text = "帯出者氏名"
        Me.btn138MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl140MSR010C090
        '
        Me.lbl140MSR010C090.AutoEllipsis = True
        Me.lbl140MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl140MSR010C090.Location = New System.Drawing.Point(802, 144)
        Me.lbl140MSR010C090.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl140MSR010C090.Name = "lbl140MSR010C090"
        Me.lbl140MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl140MSR010C090.TabIndex = 56
        Me.lbl140MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb139MSR010C090
        '
        Me.cmb139MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb139MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb139MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb139MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb139MSR010C090.DropDownWidth = 235
        Me.cmb139MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb139MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb139MSR010C090.LinkControl = "lbl140MSR010C090"
        Me.cmb139MSR010C090.Location = New System.Drawing.Point(706, 143)
        Me.cmb139MSR010C090.MaxLength = 8
        Me.cmb139MSR010C090.Name = "cmb139MSR010C090"
        Me.cmb139MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb139MSR010C090.StaffCombo = True
        Me.cmb139MSR010C090.TabIndex = 55
        Me.cmb139MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk137MSR010C090
        '
        Me.chk137MSR010C090.Comment = "職員コード"
        Me.chk137MSR010C090.LinkControls = New String() {"cmb139MSR010C090", "btn138MSR010C090"}
        Me.chk137MSR010C090.Location = New System.Drawing.Point(566, 145)
        Me.chk137MSR010C090.Name = "chk137MSR010C090"
        Me.chk137MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk137MSR010C090.TabIndex = 53
        Me.chk137MSR010C090.Tag = "　"
        Me.chk137MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb135MSR010C090
        '
        Me.cmb135MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb135MSR010C090.DisplayMember = "STAFFDIV_CD"
        Me.cmb135MSR010C090.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb135MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb135MSR010C090.DropDownWidth = 196
        Me.cmb135MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb135MSR010C090.FormattingEnabled = True
        Me.cmb135MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb135MSR010C090.LinkControl = "lbl136MSR010C090"
        Me.cmb135MSR010C090.Location = New System.Drawing.Point(706, 116)
        Me.cmb135MSR010C090.MaxLength = 3
        Me.cmb135MSR010C090.Name = "cmb135MSR010C090"
        Me.cmb135MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb135MSR010C090.TabIndex = 51
        Me.cmb135MSR010C090.ValueMember = "STAFFDIV_CD"
        '
        'lbl136MSR010C090
        '
        Me.lbl136MSR010C090.AutoEllipsis = True
        Me.lbl136MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl136MSR010C090.Location = New System.Drawing.Point(764, 117)
        Me.lbl136MSR010C090.Name = "lbl136MSR010C090"
        Me.lbl136MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl136MSR010C090.TabIndex = 52
        Me.lbl136MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk134MSR010C090
        '
        Me.chk134MSR010C090.Comment = ""
        Me.chk134MSR010C090.LinkControls = New String() {"cmb135MSR010C090"}
        Me.chk134MSR010C090.Location = New System.Drawing.Point(566, 118)
        Me.chk134MSR010C090.Name = "chk134MSR010C090"
        Me.chk134MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk134MSR010C090.TabIndex = 50
        Me.chk134MSR010C090.Text = "帯出者部門"
        Me.chk134MSR010C090.UseVisualStyleBackColor = True
        '
        'lik133MSR010C090
        '
        Me.lik133MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik133MSR010C090.LinkNextFocusControl = "txt132MSR010C090"
        Me.lik133MSR010C090.Location = New System.Drawing.Point(706, 85)
        Me.lik133MSR010C090.Margin = New System.Windows.Forms.Padding(4)
        Me.lik133MSR010C090.Name = "lik133MSR010C090"
        Me.lik133MSR010C090.Size = New System.Drawing.Size(195, 22)
        Me.lik133MSR010C090.TabIndex = 49
        '
        'txt132MSR010C090
        '
        Me.txt132MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt132MSR010C090.Location = New System.Drawing.Point(706, 62)
        Me.txt132MSR010C090.MaxLength = 20
        Me.txt132MSR010C090.Name = "txt132MSR010C090"
        Me.txt132MSR010C090.Size = New System.Drawing.Size(280, 22)
        Me.txt132MSR010C090.TabIndex = 48
        '
        'chk131MSR010C090
        '
        Me.chk131MSR010C090.Comment = "検査名"
        Me.chk131MSR010C090.LinkControls = New String() {"txt132MSR010C090", "lik133MSR010C090"}
        Me.chk131MSR010C090.Location = New System.Drawing.Point(566, 64)
        Me.chk131MSR010C090.Name = "chk131MSR010C090"
        Me.chk131MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk131MSR010C090.TabIndex = 47
        Me.chk131MSR010C090.Text = "借用者名"
        Me.chk131MSR010C090.UseVisualStyleBackColor = True
        '
        'btn128MSR010C090
        '
        Me.btn128MSR010C090.Location = New System.Drawing.Point(582, 35)
        Me.btn128MSR010C090.Name = "btn128MSR010C090"
        Me.btn128MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn128MSR010C090.TabIndex = 44
        Me.btn128MSR010C090.TabStop = False
        Me.btn128MSR010C090.Text = "借用者氏名"
        Me.btn128MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl130MSR010C090
        '
        Me.lbl130MSR010C090.AutoEllipsis = True
        Me.lbl130MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl130MSR010C090.Location = New System.Drawing.Point(802, 36)
        Me.lbl130MSR010C090.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl130MSR010C090.Name = "lbl130MSR010C090"
        Me.lbl130MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl130MSR010C090.TabIndex = 46
        Me.lbl130MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb129MSR010C090
        '
        Me.cmb129MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb129MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb129MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb129MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb129MSR010C090.DropDownWidth = 235
        Me.cmb129MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb129MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb129MSR010C090.LinkControl = "lbl130MSR010C090"
        Me.cmb129MSR010C090.Location = New System.Drawing.Point(706, 35)
        Me.cmb129MSR010C090.MaxLength = 8
        Me.cmb129MSR010C090.Name = "cmb129MSR010C090"
        Me.cmb129MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb129MSR010C090.StaffCombo = True
        Me.cmb129MSR010C090.TabIndex = 45
        Me.cmb129MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk127MSR010C090
        '
        Me.chk127MSR010C090.Comment = "職員コード"
        Me.chk127MSR010C090.LinkControls = New String() {"cmb129MSR010C090", "btn128MSR010C090"}
        Me.chk127MSR010C090.Location = New System.Drawing.Point(566, 37)
        Me.chk127MSR010C090.Name = "chk127MSR010C090"
        Me.chk127MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk127MSR010C090.TabIndex = 43
        Me.chk127MSR010C090.Tag = "　"
        Me.chk127MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb125MSR010C090
        '
        Me.cmb125MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb125MSR010C090.DisplayMember = "STAFFDIV_CD"
        Me.cmb125MSR010C090.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb125MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb125MSR010C090.DropDownWidth = 196
        Me.cmb125MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb125MSR010C090.FormattingEnabled = True
        Me.cmb125MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb125MSR010C090.LinkControl = "lbl126MSR010C090"
        Me.cmb125MSR010C090.Location = New System.Drawing.Point(706, 8)
        Me.cmb125MSR010C090.MaxLength = 3
        Me.cmb125MSR010C090.Name = "cmb125MSR010C090"
        Me.cmb125MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb125MSR010C090.TabIndex = 41
        Me.cmb125MSR010C090.ValueMember = "STAFFDIV_CD"
        '
        'lbl126MSR010C090
        '
        Me.lbl126MSR010C090.AutoEllipsis = True
        Me.lbl126MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl126MSR010C090.Location = New System.Drawing.Point(764, 9)
        Me.lbl126MSR010C090.Name = "lbl126MSR010C090"
        Me.lbl126MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl126MSR010C090.TabIndex = 42
        Me.lbl126MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk124MSR010C090
        '
        Me.chk124MSR010C090.Comment = ""
        Me.chk124MSR010C090.LinkControls = New String() {"cmb125MSR010C090"}
        Me.chk124MSR010C090.Location = New System.Drawing.Point(566, 10)
        Me.chk124MSR010C090.Name = "chk124MSR010C090"
        Me.chk124MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk124MSR010C090.TabIndex = 40
        Me.chk124MSR010C090.Text = "借用者部門"
        Me.chk124MSR010C090.UseVisualStyleBackColor = True
        '
        'dte123MSR010C090
        '
        Me.dte123MSR010C090.DateValue = New Date(0)
        Me.dte123MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte123MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte123MSR010C090.Location = New System.Drawing.Point(298, 278)
        Me.dte123MSR010C090.Name = "dte123MSR010C090"
        Me.dte123MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte123MSR010C090.TabIndex = 39
        '
        'dte121MSR010C090
        '
        Me.dte121MSR010C090.DateValue = New Date(0)
        Me.dte121MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte121MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte121MSR010C090.Location = New System.Drawing.Point(160, 278)
        Me.dte121MSR010C090.Name = "dte121MSR010C090"
        Me.dte121MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte121MSR010C090.TabIndex = 37
        Me.dte121MSR010C090.ToDateLinkControl = "dte123MSR010C090"
        '
        'lbl122MSR010C090
        '
        Me.lbl122MSR010C090.Location = New System.Drawing.Point(272, 283)
        Me.lbl122MSR010C090.Name = "lbl122MSR010C090"
        Me.lbl122MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl122MSR010C090.TabIndex = 38
        Me.lbl122MSR010C090.Text = "～"
        '
        'chk120MSR010C090
        '
        Me.chk120MSR010C090.Comment = ""
        Me.chk120MSR010C090.LinkControls = New String() {"dte121MSR010C090", "dte123MSR010C090"}
        Me.chk120MSR010C090.Location = New System.Drawing.Point(20, 280)
        Me.chk120MSR010C090.Name = "chk120MSR010C090"
        Me.chk120MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk120MSR010C090.TabIndex = 36
        Me.chk120MSR010C090.Text = "返却日"
        Me.chk120MSR010C090.UseVisualStyleBackColor = True
        '
        'dte119MSR010C090
        '
        Me.dte119MSR010C090.DateValue = New Date(0)
        Me.dte119MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte119MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte119MSR010C090.Location = New System.Drawing.Point(298, 251)
        Me.dte119MSR010C090.Name = "dte119MSR010C090"
        Me.dte119MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte119MSR010C090.TabIndex = 35
        '
        'dte117MSR010C090
        '
        Me.dte117MSR010C090.DateValue = New Date(0)
        Me.dte117MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte117MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte117MSR010C090.Location = New System.Drawing.Point(160, 251)
        Me.dte117MSR010C090.Name = "dte117MSR010C090"
        Me.dte117MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte117MSR010C090.TabIndex = 33
        Me.dte117MSR010C090.ToDateLinkControl = "dte119MSR010C090"
        '
        'lbl118MSR010C090
        '
        Me.lbl118MSR010C090.Location = New System.Drawing.Point(272, 256)
        Me.lbl118MSR010C090.Name = "lbl118MSR010C090"
        Me.lbl118MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl118MSR010C090.TabIndex = 34
        Me.lbl118MSR010C090.Text = "～"
        '
        'chk116MSR010C090
        '
        Me.chk116MSR010C090.Comment = ""
        Me.chk116MSR010C090.LinkControls = New String() {"dte117MSR010C090", "dte119MSR010C090"}
        Me.chk116MSR010C090.Location = New System.Drawing.Point(20, 253)
        Me.chk116MSR010C090.Name = "chk116MSR010C090"
        Me.chk116MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk116MSR010C090.TabIndex = 32
        Me.chk116MSR010C090.Text = "返却督促日"
        Me.chk116MSR010C090.UseVisualStyleBackColor = True
        '
        'dte115MSR010C090
        '
        Me.dte115MSR010C090.DateValue = New Date(0)
        Me.dte115MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte115MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte115MSR010C090.Location = New System.Drawing.Point(298, 224)
        Me.dte115MSR010C090.Name = "dte115MSR010C090"
        Me.dte115MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte115MSR010C090.TabIndex = 31
        '
        'dte113MSR010C090
        '
        Me.dte113MSR010C090.DateValue = New Date(0)
        Me.dte113MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte113MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte113MSR010C090.Location = New System.Drawing.Point(160, 224)
        Me.dte113MSR010C090.Name = "dte113MSR010C090"
        Me.dte113MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte113MSR010C090.TabIndex = 29
        Me.dte113MSR010C090.ToDateLinkControl = "dte115MSR010C090"
        '
        'lbl114MSR010C090
        '
        Me.lbl114MSR010C090.Location = New System.Drawing.Point(272, 229)
        Me.lbl114MSR010C090.Name = "lbl114MSR010C090"
        Me.lbl114MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl114MSR010C090.TabIndex = 30
        Me.lbl114MSR010C090.Text = "～"
        '
        'chk112MSR010C090
        '
        Me.chk112MSR010C090.Comment = ""
        Me.chk112MSR010C090.LinkControls = New String() {"dte113MSR010C090", "dte115MSR010C090"}
        Me.chk112MSR010C090.Location = New System.Drawing.Point(20, 226)
        Me.chk112MSR010C090.Name = "chk112MSR010C090"
        Me.chk112MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk112MSR010C090.TabIndex = 28
        Me.chk112MSR010C090.Text = "返却予定日"
        Me.chk112MSR010C090.UseVisualStyleBackColor = True
        '
        'dte111MSR010C090
        '
        Me.dte111MSR010C090.DateValue = New Date(0)
        Me.dte111MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte111MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte111MSR010C090.Location = New System.Drawing.Point(298, 197)
        Me.dte111MSR010C090.Name = "dte111MSR010C090"
        Me.dte111MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte111MSR010C090.TabIndex = 27
        '
        'dte109MSR010C090
        '
        Me.dte109MSR010C090.DateValue = New Date(0)
        Me.dte109MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte109MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte109MSR010C090.Location = New System.Drawing.Point(160, 197)
        Me.dte109MSR010C090.Name = "dte109MSR010C090"
        Me.dte109MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte109MSR010C090.TabIndex = 25
        Me.dte109MSR010C090.ToDateLinkControl = "dte111MSR010C090"
        '
        'lbl110MSR010C090
        '
        Me.lbl110MSR010C090.Location = New System.Drawing.Point(272, 202)
        Me.lbl110MSR010C090.Name = "lbl110MSR010C090"
        Me.lbl110MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl110MSR010C090.TabIndex = 26
        Me.lbl110MSR010C090.Text = "～"
        '
        'chk108MSR010C090
        '
        Me.chk108MSR010C090.Comment = ""
        Me.chk108MSR010C090.LinkControls = New String() {"dte109MSR010C090", "dte111MSR010C090"}
        Me.chk108MSR010C090.Location = New System.Drawing.Point(20, 199)
        Me.chk108MSR010C090.Name = "chk108MSR010C090"
        Me.chk108MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk108MSR010C090.TabIndex = 24
        Me.chk108MSR010C090.Text = "貸出日"
        Me.chk108MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb106MSR010C090
        '
        Me.cmb106MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb106MSR010C090.DisplayMember = "LCT_CD"
        Me.cmb106MSR010C090.DisplayMemberEx = "LCT_NM"
        Me.cmb106MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb106MSR010C090.DropDownWidth = 196
        Me.cmb106MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb106MSR010C090.FormattingEnabled = True
        Me.cmb106MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb106MSR010C090.LinkControl = "lbl107MSR010C090"
        Me.cmb106MSR010C090.Location = New System.Drawing.Point(160, 170)
        Me.cmb106MSR010C090.MaxLength = 3
        Me.cmb106MSR010C090.Name = "cmb106MSR010C090"
        Me.cmb106MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb106MSR010C090.TabIndex = 22
        Me.cmb106MSR010C090.ValueMember = "LCT_CD"
        '
        'lbl107MSR010C090
        '
        Me.lbl107MSR010C090.AutoEllipsis = True
        Me.lbl107MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl107MSR010C090.Location = New System.Drawing.Point(218, 171)
        Me.lbl107MSR010C090.Name = "lbl107MSR010C090"
        Me.lbl107MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl107MSR010C090.TabIndex = 23
        Me.lbl107MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk105MSR010C090
        '
        Me.chk105MSR010C090.Comment = ""
        Me.chk105MSR010C090.LinkControls = New String() {"cmb106MSR010C090"}
        Me.chk105MSR010C090.Location = New System.Drawing.Point(20, 172)
        Me.chk105MSR010C090.Name = "chk105MSR010C090"
        Me.chk105MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk105MSR010C090.TabIndex = 21
        Me.chk105MSR010C090.Text = "貸出場所"
        Me.chk105MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb102MSR010C090
        '
        Me.cmb102MSR010C090.ColWidths = New String() {"2", "20"}
        Me.cmb102MSR010C090.DisplayMember = "LENDAIM_CD"
        Me.cmb102MSR010C090.DisplayMemberEx = "LENDAIM_NM"
        Me.cmb102MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb102MSR010C090.DropDownWidth = 188
        Me.cmb102MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb102MSR010C090.FormattingEnabled = True
        Me.cmb102MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb102MSR010C090.LinkControl = "lbl103MSR010C090"
        Me.cmb102MSR010C090.Location = New System.Drawing.Point(160, 143)
        Me.cmb102MSR010C090.MaxLength = 2
        Me.cmb102MSR010C090.Name = "cmb102MSR010C090"
        Me.cmb102MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb102MSR010C090.TabIndex = 18
        Me.cmb102MSR010C090.ValueMember = "LENDAIM_CD"
        '
        'lbl103MSR010C090
        '
        Me.lbl103MSR010C090.AutoEllipsis = True
        Me.lbl103MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl103MSR010C090.Location = New System.Drawing.Point(218, 144)
        Me.lbl103MSR010C090.Name = "lbl103MSR010C090"
        Me.lbl103MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl103MSR010C090.TabIndex = 19
        Me.lbl103MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb104MSR010C090
        '
        Me.cmb104MSR010C090.ColWidths = New String() {"0", "4"}
        Me.cmb104MSR010C090.DisplayMember = "NOT_NM"
        Me.cmb104MSR010C090.DisplayMemberEx = "NOT_NM"
        Me.cmb104MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb104MSR010C090.DropDownWidth = 40
        Me.cmb104MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb104MSR010C090.FormattingEnabled = True
        Me.cmb104MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb104MSR010C090.Location = New System.Drawing.Point(391, 143)
        Me.cmb104MSR010C090.MaxLength = 3
        Me.cmb104MSR010C090.Name = "cmb104MSR010C090"
        Me.cmb104MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb104MSR010C090.TabIndex = 20
        Me.cmb104MSR010C090.ValueMember = "NOT_CD"
        '
        'chk101MSR010C090
        '
        Me.chk101MSR010C090.Comment = ""
        Me.chk101MSR010C090.LinkControls = New String() {"cmb102MSR010C090", "cmb104MSR010C090"}
        Me.chk101MSR010C090.Location = New System.Drawing.Point(20, 145)
        Me.chk101MSR010C090.Name = "chk101MSR010C090"
        Me.chk101MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk101MSR010C090.TabIndex = 17
        Me.chk101MSR010C090.Text = "貸出目的"
        Me.chk101MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb096MSR010C090
        '
        Me.cmb096MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb096MSR010C090.DisplayMember = "KEEPLCT_CD"
        Me.cmb096MSR010C090.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb096MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb096MSR010C090.DropDownWidth = 196
        Me.cmb096MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb096MSR010C090.FormattingEnabled = True
        Me.cmb096MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb096MSR010C090.LinkControl = "lbl097MSR010C090"
        Me.cmb096MSR010C090.Location = New System.Drawing.Point(160, 89)
        Me.cmb096MSR010C090.MaxLength = 3
        Me.cmb096MSR010C090.Name = "cmb096MSR010C090"
        Me.cmb096MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb096MSR010C090.TabIndex = 14
        Me.cmb096MSR010C090.ValueMember = "KEEPLCT_CD"
        '
        'lbl097MSR010C090
        '
        Me.lbl097MSR010C090.AutoEllipsis = True
        Me.lbl097MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl097MSR010C090.Location = New System.Drawing.Point(218, 90)
        Me.lbl097MSR010C090.Name = "lbl097MSR010C090"
        Me.lbl097MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl097MSR010C090.TabIndex = 15
        Me.lbl097MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb098MSR010C090
        '
        Me.cmb098MSR010C090.ColWidths = New String() {"0", "4"}
        Me.cmb098MSR010C090.DisplayMember = "NOT_NM"
        Me.cmb098MSR010C090.DisplayMemberEx = "NOT_NM"
        Me.cmb098MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb098MSR010C090.DropDownWidth = 40
        Me.cmb098MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb098MSR010C090.FormattingEnabled = True
        Me.cmb098MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb098MSR010C090.Location = New System.Drawing.Point(391, 89)
        Me.cmb098MSR010C090.MaxLength = 3
        Me.cmb098MSR010C090.Name = "cmb098MSR010C090"
        Me.cmb098MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb098MSR010C090.TabIndex = 16
        Me.cmb098MSR010C090.ValueMember = "NOT_CD"
        '
        'chk095MSR010C090
        '
        Me.chk095MSR010C090.Comment = ""
        Me.chk095MSR010C090.LinkControls = New String() {"cmb096MSR010C090", "cmb098MSR010C090"}
        Me.chk095MSR010C090.Location = New System.Drawing.Point(20, 91)
        Me.chk095MSR010C090.Name = "chk095MSR010C090"
        Me.chk095MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk095MSR010C090.TabIndex = 13
        Me.chk095MSR010C090.Text = "保管場所"
        Me.chk095MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb092MSR010C090
        '
        Me.cmb092MSR010C090.ColWidths = New String() {"2", "20"}
        Me.cmb092MSR010C090.DisplayMember = "MNGSTATUS_CD"
        Me.cmb092MSR010C090.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb092MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb092MSR010C090.DropDownWidth = 188
        Me.cmb092MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb092MSR010C090.FormattingEnabled = True
        Me.cmb092MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb092MSR010C090.LinkControl = "lbl093MSR010C090"
        Me.cmb092MSR010C090.Location = New System.Drawing.Point(160, 62)
        Me.cmb092MSR010C090.MaxLength = 2
        Me.cmb092MSR010C090.Name = "cmb092MSR010C090"
        Me.cmb092MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb092MSR010C090.TabIndex = 10
        Me.cmb092MSR010C090.ValueMember = "MNGSTATUS_CD"
        '
        'lbl093MSR010C090
        '
        Me.lbl093MSR010C090.AutoEllipsis = True
        Me.lbl093MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl093MSR010C090.Location = New System.Drawing.Point(218, 63)
        Me.lbl093MSR010C090.Name = "lbl093MSR010C090"
        Me.lbl093MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl093MSR010C090.TabIndex = 11
        Me.lbl093MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb094MSR010C090
        '
        Me.cmb094MSR010C090.ColWidths = New String() {"0", "4"}
        Me.cmb094MSR010C090.DisplayMember = "NOT_NM"
        Me.cmb094MSR010C090.DisplayMemberEx = "NOT_NM"
        Me.cmb094MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb094MSR010C090.DropDownWidth = 40
        Me.cmb094MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb094MSR010C090.FormattingEnabled = True
        Me.cmb094MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb094MSR010C090.Location = New System.Drawing.Point(391, 62)
        Me.cmb094MSR010C090.MaxLength = 3
        Me.cmb094MSR010C090.Name = "cmb094MSR010C090"
        Me.cmb094MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb094MSR010C090.TabIndex = 12
        Me.cmb094MSR010C090.ValueMember = "NOT_CD"
        '
        'chk091MSR010C090
        '
        Me.chk091MSR010C090.Comment = ""
        Me.chk091MSR010C090.LinkControls = New String() {"cmb092MSR010C090", "cmb094MSR010C090"}
        Me.chk091MSR010C090.Location = New System.Drawing.Point(20, 64)
        Me.chk091MSR010C090.Name = "chk091MSR010C090"
        Me.chk091MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk091MSR010C090.TabIndex = 9
        Me.chk091MSR010C090.Text = "管理状況"
        Me.chk091MSR010C090.UseVisualStyleBackColor = True
        '
        'num090MSR010C090
        '
        Me.num090MSR010C090.CommaFormat = True
        Me.num090MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num090MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num090MSR010C090.Location = New System.Drawing.Point(243, 35)
        Me.num090MSR010C090.Maximum = "999"
        Me.num090MSR010C090.MaxLength = 3
        Me.num090MSR010C090.Minimum = "0"
        Me.num090MSR010C090.Name = "num090MSR010C090"
        Me.num090MSR010C090.Size = New System.Drawing.Size(55, 22)
        Me.num090MSR010C090.TabIndex = 8
        Me.num090MSR010C090.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl089MSR010C090
        '
        Me.lbl089MSR010C090.Location = New System.Drawing.Point(217, 39)
        Me.lbl089MSR010C090.Name = "lbl089MSR010C090"
        Me.lbl089MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl089MSR010C090.TabIndex = 7
        Me.lbl089MSR010C090.Text = "～"
        '
        'num088MSR010C090
        '
        Me.num088MSR010C090.CommaFormat = True
        Me.num088MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num088MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num088MSR010C090.Location = New System.Drawing.Point(160, 35)
        Me.num088MSR010C090.Maximum = "999"
        Me.num088MSR010C090.MaxLength = 3
        Me.num088MSR010C090.Minimum = "0"
        Me.num088MSR010C090.Name = "num088MSR010C090"
        Me.num088MSR010C090.Size = New System.Drawing.Size(55, 22)
        Me.num088MSR010C090.TabIndex = 6
        Me.num088MSR010C090.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk087MSR010C090
        '
        Me.chk087MSR010C090.Comment = ""
        Me.chk087MSR010C090.LinkControls = New String() {"num088MSR010C090", "num090MSR010C090"}
        Me.chk087MSR010C090.Location = New System.Drawing.Point(20, 37)
        Me.chk087MSR010C090.Name = "chk087MSR010C090"
        Me.chk087MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk087MSR010C090.TabIndex = 5
        Me.chk087MSR010C090.Text = "数"
        Me.chk087MSR010C090.UseVisualStyleBackColor = True
        '
        'dte086MSR010C090
        '
        Me.dte086MSR010C090.DateValue = New Date(0)
        Me.dte086MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte086MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte086MSR010C090.Location = New System.Drawing.Point(298, 8)
        Me.dte086MSR010C090.Name = "dte086MSR010C090"
        Me.dte086MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte086MSR010C090.TabIndex = 4
        '
        'dte084MSR010C090
        '
        Me.dte084MSR010C090.DateValue = New Date(0)
        Me.dte084MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte084MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte084MSR010C090.Location = New System.Drawing.Point(160, 8)
        Me.dte084MSR010C090.Name = "dte084MSR010C090"
        Me.dte084MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte084MSR010C090.TabIndex = 2
        Me.dte084MSR010C090.ToDateLinkControl = "dte086MSR010C090"
        '
        'lbl085MSR010C090
        '
        Me.lbl085MSR010C090.Location = New System.Drawing.Point(272, 13)
        Me.lbl085MSR010C090.Name = "lbl085MSR010C090"
        Me.lbl085MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl085MSR010C090.TabIndex = 3
        Me.lbl085MSR010C090.Text = "～"
        '
        'chk083MSR010C090
        '
        Me.chk083MSR010C090.Comment = ""
        Me.chk083MSR010C090.LinkControls = New String() {"dte084MSR010C090", "dte086MSR010C090"}
        Me.chk083MSR010C090.Location = New System.Drawing.Point(20, 10)
        Me.chk083MSR010C090.Name = "chk083MSR010C090"
        Me.chk083MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk083MSR010C090.TabIndex = 1
        Me.chk083MSR010C090.Text = "受領日"
        Me.chk083MSR010C090.UseVisualStyleBackColor = True
        '
        'tpg163MSR010C090
        '
        Me.tpg163MSR010C090.BackColor = System.Drawing.SystemColors.Control
        Me.tpg163MSR010C090.Controls.Add(Me.dte243MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.dte241MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl242MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk240MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lik239MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.txt238MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk237MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.btn234MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl236MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb235MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk233MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.btn230MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl232MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb231MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk229MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.msk228MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.msk226MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl227MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk225MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lik224MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.txt223MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk222MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.btn219MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl221MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb220MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk218MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb216MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl217MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk215MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lik214MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.txt213MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk212MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.btn209MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl211MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb210MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk208MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb206MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl207MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk205MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.dte204MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.dte202MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl203MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk201MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.dte200MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.dte198MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl199MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk197MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.dte196MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.dte194MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl195MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk193MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.dte192MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.dte190MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl191MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk189MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb187MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl188MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk186MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb183MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl184MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb185MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk182MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb177MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl178MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb179MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.chk176MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb173MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.lbl174MSR010C090)
        Me.tpg163MSR010C090.Controls.Add(Me.cmb175MSR010C090)

    End Sub

End Class
