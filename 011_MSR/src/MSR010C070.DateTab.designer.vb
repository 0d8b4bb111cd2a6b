Partial Class MSR010C070
    Inherits MSR.MSR000C030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'tpg093MSR010C070
        '
        Me.tpg093MSR010C070.Location = New System.Drawing.Point(4, 25)
        Me.tpg093MSR010C070.Name = "tpg093MSR010C070"
        Me.tpg093MSR010C070.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg093MSR010C070.Size = New System.Drawing.Size(1132, 411)
        Me.tpg093MSR010C070.TabIndex = 2
        Me.tpg093MSR010C070.Text = "補足２－日付"
        '
        'dte143MSR010C070
        '
        Me.dte143MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte143MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte143MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte143MSR010C070.Location = New System.Drawing.Point(986, 115)
        Me.dte143MSR010C070.Name = "dte143MSR010C070"
        Me.dte143MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte143MSR010C070.TabIndex = 50
        '
        'dte141MSR010C070
        '
        Me.dte141MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte141MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte141MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte141MSR010C070.Location = New System.Drawing.Point(848, 115)
        Me.dte141MSR010C070.Name = "dte141MSR010C070"
        Me.dte141MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte141MSR010C070.TabIndex = 48
        Me.dte141MSR010C070.ToDateLinkControl = "dte143MSR010C070"
        '
        'lbl142MSR010C070
        '
        Me.lbl142MSR010C070.Location = New System.Drawing.Point(960, 118)
        Me.lbl142MSR010C070.Name = "lbl142MSR010C070"
        Me.lbl142MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl142MSR010C070.TabIndex = 49
        Me.lbl142MSR010C070.Text = "～"
        '
        'cmb140MSR010C070
        '
        Me.cmb140MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb140MSR010C070.Comment = ""
        Me.cmb140MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb140MSR010C070.DisplayMemberEx = ""
        Me.cmb140MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb140MSR010C070.DropDownWidth = 241
        Me.cmb140MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb140MSR010C070.FormattingEnabled = True
        Me.cmb140MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb140MSR010C070.LinkControl = ""
        Me.cmb140MSR010C070.Location = New System.Drawing.Point(583, 116)
        Me.cmb140MSR010C070.MaxLength = 30
        Me.cmb140MSR010C070.Name = "cmb140MSR010C070"
        Me.cmb140MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb140MSR010C070.TabIndex = 47
        Me.cmb140MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk139MSR010C070
        '
        Me.chk139MSR010C070.Comment = ""
        Me.chk139MSR010C070.LinkControls = New String() {"cmb140MSR010C070", "dte141MSR010C070", "dte143MSR010C070"}
        Me.chk139MSR010C070.Location = New System.Drawing.Point(566, 118)
        Me.chk139MSR010C070.Name = "chk139MSR010C070"
        Me.chk139MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk139MSR010C070.TabIndex = 46
        Me.chk139MSR010C070.UseVisualStyleBackColor = True
        '
        'dte138MSR010C070
        '
        Me.dte138MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte138MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte138MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte138MSR010C070.Location = New System.Drawing.Point(986, 88)
        Me.dte138MSR010C070.Name = "dte138MSR010C070"
        Me.dte138MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte138MSR010C070.TabIndex = 45
        '
        'dte136MSR010C070
        '
        Me.dte136MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte136MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte136MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte136MSR010C070.Location = New System.Drawing.Point(848, 88)
        Me.dte136MSR010C070.Name = "dte136MSR010C070"
        Me.dte136MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte136MSR010C070.TabIndex = 43
        Me.dte136MSR010C070.ToDateLinkControl = "dte138MSR010C070"
        '
        'lbl137MSR010C070
        '
        Me.lbl137MSR010C070.Location = New System.Drawing.Point(960, 91)
        Me.lbl137MSR010C070.Name = "lbl137MSR010C070"
        Me.lbl137MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl137MSR010C070.TabIndex = 44
        Me.lbl137MSR010C070.Text = "～"
        '
        'cmb135MSR010C070
        '
        Me.cmb135MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb135MSR010C070.Comment = ""
        Me.cmb135MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb135MSR010C070.DisplayMemberEx = ""
        Me.cmb135MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb135MSR010C070.DropDownWidth = 241
        Me.cmb135MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb135MSR010C070.FormattingEnabled = True
        Me.cmb135MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb135MSR010C070.LinkControl = ""
        Me.cmb135MSR010C070.Location = New System.Drawing.Point(583, 89)
        Me.cmb135MSR010C070.MaxLength = 30
        Me.cmb135MSR010C070.Name = "cmb135MSR010C070"
        Me.cmb135MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb135MSR010C070.TabIndex = 42
        Me.cmb135MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk134MSR010C070
        '
        Me.chk134MSR010C070.Comment = ""
        Me.chk134MSR010C070.LinkControls = New String() {"cmb135MSR010C070", "dte136MSR010C070", "dte138MSR010C070"}
        Me.chk134MSR010C070.Location = New System.Drawing.Point(566, 91)
        Me.chk134MSR010C070.Name = "chk134MSR010C070"
        Me.chk134MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk134MSR010C070.TabIndex = 41
        Me.chk134MSR010C070.UseVisualStyleBackColor = True
        '
        'dte133MSR010C070
        '
        Me.dte133MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte133MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte133MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte133MSR010C070.Location = New System.Drawing.Point(986, 61)
        Me.dte133MSR010C070.Name = "dte133MSR010C070"
        Me.dte133MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte133MSR010C070.TabIndex = 40
        '
        'dte131MSR010C070
        '
        Me.dte131MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte131MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte131MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte131MSR010C070.Location = New System.Drawing.Point(848, 61)
        Me.dte131MSR010C070.Name = "dte131MSR010C070"
        Me.dte131MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte131MSR010C070.TabIndex = 38
        Me.dte131MSR010C070.ToDateLinkControl = "dte133MSR010C070"
        '
        'lbl132MSR010C070
        '
        Me.lbl132MSR010C070.Location = New System.Drawing.Point(960, 64)
        Me.lbl132MSR010C070.Name = "lbl132MSR010C070"
        Me.lbl132MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl132MSR010C070.TabIndex = 39
        Me.lbl132MSR010C070.Text = "～"
        '
        'cmb130MSR010C070
        '
        Me.cmb130MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb130MSR010C070.Comment = ""
        Me.cmb130MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb130MSR010C070.DisplayMemberEx = ""
        Me.cmb130MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb130MSR010C070.DropDownWidth = 241
        Me.cmb130MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb130MSR010C070.FormattingEnabled = True
        Me.cmb130MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb130MSR010C070.LinkControl = ""
        Me.cmb130MSR010C070.Location = New System.Drawing.Point(583, 62)
        Me.cmb130MSR010C070.MaxLength = 30
        Me.cmb130MSR010C070.Name = "cmb130MSR010C070"
        Me.cmb130MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb130MSR010C070.TabIndex = 37
        Me.cmb130MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk129MSR010C070
        '
        Me.chk129MSR010C070.Comment = ""
        Me.chk129MSR010C070.LinkControls = New String() {"cmb130MSR010C070", "dte131MSR010C070", "dte133MSR010C070"}
        Me.chk129MSR010C070.Location = New System.Drawing.Point(566, 64)
        Me.chk129MSR010C070.Name = "chk129MSR010C070"
        Me.chk129MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk129MSR010C070.TabIndex = 36
        Me.chk129MSR010C070.UseVisualStyleBackColor = True
        '
        'dte128MSR010C070
        '
        Me.dte128MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte128MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte128MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte128MSR010C070.Location = New System.Drawing.Point(986, 34)
        Me.dte128MSR010C070.Name = "dte128MSR010C070"
        Me.dte128MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte128MSR010C070.TabIndex = 35
        '
        'dte126MSR010C070
        '
        Me.dte126MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte126MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte126MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte126MSR010C070.Location = New System.Drawing.Point(848, 34)
        Me.dte126MSR010C070.Name = "dte126MSR010C070"
        Me.dte126MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte126MSR010C070.TabIndex = 33
        Me.dte126MSR010C070.ToDateLinkControl = "dte128MSR010C070"
        '
        'lbl127MSR010C070
        '
        Me.lbl127MSR010C070.Location = New System.Drawing.Point(960, 37)
        Me.lbl127MSR010C070.Name = "lbl127MSR010C070"
        Me.lbl127MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl127MSR010C070.TabIndex = 34
        Me.lbl127MSR010C070.Text = "～"
        '
        'cmb125MSR010C070
        '
        Me.cmb125MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb125MSR010C070.Comment = ""
        Me.cmb125MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb125MSR010C070.DisplayMemberEx = ""
        Me.cmb125MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb125MSR010C070.DropDownWidth = 241
        Me.cmb125MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb125MSR010C070.FormattingEnabled = True
        Me.cmb125MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb125MSR010C070.LinkControl = ""
        Me.cmb125MSR010C070.Location = New System.Drawing.Point(583, 35)
        Me.cmb125MSR010C070.MaxLength = 30
        Me.cmb125MSR010C070.Name = "cmb125MSR010C070"
        Me.cmb125MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb125MSR010C070.TabIndex = 32
        Me.cmb125MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk124MSR010C070
        '
        Me.chk124MSR010C070.Comment = ""
        Me.chk124MSR010C070.LinkControls = New String() {"cmb125MSR010C070", "dte126MSR010C070", "dte128MSR010C070"}
        Me.chk124MSR010C070.Location = New System.Drawing.Point(566, 37)
        Me.chk124MSR010C070.Name = "chk124MSR010C070"
        Me.chk124MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk124MSR010C070.TabIndex = 31
        Me.chk124MSR010C070.UseVisualStyleBackColor = True
        '
        'dte123MSR010C070
        '
        Me.dte123MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte123MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte123MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte123MSR010C070.Location = New System.Drawing.Point(986, 7)
        Me.dte123MSR010C070.Name = "dte123MSR010C070"
        Me.dte123MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte123MSR010C070.TabIndex = 30
        '
        'dte121MSR010C070
        '
        Me.dte121MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte121MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte121MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte121MSR010C070.Location = New System.Drawing.Point(848, 7)
        Me.dte121MSR010C070.Name = "dte121MSR010C070"
        Me.dte121MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte121MSR010C070.TabIndex = 28
        Me.dte121MSR010C070.ToDateLinkControl = "dte123MSR010C070"
        '
        'lbl122MSR010C070
        '
        Me.lbl122MSR010C070.Location = New System.Drawing.Point(960, 9)
        Me.lbl122MSR010C070.Name = "lbl122MSR010C070"
        Me.lbl122MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl122MSR010C070.TabIndex = 29
        Me.lbl122MSR010C070.Text = "～"
        '
        'cmb120MSR010C070
        '
        Me.cmb120MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb120MSR010C070.Comment = ""
        Me.cmb120MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb120MSR010C070.DisplayMemberEx = ""
        Me.cmb120MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb120MSR010C070.DropDownWidth = 241
        Me.cmb120MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb120MSR010C070.FormattingEnabled = True
        Me.cmb120MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb120MSR010C070.LinkControl = ""
        Me.cmb120MSR010C070.Location = New System.Drawing.Point(583, 8)
        Me.cmb120MSR010C070.MaxLength = 30
        Me.cmb120MSR010C070.Name = "cmb120MSR010C070"
        Me.cmb120MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb120MSR010C070.TabIndex = 27
        Me.cmb120MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk119MSR010C070
        '
        Me.chk119MSR010C070.Comment = ""
        Me.chk119MSR010C070.LinkControls = New String() {"cmb120MSR010C070", "dte121MSR010C070", "dte123MSR010C070"}
        Me.chk119MSR010C070.Location = New System.Drawing.Point(566, 10)
        Me.chk119MSR010C070.Name = "chk119MSR010C070"
        Me.chk119MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk119MSR010C070.TabIndex = 26
        Me.chk119MSR010C070.UseVisualStyleBackColor = True
        '
        'dte118MSR010C070
        '
        Me.dte118MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte118MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte118MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte118MSR010C070.Location = New System.Drawing.Point(440, 115)
        Me.dte118MSR010C070.Name = "dte118MSR010C070"
        Me.dte118MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte118MSR010C070.TabIndex = 25
        '
        'dte116MSR010C070
        '
        Me.dte116MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte116MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte116MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte116MSR010C070.Location = New System.Drawing.Point(302, 115)
        Me.dte116MSR010C070.Name = "dte116MSR010C070"
        Me.dte116MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte116MSR010C070.TabIndex = 23
        Me.dte116MSR010C070.ToDateLinkControl = "dte118MSR010C070"
        '
        'lbl117MSR010C070
        '
        Me.lbl117MSR010C070.Location = New System.Drawing.Point(414, 118)
        Me.lbl117MSR010C070.Name = "lbl117MSR010C070"
        Me.lbl117MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl117MSR010C070.TabIndex = 24
        Me.lbl117MSR010C070.Text = "～"
        '
        'cmb115MSR010C070
        '
        Me.cmb115MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb115MSR010C070.Comment = ""
        Me.cmb115MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb115MSR010C070.DisplayMemberEx = ""
        Me.cmb115MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb115MSR010C070.DropDownWidth = 241
        Me.cmb115MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb115MSR010C070.FormattingEnabled = True
        Me.cmb115MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb115MSR010C070.LinkControl = ""
        Me.cmb115MSR010C070.Location = New System.Drawing.Point(37, 116)
        Me.cmb115MSR010C070.MaxLength = 30
        Me.cmb115MSR010C070.Name = "cmb115MSR010C070"
        Me.cmb115MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb115MSR010C070.TabIndex = 22
        Me.cmb115MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk114MSR010C070
        '
        Me.chk114MSR010C070.Comment = ""
        Me.chk114MSR010C070.LinkControls = New String() {"cmb115MSR010C070", "dte116MSR010C070", "dte118MSR010C070"}
        Me.chk114MSR010C070.Location = New System.Drawing.Point(20, 118)
        Me.chk114MSR010C070.Name = "chk114MSR010C070"
        Me.chk114MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk114MSR010C070.TabIndex = 21
        Me.chk114MSR010C070.UseVisualStyleBackColor = True
        '
        'dte113MSR010C070
        '
        Me.dte113MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte113MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte113MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte113MSR010C070.Location = New System.Drawing.Point(440, 88)
        Me.dte113MSR010C070.Name = "dte113MSR010C070"
        Me.dte113MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte113MSR010C070.TabIndex = 20
        '
        'dte111MSR010C070
        '
        Me.dte111MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte111MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte111MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte111MSR010C070.Location = New System.Drawing.Point(302, 88)
        Me.dte111MSR010C070.Name = "dte111MSR010C070"
        Me.dte111MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte111MSR010C070.TabIndex = 18
        Me.dte111MSR010C070.ToDateLinkControl = "dte113MSR010C070"
        '
        'lbl112MSR010C070
        '
        Me.lbl112MSR010C070.Location = New System.Drawing.Point(414, 91)
        Me.lbl112MSR010C070.Name = "lbl112MSR010C070"
        Me.lbl112MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl112MSR010C070.TabIndex = 19
        Me.lbl112MSR010C070.Text = "～"
        '
        'cmb110MSR010C070
        '
        Me.cmb110MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb110MSR010C070.Comment = ""
        Me.cmb110MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb110MSR010C070.DisplayMemberEx = ""
        Me.cmb110MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb110MSR010C070.DropDownWidth = 241
        Me.cmb110MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb110MSR010C070.FormattingEnabled = True
        Me.cmb110MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb110MSR010C070.LinkControl = ""
        Me.cmb110MSR010C070.Location = New System.Drawing.Point(37, 89)
        Me.cmb110MSR010C070.MaxLength = 30
        Me.cmb110MSR010C070.Name = "cmb110MSR010C070"
        Me.cmb110MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb110MSR010C070.TabIndex = 17
        Me.cmb110MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk109MSR010C070
        '
        Me.chk109MSR010C070.Comment = ""
        Me.chk109MSR010C070.LinkControls = New String() {"cmb110MSR010C070", "dte111MSR010C070", "dte113MSR010C070"}
        Me.chk109MSR010C070.Location = New System.Drawing.Point(20, 91)
        Me.chk109MSR010C070.Name = "chk109MSR010C070"
        Me.chk109MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk109MSR010C070.TabIndex = 16
        Me.chk109MSR010C070.UseVisualStyleBackColor = True
        '
        'dte108MSR010C070
        '
        Me.dte108MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte108MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte108MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte108MSR010C070.Location = New System.Drawing.Point(440, 61)
        Me.dte108MSR010C070.Name = "dte108MSR010C070"
        Me.dte108MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte108MSR010C070.TabIndex = 15
        '
        'dte106MSR010C070
        '
        Me.dte106MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte106MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte106MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte106MSR010C070.Location = New System.Drawing.Point(302, 61)
        Me.dte106MSR010C070.Name = "dte106MSR010C070"
        Me.dte106MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte106MSR010C070.TabIndex = 13
        Me.dte106MSR010C070.ToDateLinkControl = "dte108MSR010C070"
        '
        'lbl107MSR010C070
        '
        Me.lbl107MSR010C070.Location = New System.Drawing.Point(414, 64)
        Me.lbl107MSR010C070.Name = "lbl107MSR010C070"
        Me.lbl107MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl107MSR010C070.TabIndex = 14
        Me.lbl107MSR010C070.Text = "～"
        '
        'cmb105MSR010C070
        '
        Me.cmb105MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb105MSR010C070.Comment = ""
        Me.cmb105MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb105MSR010C070.DisplayMemberEx = ""
        Me.cmb105MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb105MSR010C070.DropDownWidth = 241
        Me.cmb105MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb105MSR010C070.FormattingEnabled = True
        Me.cmb105MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb105MSR010C070.LinkControl = ""
        Me.cmb105MSR010C070.Location = New System.Drawing.Point(37, 62)
        Me.cmb105MSR010C070.MaxLength = 30
        Me.cmb105MSR010C070.Name = "cmb105MSR010C070"
        Me.cmb105MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb105MSR010C070.TabIndex = 12
        Me.cmb105MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk104MSR010C070
        '
        Me.chk104MSR010C070.Comment = ""
        Me.chk104MSR010C070.LinkControls = New String() {"cmb105MSR010C070", "dte106MSR010C070", "dte108MSR010C070"}
        Me.chk104MSR010C070.Location = New System.Drawing.Point(20, 64)
        Me.chk104MSR010C070.Name = "chk104MSR010C070"
        Me.chk104MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk104MSR010C070.TabIndex = 11
        Me.chk104MSR010C070.UseVisualStyleBackColor = True
        '
        'dte103MSR010C070
        '
        Me.dte103MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte103MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte103MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte103MSR010C070.Location = New System.Drawing.Point(440, 34)
        Me.dte103MSR010C070.Name = "dte103MSR010C070"
        Me.dte103MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte103MSR010C070.TabIndex = 10
        '
        'dte101MSR010C070
        '
        Me.dte101MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte101MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte101MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte101MSR010C070.Location = New System.Drawing.Point(302, 34)
        Me.dte101MSR010C070.Name = "dte101MSR010C070"
        Me.dte101MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte101MSR010C070.TabIndex = 8
        Me.dte101MSR010C070.ToDateLinkControl = "dte103MSR010C070"
        '
        'lbl102MSR010C070
        '
        Me.lbl102MSR010C070.Location = New System.Drawing.Point(414, 37)
        Me.lbl102MSR010C070.Name = "lbl102MSR010C070"
        Me.lbl102MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl102MSR010C070.TabIndex = 9
        Me.lbl102MSR010C070.Text = "～"
        '
        'cmb100MSR010C070
        '
        Me.cmb100MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb100MSR010C070.Comment = ""
        Me.cmb100MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb100MSR010C070.DisplayMemberEx = ""
        Me.cmb100MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb100MSR010C070.DropDownWidth = 241
        Me.cmb100MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb100MSR010C070.FormattingEnabled = True
        Me.cmb100MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb100MSR010C070.LinkControl = ""
        Me.cmb100MSR010C070.Location = New System.Drawing.Point(37, 35)
        Me.cmb100MSR010C070.MaxLength = 30
        Me.cmb100MSR010C070.Name = "cmb100MSR010C070"
        Me.cmb100MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb100MSR010C070.TabIndex = 7
        Me.cmb100MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk099MSR010C070
        '
        Me.chk099MSR010C070.Comment = ""
        Me.chk099MSR010C070.LinkControls = New String() {"cmb100MSR010C070", "dte101MSR010C070", "dte103MSR010C070"}
        Me.chk099MSR010C070.Location = New System.Drawing.Point(20, 37)
        Me.chk099MSR010C070.Name = "chk099MSR010C070"
        Me.chk099MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk099MSR010C070.TabIndex = 6
        Me.chk099MSR010C070.UseVisualStyleBackColor = True
        '
        'dte098MSR010C070
        '
        Me.dte098MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte098MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte098MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte098MSR010C070.Location = New System.Drawing.Point(440, 7)
        Me.dte098MSR010C070.Name = "dte098MSR010C070"
        Me.dte098MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte098MSR010C070.TabIndex = 5
        '
        'dte096MSR010C070
        '
        Me.dte096MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte096MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte096MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte096MSR010C070.Location = New System.Drawing.Point(302, 7)
        Me.dte096MSR010C070.Name = "dte096MSR010C070"
        Me.dte096MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte096MSR010C070.TabIndex = 3
        Me.dte096MSR010C070.ToDateLinkControl = "dte098MSR010C070"
        '
        'lbl097MSR010C070
        '
        Me.lbl097MSR010C070.Location = New System.Drawing.Point(414, 10)
        Me.lbl097MSR010C070.Name = "lbl097MSR010C070"
        Me.lbl097MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl097MSR010C070.TabIndex = 4
        Me.lbl097MSR010C070.Text = "～"
        '
        'cmb095MSR010C070
        '
        Me.cmb095MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb095MSR010C070.Comment = ""
        Me.cmb095MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb095MSR010C070.DisplayMemberEx = ""
        Me.cmb095MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb095MSR010C070.DropDownWidth = 241
        Me.cmb095MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb095MSR010C070.FormattingEnabled = True
        Me.cmb095MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb095MSR010C070.LinkControl = ""
        Me.cmb095MSR010C070.Location = New System.Drawing.Point(37, 8)
        Me.cmb095MSR010C070.MaxLength = 30
        Me.cmb095MSR010C070.Name = "cmb095MSR010C070"
        Me.cmb095MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb095MSR010C070.TabIndex = 2
        Me.cmb095MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk094MSR010C070
        '
        Me.chk094MSR010C070.Comment = ""
        Me.chk094MSR010C070.LinkControls = New String() {"cmb095MSR010C070", "dte096MSR010C070", "dte098MSR010C070"}
        Me.chk094MSR010C070.Location = New System.Drawing.Point(20, 10)
        Me.chk094MSR010C070.Name = "chk094MSR010C070"
        Me.chk094MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk094MSR010C070.TabIndex = 1
        Me.chk094MSR010C070.UseVisualStyleBackColor = True
        '
        'tpg144MSR010C070
        '
        Me.tpg144MSR010C070.BackColor = System.Drawing.SystemColors.Control
        Me.tpg144MSR010C070.Controls.Add(Me.dte178MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.dte176MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.lbl177MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk175MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb174MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb173MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk172MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb171MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb170MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk169MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb168MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb167MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk166MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb165MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb164MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk163MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb162MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb161MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk160MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb159MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb158MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk157MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb156MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb155MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk154MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb153MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb152MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk151MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb150MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb149MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk148MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb147MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.cmb146MSR010C070)
        Me.tpg144MSR010C070.Controls.Add(Me.chk145MSR010C070)
        Me.tpg144MSR010C070.Location = New System.Drawing.Point(4, 25)
        Me.tpg144MSR010C070.Name = "tpg144MSR010C070"
        Me.tpg144MSR010C070.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg144MSR010C070.Size = New System.Drawing.Size(1132, 411)
        Me.tpg144MSR010C070.TabIndex = 3
        Me.tpg144MSR010C070.Text = "補足２－選択"
        '
        'dte178MSR010C070
        '
        Me.dte178MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte178MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte178MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte178MSR010C070.Location = New System.Drawing.Point(844, 278)
        Me.dte178MSR010C070.Name = "dte178MSR010C070"
        Me.dte178MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte178MSR010C070.TabIndex = 34
        '
        'dte176MSR010C070
        '
        Me.dte176MSR010C070.DateValue = New Date(CType(0, Long))
        Me.dte176MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte176MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte176MSR010C070.Location = New System.Drawing.Point(706, 278)
        Me.dte176MSR010C070.Name = "dte176MSR010C070"
        Me.dte176MSR010C070.Size = New System.Drawing.Size(111, 24)
        Me.dte176MSR010C070.TabIndex = 32
        Me.dte176MSR010C070.ToDateLinkControl = "dte178MSR010C070"
        '
        'lbl177MSR010C070
        '
        Me.lbl177MSR010C070.Location = New System.Drawing.Point(818, 283)
        Me.lbl177MSR010C070.Name = "lbl177MSR010C070"
        Me.lbl177MSR010C070.Size = New System.Drawing.Size(23, 15)
        Me.lbl177MSR010C070.TabIndex = 33
        Me.lbl177MSR010C070.Text = "～"
        '
        'chk175MSR010C070
        '
        Me.chk175MSR010C070.Comment = "最終更新日"
        Me.chk175MSR010C070.LinkControls = New String() {"dte176MSR010C070", "dte178MSR010C070"}
        Me.chk175MSR010C070.Location = New System.Drawing.Point(566, 280)
        Me.chk175MSR010C070.Name = "chk175MSR010C070"
        Me.chk175MSR010C070.Size = New System.Drawing.Size(140, 19)
        Me.chk175MSR010C070.TabIndex = 31
        Me.chk175MSR010C070.Text = "最終更新日"
        Me.chk175MSR010C070.UseVisualStyleBackColor = True
        '
        'cmb174MSR010C070
        '
        Me.cmb174MSR010C070.ColWidths = New String() {"0", "0", "20"}
        Me.cmb174MSR010C070.Comment = ""
        Me.cmb174MSR010C070.DisplayMember = "CNT_NM"
        Me.cmb174MSR010C070.DisplayMemberEx = ""
        Me.cmb174MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb174MSR010C070.DropDownWidth = 164
        Me.cmb174MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb174MSR010C070.FormattingEnabled = True
        Me.cmb174MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb174MSR010C070.LinkControl = ""
        Me.cmb174MSR010C070.Location = New System.Drawing.Point(848, 116)
        Me.cmb174MSR010C070.MaxLength = 2
        Me.cmb174MSR010C070.Name = "cmb174MSR010C070"
        Me.cmb174MSR010C070.Size = New System.Drawing.Size(185, 23)
        Me.cmb174MSR010C070.TabIndex = 30
        Me.cmb174MSR010C070.ValueMember = "CNT_CD"
        '
        'cmb173MSR010C070
        '
        Me.cmb173MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb173MSR010C070.Comment = ""
        Me.cmb173MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb173MSR010C070.DisplayMemberEx = ""
        Me.cmb173MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb173MSR010C070.DropDownWidth = 241
        Me.cmb173MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb173MSR010C070.FormattingEnabled = True
        Me.cmb173MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb173MSR010C070.LinkControl = "ITEM_NM"
        Me.cmb173MSR010C070.Location = New System.Drawing.Point(583, 116)
        Me.cmb173MSR010C070.MaxLength = 30
        Me.cmb173MSR010C070.Name = "cmb173MSR010C070"
        Me.cmb173MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb173MSR010C070.TabIndex = 29
        Me.cmb173MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk172MSR010C070
        '
        Me.chk172MSR010C070.Comment = ""
        Me.chk172MSR010C070.LinkControls = New String() {"cmb173MSR010C070", "cmb174MSR010C070"}
        Me.chk172MSR010C070.Location = New System.Drawing.Point(566, 118)
        Me.chk172MSR010C070.Name = "chk172MSR010C070"
        Me.chk172MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk172MSR010C070.TabIndex = 28
        Me.chk172MSR010C070.UseVisualStyleBackColor = True
        '
        'cmb171MSR010C070
        '
        Me.cmb171MSR010C070.ColWidths = New String() {"0", "0", "20"}
        Me.cmb171MSR010C070.Comment = ""
        Me.cmb171MSR010C070.DisplayMember = "CNT_NM"
        Me.cmb171MSR010C070.DisplayMemberEx = ""
        Me.cmb171MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb171MSR010C070.DropDownWidth = 164
    End Sub

End Class
