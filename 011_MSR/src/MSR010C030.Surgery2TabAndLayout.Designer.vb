Partial Class MSR010C030
    Inherits MSR000C030

    '''----------------------------------------------------------------------------
    '''<summary>
    ''' デザイナ サポートに必要なメソッドです。
    ''' このメソッドの内容を
    ''' コード エディタで変更しないでください。
    '''</summary>
    '''----------------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'tpg241MSR010C030
        '
        Me.tpg241MSR010C030.Controls.Add(Me.txt247MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk246MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.txt245MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.txt243MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.lbl244MSR010C030)
        Me.tpg241MSR010C030.Controls.Add(Me.chk242MSR010C030)
        Me.tpg241MSR010C030.Location = New System.Drawing.Point(4, 25)
        Me.tpg241MSR010C030.Name = "tpg241MSR010C030"
        Me.tpg241MSR010C030.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg241MSR010C030.Size = New System.Drawing.Size(1132, 411)
        Me.tpg241MSR010C030.TabIndex = 7
        Me.tpg241MSR010C030.Text = "手術２"
        '
        'lbl280MSR010C030
        '
        Me.lbl280MSR010C030.AutoEllipsis = True
        Me.lbl280MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl280MSR010C030.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl280MSR010C030.Location = New System.Drawing.Point(204, 171)
        Me.lbl280MSR010C030.Name = "lbl280MSR010C030"
        Me.lbl280MSR010C030.Size = New System.Drawing.Size(167, 20)
        Me.lbl280MSR010C030.TabIndex = 19
        Me.lbl280MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb279MSR010C030
        '
        Me.cmb279MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb279MSR010C030.DisplayMember = "OPE_ASST_DIV_CD"
        Me.cmb279MSR010C030.DisplayMemberEx = "OPE_ASST_DIV_NM"
        Me.cmb279MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb279MSR010C030.DropDownWidth = 188
        Me.cmb279MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb279MSR010C030.LinkControl = "lbl280MSR010C030"
        Me.cmb279MSR010C030.Location = New System.Drawing.Point(160, 170)
        Me.cmb279MSR010C030.MaxLength = 2
        Me.cmb279MSR010C030.Name = "cmb279MSR010C030"
        Me.cmb279MSR010C030.Size = New System.Drawing.Size(42, 23)
        Me.cmb279MSR010C030.TabIndex = 18
        Me.cmb279MSR010C030.ValueMember = "OPE_ASST_DIV_CD"
        '
        'lbl277MSR010C030
        '
        Me.lbl277MSR010C030.AutoEllipsis = True
        Me.lbl277MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl277MSR010C030.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl277MSR010C030.Location = New System.Drawing.Point(204, 144)
        Me.lbl277MSR010C030.Name = "lbl277MSR010C030"
        Me.lbl277MSR010C030.Size = New System.Drawing.Size(167, 20)
        Me.lbl277MSR010C030.TabIndex = 16
        Me.lbl277MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb276MSR010C030
        '
        Me.cmb276MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb276MSR010C030.DisplayMember = "OPE_ASST_DIV_CD"
        Me.cmb276MSR010C030.DisplayMemberEx = "OPE_ASST_DIV_NM"
        Me.cmb276MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb276MSR010C030.DropDownWidth = 188
        Me.cmb276MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb276MSR010C030.LinkControl = "lbl277MSR010C030"
        Me.cmb276MSR010C030.Location = New System.Drawing.Point(160, 143)
        Me.cmb276MSR010C030.MaxLength = 2
        Me.cmb276MSR010C030.Name = "cmb276MSR010C030"
        Me.cmb276MSR010C030.Size = New System.Drawing.Size(42, 23)
        Me.cmb276MSR010C030.TabIndex = 15
        Me.cmb276MSR010C030.ValueMember = "OPE_ASST_DIV_CD"
        '
        'lbl274MSR010C030
        '
        Me.lbl274MSR010C030.AutoEllipsis = True
        Me.lbl274MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl274MSR010C030.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl274MSR010C030.Location = New System.Drawing.Point(204, 117)
        Me.lbl274MSR010C030.Name = "lbl274MSR010C030"
        Me.lbl274MSR010C030.Size = New System.Drawing.Size(167, 20)
        Me.lbl274MSR010C030.TabIndex = 13
        Me.lbl274MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb273MSR010C030
        '
        Me.cmb273MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb273MSR010C030.DisplayMember = "OPE_PART_CD"
        Me.cmb273MSR010C030.DisplayMemberEx = "OPE_PART"
        Me.cmb273MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb273MSR010C030.DropDownWidth = 188
        Me.cmb273MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb273MSR010C030.LinkControl = "lbl274MSR010C030"
        Me.cmb273MSR010C030.Location = New System.Drawing.Point(160, 116)
        Me.cmb273MSR010C030.MaxLength = 2
        Me.cmb273MSR010C030.Name = "cmb273MSR010C030"
        Me.cmb273MSR010C030.Size = New System.Drawing.Size(42, 23)
        Me.cmb273MSR010C030.TabIndex = 12
        Me.cmb273MSR010C030.ValueMember = "OPE_PART_CD"
        '
        'lbl271MSR010C030
        '
        Me.lbl271MSR010C030.AutoEllipsis = True
        Me.lbl271MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl271MSR010C030.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl271MSR010C030.Location = New System.Drawing.Point(204, 90)
        Me.lbl271MSR010C030.Name = "lbl271MSR010C030"
        Me.lbl271MSR010C030.Size = New System.Drawing.Size(87, 20)
        Me.lbl271MSR010C030.TabIndex = 10
        Me.lbl271MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb270MSR010C030
        '
        Me.cmb270MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb270MSR010C030.DisplayMember = "OPE_COUNT_CD"
        Me.cmb270MSR010C030.DisplayMemberEx = "OPE_COUNT"
        Me.cmb270MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb270MSR010C030.DropDownWidth = 188
        Me.cmb270MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb270MSR010C030.LinkControl = "lbl271MSR010C030"
        Me.cmb270MSR010C030.Location = New System.Drawing.Point(160, 89)
        Me.cmb270MSR010C030.MaxLength = 2
        Me.cmb270MSR010C030.Name = "cmb270MSR010C030"
        Me.cmb270MSR010C030.Size = New System.Drawing.Size(42, 23)
        Me.cmb270MSR010C030.TabIndex = 9
        Me.cmb270MSR010C030.ValueMember = "OPE_COUNT_CD"
        '
        'chk278MSR010C030
        '
        Me.chk278MSR010C030.Comment = "補助区分２"
        Me.chk278MSR010C030.LinkControls = New String() {"cmb279MSR010C030", ""}
        Me.chk278MSR010C030.Location = New System.Drawing.Point(20, 172)
        Me.chk278MSR010C030.Name = "chk278MSR010C030"
        Me.chk278MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk278MSR010C030.TabIndex = 17
        Me.chk278MSR010C030.Text = "補助区分２"
        Me.chk278MSR010C030.UseVisualStyleBackColor = True
        '
        'chk275MSR010C030
        '
        Me.chk275MSR010C030.Comment = "補助区分１"
        Me.chk275MSR010C030.LinkControls = New String() {"cmb276MSR010C030", ""}
        Me.chk275MSR010C030.Location = New System.Drawing.Point(20, 145)
        Me.chk275MSR010C030.Name = "chk275MSR010C030"
        Me.chk275MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk275MSR010C030.TabIndex = 14
        Me.chk275MSR010C030.Text = "補助区分１"
        Me.chk275MSR010C030.UseVisualStyleBackColor = True
        '
        'chk272MSR010C030
        '
        Me.chk272MSR010C030.Comment = "側数"
        Me.chk272MSR010C030.LinkControls = New String() {"cmb273MSR010C030", ""}
        Me.chk272MSR010C030.Location = New System.Drawing.Point(20, 118)
        Me.chk272MSR010C030.Name = "chk272MSR010C030"
        Me.chk272MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk272MSR010C030.TabIndex = 11
        Me.chk272MSR010C030.Text = "側数"
        Me.chk272MSR010C030.UseVisualStyleBackColor = True
        '
        'chk269MSR010C030
        '
        Me.chk269MSR010C030.Comment = "回数"
        Me.chk269MSR010C030.LinkControls = New String() {"cmb270MSR010C030", ""}
        Me.chk269MSR010C030.Location = New System.Drawing.Point(20, 91)
        Me.chk269MSR010C030.Name = "chk269MSR010C030"
        Me.chk269MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk269MSR010C030.TabIndex = 8
        Me.chk269MSR010C030.Text = "回数"
        Me.chk269MSR010C030.UseVisualStyleBackColor = True
        '
        'num256MSR010C030
        '
        Me.num256MSR010C030.DecimalPlaces = -1
        Me.num256MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num256MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num256MSR010C030.Location = New System.Drawing.Point(357, 251)
        Me.num256MSR010C030.Maximum = "999999999999999"
        Me.num256MSR010C030.MaxLength = 15
        Me.num256MSR010C030.Minimum = "0"
        Me.num256MSR010C030.Name = "num256MSR010C030"
        Me.num256MSR010C030.Size = New System.Drawing.Size(165, 22)
        Me.num256MSR010C030.TabIndex = 27
        Me.num256MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num254MSR010C030
        '
        Me.num254MSR010C030.DecimalPlaces = -1
        Me.num254MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num254MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num254MSR010C030.Location = New System.Drawing.Point(162, 251)
        Me.num254MSR010C030.Maximum = "999999999999999"
        Me.num254MSR010C030.MaxLength = 15
        Me.num254MSR010C030.Minimum = "0"
        Me.num254MSR010C030.Name = "num254MSR010C030"
        Me.num254MSR010C030.Size = New System.Drawing.Size(165, 22)
        Me.num254MSR010C030.TabIndex = 25
        Me.num254MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl255MSR010C030
        '
        Me.lbl255MSR010C030.Location = New System.Drawing.Point(329, 255)
        Me.lbl255MSR010C030.Name = "lbl255MSR010C030"
        Me.lbl255MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl255MSR010C030.TabIndex = 26
        Me.lbl255MSR010C030.Text = "～"
        '
        'dte268MSR010C030
        '
        Me.dte268MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte268MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte268MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte268MSR010C030.Location = New System.Drawing.Point(844, 332)
        Me.dte268MSR010C030.Name = "dte268MSR010C030"
        Me.dte268MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte268MSR010C030.TabIndex = 39
        '
        'dte266MSR010C030
        '
        Me.dte266MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte266MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte266MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte266MSR010C030.Location = New System.Drawing.Point(706, 332)
        Me.dte266MSR010C030.Name = "dte266MSR010C030"
        Me.dte266MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte266MSR010C030.TabIndex = 37
        Me.dte266MSR010C030.ToDateLinkControl = "dte268MSR010C030"
        '
        'lbl267MSR010C030
        '
        Me.lbl267MSR010C030.Location = New System.Drawing.Point(818, 337)
        Me.lbl267MSR010C030.Name = "lbl267MSR010C030"
        Me.lbl267MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl267MSR010C030.TabIndex = 38
        Me.lbl267MSR010C030.Text = "～"
        '
        'chk265MSR010C030
        '
        Me.chk265MSR010C030.Comment = "新規登録日"
        Me.chk265MSR010C030.LinkControls = New String() {"dte266MSR010C030", "dte268MSR010C030"}
        Me.chk265MSR010C030.Location = New System.Drawing.Point(566, 334)
        Me.chk265MSR010C030.Name = "chk265MSR010C030"
        Me.chk265MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk265MSR010C030.TabIndex = 36
        Me.chk265MSR010C030.Text = "新規登録日"
        Me.chk265MSR010C030.UseVisualStyleBackColor = True
        '
        'dte264MSR010C030
        '
        Me.dte264MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte264MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte264MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte264MSR010C030.Location = New System.Drawing.Point(844, 305)
        Me.dte264MSR010C030.Name = "dte264MSR010C030"
        Me.dte264MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte264MSR010C030.TabIndex = 35
        '
        'dte262MSR010C030
        '
        Me.dte262MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte262MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte262MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte262MSR010C030.Location = New System.Drawing.Point(706, 305)
        Me.dte262MSR010C030.Name = "dte262MSR010C030"
        Me.dte262MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte262MSR010C030.TabIndex = 33
        Me.dte262MSR010C030.ToDateLinkControl = "dte264MSR010C030"
        '
        'lbl263MSR010C030
        '
        Me.lbl263MSR010C030.Location = New System.Drawing.Point(818, 310)
        Me.lbl263MSR010C030.Name = "lbl263MSR010C030"
        Me.lbl263MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl263MSR010C030.TabIndex = 34
        Me.lbl263MSR010C030.Text = "～"
        '
        'chk261MSR010C030
        '
        Me.chk261MSR010C030.Comment = "データ取込日"
        Me.chk261MSR010C030.LinkControls = New String() {"dte262MSR010C030", "dte264MSR010C030"}
        Me.chk261MSR010C030.Location = New System.Drawing.Point(566, 307)
        Me.chk261MSR010C030.Name = "chk261MSR010C030"
        Me.chk261MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk261MSR010C030.TabIndex = 32
        Me.chk261MSR010C030.Text = "データ取込日"
        Me.chk261MSR010C030.UseVisualStyleBackColor = True
        '
        'dte260MSR010C030
        '
        Me.dte260MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte260MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte260MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte260MSR010C030.Location = New System.Drawing.Point(844, 278)
        Me.dte260MSR010C030.Name = "dte260MSR010C030"
        Me.dte260MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte260MSR010C030.TabIndex = 31
        '
        'dte258MSR010C030
        '
        Me.dte258MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte258MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte258MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte258MSR010C030.Location = New System.Drawing.Point(706, 278)
        Me.dte258MSR010C030.Name = "dte258MSR010C030"
        Me.dte258MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte258MSR010C030.TabIndex = 29
        Me.dte258MSR010C030.ToDateLinkControl = "dte260MSR010C030"
        '
        'lbl259MSR010C030
        '
        Me.lbl259MSR010C030.Location = New System.Drawing.Point(818, 283)
        Me.lbl259MSR010C030.Name = "lbl259MSR010C030"
        Me.lbl259MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl259MSR010C030.TabIndex = 30
        Me.lbl259MSR010C030.Text = "～"
        '
        'chk257MSR010C030
        '
        Me.chk257MSR010C030.Comment = "最終更新日"
        Me.chk257MSR010C030.LinkControls = New String() {"dte258MSR010C030", "dte260MSR010C030"}
        Me.chk257MSR010C030.Location = New System.Drawing.Point(566, 280)
        Me.chk257MSR010C030.Name = "chk257MSR010C030"
        Me.chk257MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk257MSR010C030.TabIndex = 28
        Me.chk257MSR010C030.Text = "最終更新日"
        Me.chk257MSR010C030.UseVisualStyleBackColor = True
        '
        'chk253MSR010C030
        '
        Me.chk253MSR010C030.LinkControls = New String() {"num254MSR010C030", "num256MSR010C030"}
        Me.chk253MSR010C030.Location = New System.Drawing.Point(20, 253)
        Me.chk253MSR010C030.Name = "chk253MSR010C030"
        Me.chk253MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk253MSR010C030.TabIndex = 24
        Me.chk253MSR010C030.Text = "備考２"
        Me.chk253MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb252MSR010C030
        '
        Me.cmb252MSR010C030.ColWidths = New String() {"0", "4"}
        Me.cmb252MSR010C030.DisplayMember = "NOT_NM"
        Me.cmb252MSR010C030.DisplayMemberEx = "NOT_NM"
        Me.cmb252MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb252MSR010C030.DropDownWidth = 48
        Me.cmb252MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb252MSR010C030.Location = New System.Drawing.Point(393, 196)
        Me.cmb252MSR010C030.MaxLength = 3
        Me.cmb252MSR010C030.Name = "cmb252MSR010C030"
        Me.cmb252MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb252MSR010C030.TabIndex = 22
        Me.cmb252MSR010C030.ValueMember = "NOT_CD"
        '
        'lik251MSR010C030
        '
        Me.lik251MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik251MSR010C030.LinkNextFocusControl = "txt250MSR010C030"
        Me.lik251MSR010C030.Location = New System.Drawing.Point(160, 220)
        Me.lik251MSR010C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik251MSR010C030.Name = "lik251MSR010C030"
        Me.lik251MSR010C030.Size = New System.Drawing.Size(195, 22)
        Me.lik251MSR010C030.TabIndex = 23
        '
        'txt250MSR010C030
        '
        Me.txt250MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt250MSR010C030.Location = New System.Drawing.Point(160, 197)
        Me.txt250MSR010C030.MaxLength = 10
        Me.txt250MSR010C030.Name = "txt250MSR010C030"
        Me.txt250MSR010C030.Size = New System.Drawing.Size(230, 22)
        Me.txt250MSR010C030.TabIndex = 21
        '
        'chk249MSR010C030
        '
        Me.chk249MSR010C030.Comment = "備考１"
        Me.chk249MSR010C030.LinkControls = New String() {"txt250MSR010C030", "lik251MSR010C030", "cmb252MSR010C030"}
        Me.chk249MSR010C030.Location = New System.Drawing.Point(20, 199)
        Me.chk249MSR010C030.Name = "chk249MSR010C030"
        Me.chk249MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk249MSR010C030.TabIndex = 20
        Me.chk249MSR010C030.Text = "備考１"
        Me.chk249MSR010C030.UseVisualStyleBackColor = True
        '
        'lik248MSR010C030
        '
        Me.lik248MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik248MSR010C030.LinkNextFocusControl = "txt247MSR010C030"
        Me.lik248MSR010C030.Location = New System.Drawing.Point(160, 58)
        Me.lik248MSR010C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik248MSR010C030.Name = "lik248MSR010C030"
        Me.lik248MSR010C030.Size = New System.Drawing.Size(195, 22)
        Me.lik248MSR010C030.TabIndex = 7
        '
        'txt247MSR010C030
        '
        Me.txt247MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt247MSR010C030.Location = New System.Drawing.Point(160, 35)
        Me.txt247MSR010C030.MaxLength = 50
        Me.txt247MSR010C030.Name = "txt247MSR010C030"
        Me.txt247MSR010C030.Size = New System.Drawing.Size(230, 22)
        Me.txt247MSR010C030.TabIndex = 6
        '
        'chk246MSR010C030
        '
        Me.chk246MSR010C030.Comment = "対応病名"
        Me.chk246MSR010C030.LinkControls = New String() {"txt247MSR010C030", "lik248MSR010C030"}
        Me.chk246MSR010C030.Location = New System.Drawing.Point(20, 37)
        Me.chk246MSR010C030.Name = "chk246MSR010C030"
        Me.chk246MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk246MSR010C030.TabIndex = 5
        Me.chk246MSR010C030.Text = "対応病名"
        Me.chk246MSR010C030.UseVisualStyleBackColor = True
        '
        'txt245MSR010C030
        '
        Me.txt245MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt245MSR010C030.Location = New System.Drawing.Point(243, 8)
        Me.txt245MSR010C030.MaxLength = 6
        Me.txt245MSR010C030.Name = "txt245MSR010C030"
        Me.txt245MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt245MSR010C030.TabIndex = 4
        '
        'txt243MSR010C030
        '
        Me.txt243MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt243MSR010C030.Location = New System.Drawing.Point(160, 8)
        Me.txt243MSR010C030.MaxLength = 6
        Me.txt243MSR010C030.Name = "txt243MSR010C030"
        Me.txt243MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.txt243MSR010C030.TabIndex = 2
        '
        'lbl244MSR010C030
        '
        Me.lbl244MSR010C030.Location = New System.Drawing.Point(217, 12)
        Me.lbl244MSR010C030.Name = "lbl244MSR010C030"
        Me.lbl244MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl244MSR010C030.TabIndex = 3
        Me.lbl244MSR010C030.Text = "～"
        '
        'chk242MSR010C030
        '
        Me.chk242MSR010C030.LinkControls = New String() {"txt243MSR010C030", "txt245MSR010C030"}
        Me.chk242MSR010C030.Location = New System.Drawing.Point(20, 10)
        Me.chk242MSR010C030.Name = "chk242MSR010C030"
        Me.chk242MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk242MSR010C030.TabIndex = 1
        Me.chk242MSR010C030.Text = "対応ＩＣＤ１０"
        Me.chk242MSR010C030.UseVisualStyleBackColor = True
        '
        'MSR010C030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = "詳細２"
        Me.Name = "MSR010C030"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C030.ResumeLayout(False)
        Me.tpg001MSR010C030.PerformLayout()
        Me.tpg043MSR010C030.ResumeLayout(False)
        Me.tpg043MSR010C030.PerformLayout()
        Me.tpg121MSR010C030.ResumeLayout(False)
        Me.tpg121MSR010C030.PerformLayout()
        Me.tpg161MSR010C030.ResumeLayout(False)
        Me.tpg161MSR010C030.PerformLayout()
        Me.tpg241MSR010C030.ResumeLayout(False)
        Me.tpg241MSR010C030.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
