Partial Class MSR010C090
    Inherits MSR.MSR000C030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'chk039MSR010C090
        '
        Me.chk039MSR010C090.Location = New System.Drawing.Point(20, 280)
        Me.chk039MSR010C090.Name = "chk039MSR010C090"
        Me.chk039MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk039MSR010C090.TabIndex = 36
        Me.chk039MSR010C090.Text = "返却日"
        Me.chk039MSR010C090.UseVisualStyleBackColor = True
        '
        'dte038MSR010C090
        '
        Me.dte038MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte038MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte038MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte038MSR010C090.Location = New System.Drawing.Point(298, 251)
        Me.dte038MSR010C090.Name = "dte038MSR010C090"
        Me.dte038MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte038MSR010C090.TabIndex = 35
        '
        'dte036MSR010C090
        '
        Me.dte036MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte036MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte036MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte036MSR010C090.Location = New System.Drawing.Point(160, 251)
        Me.dte036MSR010C090.Name = "dte036MSR010C090"
        Me.dte036MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte036MSR010C090.TabIndex = 33
        Me.dte036MSR010C090.ToDateLinkControl = "dte038MSR010C090"
        '
        'lbl037MSR010C090
        '
        Me.lbl037MSR010C090.AutoSize = True
        Me.lbl037MSR010C090.Location = New System.Drawing.Point(272, 256)
        Me.lbl037MSR010C090.Name = "lbl037MSR010C090"
        Me.lbl037MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl037MSR010C090.TabIndex = 34
        Me.lbl037MSR010C090.Text = "～"
        '
        'chk035MSR010C090
        '
        Me.chk035MSR010C090.Comment = ""
        Me.chk035MSR010C090.LinkControls = New String() {"dte036MSR010C090", "dte038MSR010C090"}
        Me.chk035MSR010C090.Location = New System.Drawing.Point(20, 253)
        Me.chk035MSR010C090.Name = "chk035MSR010C090"
        Me.chk035MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk035MSR010C090.TabIndex = 32
        Me.chk035MSR010C090.Text = "返却督促日"
        Me.chk035MSR010C090.UseVisualStyleBackColor = True
        '
        'dte034MSR010C090
        '
        Me.dte034MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte034MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte034MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte034MSR010C090.Location = New System.Drawing.Point(298, 224)
        Me.dte034MSR010C090.Name = "dte034MSR010C090"
        Me.dte034MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte034MSR010C090.TabIndex = 31
        '
        'dte032MSR010C090
        '
        Me.dte032MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte032MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte032MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte032MSR010C090.Location = New System.Drawing.Point(160, 224)
        Me.dte032MSR010C090.Name = "dte032MSR010C090"
        Me.dte032MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte032MSR010C090.TabIndex = 29
        Me.dte032MSR010C090.ToDateLinkControl = "dte034MSR010C090"
        '
        'lbl033MSR010C090
        '
        Me.lbl033MSR010C090.AutoSize = True
        Me.lbl033MSR010C090.Location = New System.Drawing.Point(272, 229)
        Me.lbl033MSR010C090.Name = "lbl033MSR010C090"
        Me.lbl033MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl033MSR010C090.TabIndex = 30
        Me.lbl033MSR010C090.Text = "～"
        '
        'chk031MSR010C090
        '
        Me.chk031MSR010C090.Comment = ""
        Me.chk031MSR010C090.LinkControls = New String() {"dte032MSR010C090", "dte034MSR010C090"}
        Me.chk031MSR010C090.Location = New System.Drawing.Point(20, 226)
        Me.chk031MSR010C090.Name = "chk031MSR010C090"
        Me.chk031MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk031MSR010C090.TabIndex = 28
        Me.chk031MSR010C090.Text = "返却予定日"
        Me.chk031MSR010C090.UseVisualStyleBackColor = True
        '
        'dte030MSR010C090
        '
        Me.dte030MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte030MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte030MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte030MSR010C090.Location = New System.Drawing.Point(298, 197)
        Me.dte030MSR010C090.Name = "dte030MSR010C090"
        Me.dte030MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte030MSR010C090.TabIndex = 27
        '
        'dte028MSR010C090
        '
        Me.dte028MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte028MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte028MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte028MSR010C090.Location = New System.Drawing.Point(160, 197)
        Me.dte028MSR010C090.Name = "dte028MSR010C090"
        Me.dte028MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte028MSR010C090.TabIndex = 25
        Me.dte028MSR010C090.ToDateLinkControl = "dte030MSR010C090"
        '
        'lbl029MSR010C090
        '
        Me.lbl029MSR010C090.AutoSize = True
        Me.lbl029MSR010C090.Location = New System.Drawing.Point(272, 202)
        Me.lbl029MSR010C090.Name = "lbl029MSR010C090"
        Me.lbl029MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl029MSR010C090.TabIndex = 26
        Me.lbl029MSR010C090.Text = "～"
        '
        'chk027MSR010C090
        '
        Me.chk027MSR010C090.Comment = ""
        Me.chk027MSR010C090.LinkControls = New String() {"dte028MSR010C090", "dte030MSR010C090"}
        Me.chk027MSR010C090.Location = New System.Drawing.Point(20, 199)
        Me.chk027MSR010C090.Name = "chk027MSR010C090"
        Me.chk027MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk027MSR010C090.TabIndex = 24
        Me.chk027MSR010C090.Text = "貸出日"
        Me.chk027MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb025MSR010C090
        '
        Me.cmb025MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb025MSR010C090.DisplayMember = "LCT_CD"
        Me.cmb025MSR010C090.DisplayMemberEx = "LCT_NM"
        Me.cmb025MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb025MSR010C090.DropDownWidth = 196
        Me.cmb025MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb025MSR010C090.FormattingEnabled = True
        Me.cmb025MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb025MSR010C090.LinkControl = "lbl026MSR010C090"
        Me.cmb025MSR010C090.Location = New System.Drawing.Point(160, 170)
        Me.cmb025MSR010C090.MaxLength = 3
        Me.cmb025MSR010C090.Name = "cmb025MSR010C090"
        Me.cmb025MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb025MSR010C090.TabIndex = 22
        Me.cmb025MSR010C090.ValueMember = "LCT_CD"
        '
        'lbl026MSR010C090
        '
        Me.lbl026MSR010C090.AutoEllipsis = True
        Me.lbl026MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl026MSR010C090.Location = New System.Drawing.Point(218, 171)
        Me.lbl026MSR010C090.Name = "lbl026MSR010C090"
        Me.lbl026MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl026MSR010C090.TabIndex = 23
        Me.lbl026MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk024MSR010C090
        '
        Me.chk024MSR010C090.Comment = ""
        Me.chk024MSR010C090.LinkControls = New String() {"cmb025MSR010C090"}
        Me.chk024MSR010C090.Location = New System.Drawing.Point(20, 172)
        Me.chk024MSR010C090.Name = "chk024MSR010C090"
        Me.chk024MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk024MSR010C090.TabIndex = 21
        Me.chk024MSR010C090.Text = "貸出場所"
        Me.chk024MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb021MSR010C090
        '
        Me.cmb021MSR010C090.ColWidths = New String() {"2", "20"}
        Me.cmb021MSR010C090.DisplayMember = "LENDAIM_CD"
        Me.cmb021MSR010C090.DisplayMemberEx = "LENDAIM_NM"
        Me.cmb021MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb021MSR010C090.DropDownWidth = 188
        Me.cmb021MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb021MSR010C090.FormattingEnabled = True
        Me.cmb021MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb021MSR010C090.LinkControl = "lbl022MSR010C090"
        Me.cmb021MSR010C090.Location = New System.Drawing.Point(160, 143)
        Me.cmb021MSR010C090.MaxLength = 2
        Me.cmb021MSR010C090.Name = "cmb021MSR010C090"
        Me.cmb021MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb021MSR010C090.TabIndex = 18
        Me.cmb021MSR010C090.ValueMember = "LENDAIM_CD"
        '
        'lbl022MSR010C090
        '
        Me.lbl022MSR010C090.AutoEllipsis = True
        Me.lbl022MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022MSR010C090.Location = New System.Drawing.Point(218, 144)
        Me.lbl022MSR010C090.Name = "lbl022MSR010C090"
        Me.lbl022MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl022MSR010C090.TabIndex = 19
        Me.lbl022MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb023MSR010C090
        '
        Me.cmb023MSR010C090.ColWidths = New String() {"0", "4"}
        Me.cmb023MSR010C090.DisplayMember = "NOT_NM"
        Me.cmb023MSR010C090.DisplayMemberEx = "NOT_NM"
        Me.cmb023MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023MSR010C090.DropDownWidth = 40
        Me.cmb023MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb023MSR010C090.FormattingEnabled = True
        Me.cmb023MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb023MSR010C090.Location = New System.Drawing.Point(391, 143)
        Me.cmb023MSR010C090.MaxLength = 3
        Me.cmb023MSR010C090.Name = "cmb023MSR010C090"
        Me.cmb023MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb023MSR010C090.TabIndex = 20
        Me.cmb023MSR010C090.ValueMember = "NOT_CD"
        '
        'chk020MSR010C090
        '
        Me.chk020MSR010C090.Comment = ""
        Me.chk020MSR010C090.LinkControls = New String() {"cmb021MSR010C090", "cmb023MSR010C090"}
        Me.chk020MSR010C090.Location = New System.Drawing.Point(20, 145)
        Me.chk020MSR010C090.Name = "chk020MSR010C090"
        Me.chk020MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk020MSR010C090.TabIndex = 17
        Me.chk020MSR010C090.Text = "貸出目的"
        Me.chk020MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb015MSR010C090
        '
        Me.cmb015MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb015MSR010C090.DisplayMember = "KEEPLCT_CD"
        Me.cmb015MSR010C090.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb015MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb015MSR010C090.DropDownWidth = 196
        Me.cmb015MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb015MSR010C090.FormattingEnabled = True
        Me.cmb015MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb015MSR010C090.LinkControl = "lbl016MSR010C090"
        Me.cmb015MSR010C090.Location = New System.Drawing.Point(160, 89)
        Me.cmb015MSR010C090.MaxLength = 3
        Me.cmb015MSR010C090.Name = "cmb015MSR010C090"
        Me.cmb015MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb015MSR010C090.TabIndex = 14
        Me.cmb015MSR010C090.ValueMember = "KEEPLCT_CD"
        '
        'lbl016MSR010C090
        '
        Me.lbl016MSR010C090.AutoEllipsis = True
        Me.lbl016MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MSR010C090.Location = New System.Drawing.Point(218, 90)
        Me.lbl016MSR010C090.Name = "lbl016MSR010C090"
        Me.lbl016MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl016MSR010C090.TabIndex = 15
        Me.lbl016MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb017MSR010C090
        '
        Me.cmb017MSR010C090.ColWidths = New String() {"0", "4"}
        Me.cmb017MSR010C090.DisplayMember = "NOT_NM"
        Me.cmb017MSR010C090.DisplayMemberEx = "NOT_NM"
        Me.cmb017MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb017MSR010C090.DropDownWidth = 40
        Me.cmb017MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb017MSR010C090.FormattingEnabled = True
        Me.cmb017MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb017MSR010C090.Location = New System.Drawing.Point(391, 89)
        Me.cmb017MSR010C090.MaxLength = 3
        Me.cmb017MSR010C090.Name = "cmb017MSR010C090"
        Me.cmb017MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb017MSR010C090.TabIndex = 16
        Me.cmb017MSR010C090.ValueMember = "NOT_CD"
        '
        'chk014MSR010C090
        '
        Me.chk014MSR010C090.Comment = ""
        Me.chk014MSR010C090.LinkControls = New String() {"cmb015MSR010C090", "cmb017MSR010C090"}
        Me.chk014MSR010C090.Location = New System.Drawing.Point(20, 91)
        Me.chk014MSR010C090.Name = "chk014MSR010C090"
        Me.chk014MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk014MSR010C090.TabIndex = 13
        Me.chk014MSR010C090.Text = "保管場所"
        Me.chk014MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb011MSR010C090
        '
        Me.cmb011MSR010C090.ColWidths = New String() {"2", "20"}
        Me.cmb011MSR010C090.DisplayMember = "MNGSTATUS_CD"
        Me.cmb011MSR010C090.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb011MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011MSR010C090.DropDownWidth = 188
        Me.cmb011MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb011MSR010C090.FormattingEnabled = True
        Me.cmb011MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb011MSR010C090.LinkControl = "lbl012MSR010C090"
        Me.cmb011MSR010C090.Location = New System.Drawing.Point(160, 62)
        Me.cmb011MSR010C090.MaxLength = 2
        Me.cmb011MSR010C090.Name = "cmb011MSR010C090"
        Me.cmb011MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb011MSR010C090.TabIndex = 10
        Me.cmb011MSR010C090.ValueMember = "MNGSTATUS_CD"
        '
        'lbl012MSR010C090
        '
        Me.lbl012MSR010C090.AutoEllipsis = True
        Me.lbl012MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MSR010C090.Location = New System.Drawing.Point(218, 63)
        Me.lbl012MSR010C090.Name = "lbl012MSR010C090"
        Me.lbl012MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl012MSR010C090.TabIndex = 11
        Me.lbl012MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb013MSR010C090
        '
        Me.cmb013MSR010C090.ColWidths = New String() {"0", "4"}
        Me.cmb013MSR010C090.DisplayMember = "NOT_NM"
        Me.cmb013MSR010C090.DisplayMemberEx = "NOT_NM"
        Me.cmb013MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb013MSR010C090.DropDownWidth = 40
        Me.cmb013MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb013MSR010C090.FormattingEnabled = True
        Me.cmb013MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb013MSR010C090.Location = New System.Drawing.Point(391, 62)
        Me.cmb013MSR010C090.MaxLength = 3
        Me.cmb013MSR010C090.Name = "cmb013MSR010C090"
        Me.cmb013MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb013MSR010C090.TabIndex = 12
        Me.cmb013MSR010C090.ValueMember = "NOT_CD"
        '
        'chk010MSR010C090
        '
        Me.chk010MSR010C090.Comment = ""
        Me.chk010MSR010C090.LinkControls = New String() {"cmb011MSR010C090", "cmb013MSR010C090"}
        Me.chk010MSR010C090.Location = New System.Drawing.Point(20, 64)
        Me.chk010MSR010C090.Name = "chk010MSR010C090"
        Me.chk010MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk010MSR010C090.TabIndex = 9
        Me.chk010MSR010C090.Text = "管理状況"
        Me.chk010MSR010C090.UseVisualStyleBackColor = True
        '
        'num009MSR010C090
        '
        Me.num009MSR010C090.CommaFormat = True
        Me.num009MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num009MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num009MSR010C090.Location = New System.Drawing.Point(243, 35)
        Me.num009MSR010C090.Maximum = "999"
        Me.num009MSR010C090.MaxLength = 3
        Me.num009MSR010C090.Minimum = "0"
        Me.num009MSR010C090.Name = "num009MSR010C090"
        Me.num009MSR010C090.Size = New System.Drawing.Size(55, 22)
        Me.num009MSR010C090.TabIndex = 8
        Me.num009MSR010C090.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl008MSR010C090
        '
        Me.lbl008MSR010C090.Location = New System.Drawing.Point(217, 39)
        Me.lbl008MSR010C090.Name = "lbl008MSR010C090"
        Me.lbl008MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl008MSR010C090.TabIndex = 7
        Me.lbl008MSR010C090.Text = "～"
        '
        'num007MSR010C090
        '
        Me.num007MSR010C090.CommaFormat = True
        Me.num007MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num007MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num007MSR010C090.Location = New System.Drawing.Point(160, 35)
        Me.num007MSR010C090.Maximum = "999"
        Me.num007MSR010C090.MaxLength = 3
        Me.num007MSR010C090.Minimum = "0"
        Me.num007MSR010C090.Name = "num007MSR010C090"
        Me.num007MSR010C090.Size = New System.Drawing.Size(55, 22)
        Me.num007MSR010C090.TabIndex = 6
        Me.num007MSR010C090.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk006MSR010C090
        '
        Me.chk006MSR010C090.Comment = ""
        Me.chk006MSR010C090.LinkControls = New String() {"num007MSR010C090", "num009MSR010C090"}
        Me.chk006MSR010C090.Location = New System.Drawing.Point(20, 37)
        Me.chk006MSR010C090.Name = "chk006MSR010C090"
        Me.chk006MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk006MSR010C090.TabIndex = 5
        Me.chk006MSR010C090.Text = "数"
        Me.chk006MSR010C090.UseVisualStyleBackColor = True
        '
        'dte005MSR010C090
        '
        Me.dte005MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte005MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte005MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte005MSR010C090.Location = New System.Drawing.Point(298, 8)
        Me.dte005MSR010C090.Name = "dte005MSR010C090"
        Me.dte005MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte005MSR010C090.TabIndex = 4
        '
        'dte003MSR010C090
        '
        Me.dte003MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte003MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte003MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte003MSR010C090.Location = New System.Drawing.Point(160, 8)
        Me.dte003MSR010C090.Name = "dte003MSR010C090"
        Me.dte003MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte003MSR010C090.TabIndex = 2
        Me.dte003MSR010C090.ToDateLinkControl = "dte005MSR010C090"
        '
        'lbl004MSR010C090
        '
        Me.lbl004MSR010C090.Location = New System.Drawing.Point(272, 13)
        Me.lbl004MSR010C090.Name = "lbl004MSR010C090"
        Me.lbl004MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl004MSR010C090.TabIndex = 3
        Me.lbl004MSR010C090.Text = "～"
        '
        'chk002MSR010C090
        '
        Me.chk002MSR010C090.Comment = ""
        Me.chk002MSR010C090.LinkControls = New String() {"dte003MSR010C090", "dte005MSR010C090"}
        Me.chk002MSR010C090.Location = New System.Drawing.Point(20, 10)
        Me.chk002MSR010C090.Name = "chk002MSR010C090"
        Me.chk002MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk002MSR010C090.TabIndex = 1
        Me.chk002MSR010C090.Text = "受領日"
        Me.chk002MSR010C090.UseVisualStyleBackColor = True
        '
        'tpg082MSR010C090
        '
        Me.tpg082MSR010C090.BackColor = System.Drawing.SystemColors.Control
        Me.tpg082MSR010C090.Controls.Add(Me.dte162MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte160MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl161MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk159MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lik158MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.txt157MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk156MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.btn153MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl155MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb154MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk152MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.btn149MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl151MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb150MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk148MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.msk147MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.msk145MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl146MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk144MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lik143MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.txt142MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk141MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.btn138MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl140MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb139MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk137MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb135MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl136MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk134MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lik133MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.txt132MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk131MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.btn128MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl130MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb129MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk127MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb125MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl126MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk124MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte123MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte121MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl122MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk120MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte119MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte117MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl118MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk116MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte115MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte113MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl114MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk112MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte111MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte109MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl110MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk108MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb106MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl107MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk105MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb102MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl103MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb104MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk101MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb096MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl097MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb098MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk095MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb092MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl093MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.cmb094MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk091MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.num090MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl089MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.num088MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk087MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte086MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.dte084MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.lbl085MSR010C090)
        Me.tpg082MSR010C090.Controls.Add(Me.chk083MSR010C090)
        Me.tpg082MSR010C090.Location = New System.Drawing.Point(4, 25)
        Me.tpg082MSR010C090.Name = "tpg082MSR010C090"
        Me.tpg082MSR010C090.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg082MSR010C090.Size = New System.Drawing.Size(1132, 411)
        Me.tpg082MSR010C090.TabIndex = 1
        Me.tpg082MSR010C090.Text = "※貸出物４"
        '
        'dte162MSR010C090
        '
        Me.dte162MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte162MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte162MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte162MSR010C090.Location = New System.Drawing.Point(844, 359)
        Me.dte162MSR010C090.Name = "dte162MSR010C090"
        Me.dte162MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte162MSR010C090.TabIndex = 78
        '
        'dte160MSR010C090
        '
        Me.dte160MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte160MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte160MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte160MSR010C090.Location = New System.Drawing.Point(706, 359)
        Me.dte160MSR010C090.Name = "dte160MSR010C090"
        Me.dte160MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte160MSR010C090.TabIndex = 76
        Me.dte160MSR010C090.ToDateLinkControl = "dte162MSR010C090"
        '
        'lbl161MSR010C090
        '
        Me.lbl161MSR010C090.AutoSize = True
        Me.lbl161MSR010C090.Location = New System.Drawing.Point(818, 364)
        Me.lbl161MSR010C090.Name = "lbl161MSR010C090"
        Me.lbl161MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl161MSR010C090.TabIndex = 77
        Me.lbl161MSR010C090.Text = "～"
        '
        'chk159MSR010C090
        '
        Me.chk159MSR010C090.Comment = ""
        Me.chk159MSR010C090.LinkControls = New String() {"dte160MSR010C090", "dte162MSR010C090"}
        Me.chk159MSR010C090.Location = New System.Drawing.Point(566, 361)
        Me.chk159MSR010C090.Name = "chk159MSR010C090"
        Me.chk159MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk159MSR010C090.TabIndex = 75
        Me.chk159MSR010C090.Text = "最終更新日"
        Me.chk159MSR010C090.UseVisualStyleBackColor = True
        '
        'lik158MSR010C090
        '
        Me.lik158MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik158MSR010C090.LinkNextFocusControl = "txt157MSR010C090"
        Me.lik158MSR010C090.Location = New System.Drawing.Point(706, 328)
        Me.lik158MSR010C090.Margin = New System.Windows.Forms.Padding(4)
        Me.lik158MSR010C090.Name = "lik158MSR010C090"
        Me.lik158MSR010C090.Size = New System.Drawing.Size(195, 22)
        Me.lik158MSR010C090.TabIndex = 74
        '
        'txt157MSR010C090
        '
        Me.txt157MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt157MSR010C090.Location = New System.Drawing.Point(706, 305)
        Me.txt157MSR010C090.MaxLength = 100
        Me.txt157MSR010C090.Name = "txt157MSR010C090"
        Me.txt157MSR010C090.Size = New System.Drawing.Size(280, 22)
        Me.txt157MSR010C090.TabIndex = 73
        '
        'chk156MSR010C090
        '
        Me.chk156MSR010C090.Comment = ""
        Me.chk156MSR010C090.LinkControls = New String() {"txt157MSR010C090", "lik158MSR010C090"}
        Me.chk156MSR010C090.Location = New System.Drawing.Point(566, 307)
        Me.chk156MSR010C090.Name = "chk156MSR010C090"
        Me.chk156MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk156MSR010C090.TabIndex = 72
        Me.chk156MSR010C090.Text = "備考"
        Me.chk156MSR010C090.UseVisualStyleBackColor = True
        '
        'btn153MSR010C090
        '
        Me.btn153MSR010C090.Location = New System.Drawing.Point(582, 278)
        Me.btn153MSR010C090.Name = "btn153MSR010C090"
        Me.btn153MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn153MSR010C090.TabIndex = 69
        Me.btn153MSR010C090.TabStop = False
        Me.btn153MSR010C090.Text = "返却取扱者"
        Me.btn153MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl155MSR010C090
        '
        Me.lbl155MSR010C090.AutoEllipsis = True
        Me.lbl155MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl155MSR010C090.Location = New System.Drawing.Point(802, 279)
        Me.lbl155MSR010C090.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl155MSR010C090.Name = "lbl155MSR010C090"
        Me.lbl155MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl155MSR010C090.TabIndex = 71
        Me.lbl155MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb154MSR010C090
        '
        Me.cmb154MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb154MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb154MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb154MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb154MSR010C090.DropDownWidth = 235
        Me.cmb154MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb154MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb154MSR010C090.LinkControl = "lbl155MSR010C090"
        Me.cmb154MSR010C090.Location = New System.Drawing.Point(706, 278)
        Me.cmb154MSR010C090.MaxLength = 8
        Me.cmb154MSR010C090.Name = "cmb154MSR010C090"
        Me.cmb154MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb154MSR010C090.StaffCombo = True
        Me.cmb154MSR010C090.TabIndex = 70
        Me.cmb154MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk152MSR010C090
        '
        Me.chk152MSR010C090.Comment = "職員コード"
        Me.chk152MSR010C090.LinkControls = New String() {"cmb154MSR010C090", "btn153MSR010C090"}
        Me.chk152MSR010C090.Location = New System.Drawing.Point(566, 280)
        Me.chk152MSR010C090.Name = "chk152MSR010C090"
        Me.chk152MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk152MSR010C090.TabIndex = 68
        Me.chk152MSR010C090.Tag = "　"
        Me.chk152MSR010C090.UseVisualStyleBackColor = True
        '
        'btn149MSR010C090
        '
        Me.btn149MSR010C090.Location = New System.Drawing.Point(582, 251)
        Me.btn149MSR010C090.Name = "btn149MSR010C090"
        Me.btn149MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn149MSR010C090.TabIndex = 65
        Me.btn149MSR010C090.TabStop = False
        Me.btn149MSR010C090.Text = "貸出取扱者"
        Me.btn149MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl151MSR010C090
        '
        Me.lbl151MSR010C090.AutoEllipsis = True
        Me.lbl151MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl151MSR010C090.Location = New System.Drawing.Point(802, 251)
        Me.lbl151MSR010C090.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl151MSR010C090.Name = "lbl151MSR010C090"
        Me.lbl151MSR010C090.Size = New System.Drawing.Size(135, 23)
        Me.lbl151MSR010C090.TabIndex = 67
        Me.lbl151MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb150MSR010C090
        '
        Me.cmb150MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb150MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb150MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb150MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb150MSR010C090.DropDownWidth = 235
        Me.cmb150MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb150MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb150MSR010C090.LinkControl = "lbl151MSR010C090"
        Me.cmb150MSR010C090.Location = New System.Drawing.Point(706, 251)
        Me.cmb150MSR010C090.MaxLength = 8
        Me.cmb150MSR010C090.Name = "cmb150MSR010C090"
        Me.cmb150MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb150MSR010C090.StaffCombo = True
        Me.cmb150MSR010C090.TabIndex = 66
        Me.cmb150MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk148MSR010C090
        '
        Me.chk148MSR010C090.Comment = "職員コード"
        Me.chk148MSR010C090.LinkControls = New String() {"cmb150MSR010C090", "btn149MSR010C090"}
        Me.chk148MSR010C090.Location = New System.Drawing.Point(566, 253)
        Me.chk148MSR010C090.Name = "chk148MSR010C090"
        Me.chk148MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk148MSR010C090.TabIndex = 64
        Me.chk148MSR010C090.Tag = "　"
        Me.chk148MSR010C090.UseVisualStyleBackColor = True
        '
        'msk147MSR010C090
        '
        Me.msk147MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk147MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk147MSR010C090.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk147MSR010C090.Location = New System.Drawing.Point(820, 224)
        Me.msk147MSR010C090.Mask = "D0000-0000"
        Me.msk147MSR010C090.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk147MSR010C090.Name = "msk147MSR010C090"
        Me.msk147MSR010C090.ResetOnSpace = False
        Me.msk147MSR010C090.Size = New System.Drawing.Size(87, 22)
        Me.msk147MSR010C090.TabIndex = 63
        '
        'msk145MSR010C090
        '
        Me.msk145MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk145MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk145MSR010C090.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk145MSR010C090.Location = New System.Drawing.Point(706, 224)
        Me.msk145MSR010C090.Mask = "D0000-0000"
        Me.msk145MSR010C090.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk145MSR010C090.Name = "msk145MSR010C090"
        Me.msk145MSR010C090.ResetOnSpace = False
        Me.msk145MSR010C090.Size = New System.Drawing.Size(87, 22)
        Me.msk145MSR010C090.TabIndex = 61
        '
        'lbl146MSR010C090
        '
        Me.lbl146MSR010C090.Location = New System.Drawing.Point(794, 228)
        Me.lbl146MSR010C090.Name = "lbl146MSR010C090"
        Me.lbl146MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl146MSR010C090.TabIndex = 62
        Me.lbl146MSR010C090.Text = "～"
        '
        'chk144MSR010C090
        '
        Me.chk144MSR010C090.LinkControls = New String() {"msk145MSR010C090", "msk147MSR010C090"}
        Me.chk144MSR010C090.Location = New System.Drawing.Point(566, 226)
        Me.chk144MSR010C090.Name = "chk144MSR010C090"
        Me.chk144MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk144MSR010C090.TabIndex = 60
        Me.chk144MSR010C090.Text = "伝票番号"
        Me.chk144MSR010C090.UseVisualStyleBackColor = True
        '
        'lik143MSR010C090
        '
        Me.lik143MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik143MSR010C090.LinkNextFocusControl = "txt142MSR010C090"
        Me.lik143MSR010C090.Location = New System.Drawing.Point(706, 193)
        Me.lik143MSR010C090.Margin = New System.Windows.Forms.Padding(4)
        Me.lik143MSR010C090.Name = "lik143MSR010C090"
        Me.lik143MSR010C090.Size = New System.Drawing.Size(195, 22)
        Me.lik143MSR010C090.TabIndex = 59
        '
        'txt142MSR010C090
        '
        Me.txt142MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt142MSR010C090.Location = New System.Drawing.Point(706, 170)
        Me.txt142MSR010C090.MaxLength = 30
        Me.txt142MSR010C090.Name = "txt142MSR010C090"
    End Sub
End Class
