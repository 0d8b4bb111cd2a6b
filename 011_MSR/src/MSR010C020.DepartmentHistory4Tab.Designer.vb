Partial Class MSR010C020
    Inherits MSR000C020

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        '
        'dte548MSR010C020
        '
        Me.dte548MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte548MSR010C020.Location = New System.Drawing.Point(865, 143)
        Me.dte548MSR010C020.Name = "dte548MSR010C020"
        Me.dte548MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte548MSR010C020.TabIndex = 61
        '
        'dte546MSR010C020
        '
        Me.dte546MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte546MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte546MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte546MSR010C020.Location = New System.Drawing.Point(727, 143)
        Me.dte546MSR010C020.Name = "dte546MSR010C020"
        Me.dte546MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte546MSR010C020.TabIndex = 59
        Me.dte546MSR010C020.ToDateLinkControl = "dte548MSR010C020"
        '
        'lbl547MSR010C020
        '
        Me.lbl547MSR010C020.Location = New System.Drawing.Point(839, 148)
        Me.lbl547MSR010C020.Name = "lbl547MSR010C020"
        Me.lbl547MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl547MSR010C020.TabIndex = 60
        Me.lbl547MSR010C020.Text = "～"
        '
        'chk545MSR010C020
        '
        Me.chk545MSR010C020.Comment = "データ取込日"
        Me.chk545MSR010C020.LinkControls = New String() {"dte546MSR010C020", "dte548MSR010C020"}
        Me.chk545MSR010C020.Location = New System.Drawing.Point(566, 145)
        Me.chk545MSR010C020.Name = "chk545MSR010C020"
        Me.chk545MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk545MSR010C020.TabIndex = 58
        Me.chk545MSR010C020.Text = "データ取込日"
        Me.chk545MSR010C020.UseVisualStyleBackColor = True
        '
        'dte544MSR010C020
        '
        Me.dte544MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte544MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte544MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte544MSR010C020.Location = New System.Drawing.Point(865, 116)
        Me.dte544MSR010C020.Name = "dte544MSR010C020"
        Me.dte544MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte544MSR010C020.TabIndex = 57
        '
        'dte542MSR010C020
        '
        Me.dte542MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte542MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte542MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte542MSR010C020.Location = New System.Drawing.Point(727, 116)
        Me.dte542MSR010C020.Name = "dte542MSR010C020"
        Me.dte542MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte542MSR010C020.TabIndex = 55
        Me.dte542MSR010C020.ToDateLinkControl = "dte544MSR010C020"
        '
        'lbl543MSR010C020
        '
        Me.lbl543MSR010C020.Location = New System.Drawing.Point(839, 121)
        Me.lbl543MSR010C020.Name = "lbl543MSR010C020"
        Me.lbl543MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl543MSR010C020.TabIndex = 56
        Me.lbl543MSR010C020.Text = "～"
        '
        'chk541MSR010C020
        '
        Me.chk541MSR010C020.Comment = "最終更新日"
        Me.chk541MSR010C020.LinkControls = New String() {"dte542MSR010C020", "dte544MSR010C020"}
        Me.chk541MSR010C020.Location = New System.Drawing.Point(566, 118)
        Me.chk541MSR010C020.Name = "chk541MSR010C020"
        Me.chk541MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk541MSR010C020.TabIndex = 54
        Me.chk541MSR010C020.Text = "最終更新日"
        Me.chk541MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb540MSR010C020
        '
        Me.cmb540MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb540MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb540MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb540MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb540MSR010C020.DropDownWidth = 55
        Me.cmb540MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb540MSR010C020.Location = New System.Drawing.Point(727, 89)
        Me.cmb540MSR010C020.MaxLength = 3
        Me.cmb540MSR010C020.Name = "cmb540MSR010C020"
        Me.cmb540MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb540MSR010C020.TabIndex = 53
        Me.cmb540MSR010C020.ValueMember = "CHK_CD"
        '
        'chk539MSR010C020
        '
        Me.chk539MSR010C020.Comment = "統計対象外フラグ"
        Me.chk539MSR010C020.LinkControls = New String() {"cmb540MSR010C020"}
        Me.chk539MSR010C020.Location = New System.Drawing.Point(566, 91)
        Me.chk539MSR010C020.Name = "chk539MSR010C020"
        Me.chk539MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk539MSR010C020.TabIndex = 52
        Me.chk539MSR010C020.Text = "統計対象外フラグ"
        Me.chk539MSR010C020.UseVisualStyleBackColor = True
        '
        'btn536MSR010C020
        '
        Me.btn536MSR010C020.Location = New System.Drawing.Point(582, 62)
        Me.btn536MSR010C020.Name = "btn536MSR010C020"
        Me.btn536MSR010C020.Size = New System.Drawing.Size(87, 23)
        Me.btn536MSR010C020.TabIndex = 49
        Me.btn536MSR010C020.TabStop = False
        Me.btn536MSR010C020.Text = "登録者"
        Me.btn536MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl538MSR010C020
        '
        Me.lbl538MSR010C020.AutoEllipsis = True
        Me.lbl538MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl538MSR010C020.Location = New System.Drawing.Point(823, 63)
        Me.lbl538MSR010C020.Name = "lbl538MSR010C020"
        Me.lbl538MSR010C020.Size = New System.Drawing.Size(135, 20)
        Me.lbl538MSR010C020.TabIndex = 51
        Me.lbl538MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb537MSR010C020
        '
        Me.cmb537MSR010C020.ColWidths = New String() {"8", "20"}
        Me.cmb537MSR010C020.DisplayMember = "STAFF_CD"
        Me.cmb537MSR010C020.DisplayMemberEx = "STAFF_NM"
        Me.cmb537MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb537MSR010C020.DropDownWidth = 235
        Me.cmb537MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb537MSR010C020.LinkControl = "lbl538MSR010C020"
        Me.cmb537MSR010C020.Location = New System.Drawing.Point(727, 62)
        Me.cmb537MSR010C020.MaxLength = 8
        Me.cmb537MSR010C020.Name = "cmb537MSR010C020"
        Me.cmb537MSR010C020.Size = New System.Drawing.Size(93, 23)
        Me.cmb537MSR010C020.StaffCombo = True
        Me.cmb537MSR010C020.TabIndex = 50
        Me.cmb537MSR010C020.ValueMember = "STAFF_CD"
        '
        'chk535MSR010C020
        '
        Me.chk535MSR010C020.Comment = "職員コード"
        Me.chk535MSR010C020.LinkControls = New String() {"cmb537MSR010C020", "btn536MSR010C020"}
        Me.chk535MSR010C020.Location = New System.Drawing.Point(566, 66)
        Me.chk535MSR010C020.Name = "chk535MSR010C020"
        Me.chk535MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk535MSR010C020.TabIndex = 48
        Me.chk535MSR010C020.Tag = "　"
        Me.chk535MSR010C020.UseVisualStyleBackColor = True
        '
        'dte534MSR010C020
        '
        Me.dte534MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte534MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte534MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte534MSR010C020.Location = New System.Drawing.Point(865, 35)
        Me.dte534MSR010C020.Name = "dte534MSR010C020"
        Me.dte534MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte534MSR010C020.TabIndex = 47
        '
        'dte532MSR010C020
        '
        Me.dte532MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte532MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte532MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte532MSR010C020.Location = New System.Drawing.Point(727, 35)
        Me.dte532MSR010C020.Name = "dte532MSR010C020"
        Me.dte532MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte532MSR010C020.TabIndex = 45
        Me.dte532MSR010C020.ToDateLinkControl = "dte534MSR010C020"
        '
        'lbl533MSR010C020
        '
        Me.lbl533MSR010C020.Location = New System.Drawing.Point(839, 40)
        Me.lbl533MSR010C020.Name = "lbl533MSR010C020"
        Me.lbl533MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl533MSR010C020.TabIndex = 46
        Me.lbl533MSR010C020.Text = "～"
        '
        'chk531MSR010C020
        '
        Me.chk531MSR010C020.Comment = "登録完了日"
        Me.chk531MSR010C020.LinkControls = New String() {"dte532MSR010C020", "dte534MSR010C020"}
        Me.chk531MSR010C020.Location = New System.Drawing.Point(566, 37)
        Me.chk531MSR010C020.Name = "chk531MSR010C020"
        Me.chk531MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk531MSR010C020.TabIndex = 44
        Me.chk531MSR010C020.Text = "登録完了日"
        Me.chk531MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl530MSR010C020
        '
        Me.lbl530MSR010C020.AutoEllipsis = True
        Me.lbl530MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl530MSR010C020.Location = New System.Drawing.Point(785, 9)
        Me.lbl530MSR010C020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl530MSR010C020.Name = "lbl530MSR010C020"
        Me.lbl530MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl530MSR010C020.TabIndex = 43
        Me.lbl530MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk528MSR010C020
        '
        Me.chk528MSR010C020.Comment = "登録状況コード"
        Me.chk528MSR010C020.LinkControls = New String() {"cmb529MSR010C020"}
        Me.chk528MSR010C020.Location = New System.Drawing.Point(566, 10)
        Me.chk528MSR010C020.Name = "chk528MSR010C020"
        Me.chk528MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk528MSR010C020.TabIndex = 41
        Me.chk528MSR010C020.Text = "登録状況"
        Me.chk528MSR010C020.UseVisualStyleBackColor = True
        '
        'num527MSR010C020
        '
        Me.num527MSR010C020.CommaFormat = True
        Me.num527MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num527MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num527MSR010C020.Location = New System.Drawing.Point(340, 305)
        Me.num527MSR010C020.Maximum = "99999999999"
        Me.num527MSR010C020.MaxLength = 14
        Me.num527MSR010C020.Minimum = "0"
        Me.num527MSR010C020.Name = "num527MSR010C020"
        Me.num527MSR010C020.Size = New System.Drawing.Size(135, 22)
        Me.num527MSR010C020.TabIndex = 40
        Me.num527MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl526MSR010C020
        '
        Me.lbl526MSR010C020.Location = New System.Drawing.Point(316, 308)
        Me.lbl526MSR010C020.Name = "lbl526MSR010C020"
        Me.lbl526MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl526MSR010C020.TabIndex = 39
        Me.lbl526MSR010C020.Text = "～"
        '
        'num525MSR010C020
        '
        Me.num525MSR010C020.CommaFormat = True
        Me.num525MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num525MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num525MSR010C020.Location = New System.Drawing.Point(181, 305)
        Me.num525MSR010C020.Maximum = "99999999999"
        Me.num525MSR010C020.MaxLength = 14
        Me.num525MSR010C020.Minimum = "0"
        Me.num525MSR010C020.Name = "num525MSR010C020"
        Me.num525MSR010C020.Size = New System.Drawing.Size(135, 22)
        Me.num525MSR010C020.TabIndex = 38
        Me.num525MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk524MSR010C020
        '
        Me.chk524MSR010C020.Comment = "　　　　予定数"
        Me.chk524MSR010C020.LinkControls = New String() {"num525MSR010C020", "num527MSR010C020"}
        Me.chk524MSR010C020.Location = New System.Drawing.Point(20, 307)
        Me.chk524MSR010C020.Name = "chk524MSR010C020"
        Me.chk524MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk524MSR010C020.TabIndex = 37
        Me.chk524MSR010C020.Text = "　　　　予定数"
        Me.chk524MSR010C020.UseVisualStyleBackColor = True
        '
        'num523MSR010C020
        '
        Me.num523MSR010C020.CommaFormat = True
        Me.num523MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num523MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num523MSR010C020.Location = New System.Drawing.Point(340, 278)
        Me.num523MSR010C020.Maximum = "99999999999"
        Me.num523MSR010C020.MaxLength = 14
        Me.num523MSR010C020.Minimum = "0"
        Me.num523MSR010C020.Name = "num523MSR010C020"
        Me.num523MSR010C020.Size = New System.Drawing.Size(135, 22)
        Me.num523MSR010C020.TabIndex = 36
        Me.num523MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl522MSR010C020
        '
        Me.lbl522MSR010C020.Location = New System.Drawing.Point(316, 281)
        Me.lbl522MSR010C020.Name = "lbl522MSR010C020"
        Me.lbl522MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl522MSR010C020.TabIndex = 35
        Me.lbl522MSR010C020.Text = "～"
        '
        'num521MSR010C020
        '
        Me.num521MSR010C020.CommaFormat = True
        Me.num521MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num521MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num521MSR010C020.Location = New System.Drawing.Point(181, 278)
        Me.num521MSR010C020.Maximum = "99999999999"
        Me.num521MSR010C020.MaxLength = 14
        Me.num521MSR010C020.Minimum = "0"
        Me.num521MSR010C020.Name = "num521MSR010C020"
        Me.num521MSR010C020.Size = New System.Drawing.Size(135, 22)
        Me.num521MSR010C020.TabIndex = 34
        Me.num521MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk520MSR010C020
        '
        Me.chk520MSR010C020.Comment = "がん登録数"
        Me.chk520MSR010C020.LinkControls = New String() {"num521MSR010C020", "num523MSR010C020"}
        Me.chk520MSR010C020.Location = New System.Drawing.Point(20, 280)
        Me.chk520MSR010C020.Name = "chk520MSR010C020"
        Me.chk520MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk520MSR010C020.TabIndex = 33
        Me.chk520MSR010C020.Text = "がん登録数"
        Me.chk520MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb515MSR010C020
        '
        Me.cmb515MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb515MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb515MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb515MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb515MSR010C020.DropDownWidth = 55
        Me.cmb515MSR010C020.ImeMode = System.Windows.Forms.ImeMode.On
        Me.cmb515MSR010C020.Location = New System.Drawing.Point(181, 224)
        Me.cmb515MSR010C020.MaxLength = 1
        Me.cmb515MSR010C020.Name = "cmb515MSR010C020"
        Me.cmb515MSR010C020.Size = New System.Drawing.Size(66, 23)
        Me.cmb515MSR010C020.TabIndex = 28
        Me.cmb515MSR010C020.ValueMember = "CHK_CD"
        '
        'chk514MSR010C020
        '
        Me.chk514MSR010C020.Comment = "医療費の有無"
        Me.chk514MSR010C020.LinkControls = New String() {"cmb515MSR010C020"}
        Me.chk514MSR010C020.Location = New System.Drawing.Point(20, 226)
        Me.chk514MSR010C020.Name = "chk514MSR010C020"
        Me.chk514MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk514MSR010C020.TabIndex = 27
        Me.chk514MSR010C020.Text = "医療費の有無"
        Me.chk514MSR010C020.UseVisualStyleBackColor = True
        '
        'num513MSR010C020
        '
        Me.num513MSR010C020.CommaFormat = True
        Me.num513MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num513MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num513MSR010C020.Location = New System.Drawing.Point(264, 197)
        Me.num513MSR010C020.Maximum = "999"
        Me.num513MSR010C020.MaxLength = 3
        Me.num513MSR010C020.Minimum = "0"
        Me.num513MSR010C020.Name = "num513MSR010C020"
        Me.num513MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num513MSR010C020.TabIndex = 26
        Me.num513MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl512MSR010C020
        '
        Me.lbl512MSR010C020.Location = New System.Drawing.Point(238, 201)
        Me.lbl512MSR010C020.Name = "lbl512MSR010C020"
        Me.lbl512MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl512MSR010C020.TabIndex = 25
        Me.lbl512MSR010C020.Text = "～"
        '
        'num511MSR010C020
        '
        Me.num511MSR010C020.CommaFormat = True
        Me.num511MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num511MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num511MSR010C020.Location = New System.Drawing.Point(181, 197)
        Me.num511MSR010C020.Maximum = "999"
        Me.num511MSR010C020.MaxLength = 3
        Me.num511MSR010C020.Minimum = "0"
        Me.num511MSR010C020.Name = "num511MSR010C020"
        Me.num511MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num511MSR010C020.TabIndex = 24
        Me.num511MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk510MSR010C020
        '
        Me.chk510MSR010C020.Comment = "救命救急数"
        Me.chk510MSR010C020.LinkControls = New String() {"num511MSR010C020", "num513MSR010C020"}
        Me.chk510MSR010C020.Location = New System.Drawing.Point(20, 199)
        Me.chk510MSR010C020.Name = "chk510MSR010C020"
        Me.chk510MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk510MSR010C020.TabIndex = 23
        Me.chk510MSR010C020.Text = "救命救急数"
        Me.chk510MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb509MSR010C020
        '
        Me.cmb509MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb509MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb509MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb509MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb509MSR010C020.DropDownWidth = 55
        Me.cmb509MSR010C020.ImeMode = System.Windows.Forms.ImeMode.On
        Me.cmb509MSR010C020.Location = New System.Drawing.Point(181, 170)
        Me.cmb509MSR010C020.MaxLength = 1
        Me.cmb509MSR010C020.Name = "cmb509MSR010C020"
        Me.cmb509MSR010C020.Size = New System.Drawing.Size(66, 23)
        Me.cmb509MSR010C020.TabIndex = 22
        Me.cmb509MSR010C020.ValueMember = "CHK_CD"
        '
        'chk508MSR010C020
        '
        Me.chk508MSR010C020.Comment = "分娩の有無"
        Me.chk508MSR010C020.LinkControls = New String() {"cmb509MSR010C020"}
        Me.chk508MSR010C020.Location = New System.Drawing.Point(20, 172)
        Me.chk508MSR010C020.Name = "chk508MSR010C020"
        Me.chk508MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk508MSR010C020.TabIndex = 21
        Me.chk508MSR010C020.Text = "分娩の有無"
        Me.chk508MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb507MSR010C020
        '
        Me.cmb507MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb507MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb507MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb507MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb507MSR010C020.DropDownWidth = 55
        Me.cmb507MSR010C020.ImeMode = System.Windows.Forms.ImeMode.On
        Me.cmb507MSR010C020.Location = New System.Drawing.Point(181, 143)
        Me.cmb507MSR010C020.MaxLength = 1
        Me.cmb507MSR010C020.Name = "cmb507MSR010C020"
        Me.cmb507MSR010C020.Size = New System.Drawing.Size(66, 23)
        Me.cmb507MSR010C020.TabIndex = 20
        Me.cmb507MSR010C020.ValueMember = "CHK_CD"
        '
        'chk506MSR010C020
        '
        Me.chk506MSR010C020.Comment = "補助項目２の有無"
        Me.chk506MSR010C020.LinkControls = New String() {"cmb507MSR010C020"}
        Me.chk506MSR010C020.Location = New System.Drawing.Point(20, 145)
        Me.chk506MSR010C020.Name = "chk506MSR010C020"
        Me.chk506MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk506MSR010C020.TabIndex = 19
        Me.chk506MSR010C020.Text = "補助項目２の有無"
        Me.chk506MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb505MSR010C020
        '
        Me.cmb505MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb505MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb505MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb505MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb505MSR010C020.DropDownWidth = 55
        Me.cmb505MSR010C020.ImeMode = System.Windows.Forms.ImeMode.On
        Me.cmb505MSR010C020.Location = New System.Drawing.Point(181, 116)
        Me.cmb505MSR010C020.MaxLength = 1
        Me.cmb505MSR010C020.Name = "cmb505MSR010C020"
        Me.cmb505MSR010C020.Size = New System.Drawing.Size(66, 23)
        Me.cmb505MSR010C020.TabIndex = 18
        Me.cmb505MSR010C020.ValueMember = "CHK_CD"
        '
        'chk504MSR010C020
        '
        Me.chk504MSR010C020.Comment = "補助項目１の有無"
        Me.chk504MSR010C020.LinkControls = New String() {"cmb505MSR010C020"}
        Me.chk504MSR010C020.Location = New System.Drawing.Point(20, 118)
        Me.chk504MSR010C020.Name = "chk504MSR010C020"
        Me.chk504MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk504MSR010C020.TabIndex = 17
        Me.chk504MSR010C020.Text = "補助項目１の有無"
        Me.chk504MSR010C020.UseVisualStyleBackColor = True
        '
        'num503MSR010C020
        '
        Me.num503MSR010C020.CommaFormat = True
        Me.num503MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num503MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num503MSR010C020.Location = New System.Drawing.Point(264, 89)
        Me.num503MSR010C020.Maximum = "999"
        Me.num503MSR010C020.MaxLength = 3
        Me.num503MSR010C020.Minimum = "0"
        Me.num503MSR010C020.Name = "num503MSR010C020"
        Me.num503MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num503MSR010C020.TabIndex = 16
        Me.num503MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl502MSR010C020
        '
        Me.lbl502MSR010C020.Location = New System.Drawing.Point(238, 93)
        Me.lbl502MSR010C020.Name = "lbl502MSR010C020"
        Me.lbl502MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl502MSR010C020.TabIndex = 15
        Me.lbl502MSR010C020.Text = "～"
        '
        'num501MSR010C020
        '
        Me.num501MSR010C020.CommaFormat = True
        Me.num501MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num501MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num501MSR010C020.Location = New System.Drawing.Point(181, 89)
        Me.num501MSR010C020.Maximum = "999"
        Me.num501MSR010C020.MaxLength = 3
        Me.num501MSR010C020.Minimum = "0"
        Me.num501MSR010C020.Name = "num501MSR010C020"
        Me.num501MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num501MSR010C020.TabIndex = 14
        Me.num501MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk500MSR010C020
        '
        Me.chk500MSR010C020.Comment = "検査数"
        Me.chk500MSR010C020.LinkControls = New String() {"num501MSR010C020", "num503MSR010C020"}
        Me.chk500MSR010C020.Location = New System.Drawing.Point(20, 91)
        Me.chk500MSR010C020.Name = "chk500MSR010C020"
        Me.chk500MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk500MSR010C020.TabIndex = 13
        Me.chk500MSR010C020.Text = "検査数"
        Me.chk500MSR010C020.UseVisualStyleBackColor = True
        '
        'num499MSR010C020
        '
        Me.num499MSR010C020.CommaFormat = True
        Me.num499MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num499MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num499MSR010C020.Location = New System.Drawing.Point(264, 62)
        Me.num499MSR010C020.Maximum = "999"
        Me.num499MSR010C020.MaxLength = 3
        Me.num499MSR010C020.Minimum = "0"
        Me.num499MSR010C020.Name = "num499MSR010C020"
        Me.num499MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num499MSR010C020.TabIndex = 12
        Me.num499MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl498MSR010C020
        '
        Me.lbl498MSR010C020.Location = New System.Drawing.Point(238, 66)
        Me.lbl498MSR010C020.Name = "lbl498MSR010C020"
        Me.lbl498MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl498MSR010C020.TabIndex = 11
        Me.lbl498MSR010C020.Text = "～"
        '
        'num497MSR010C020
        '
        Me.num497MSR010C020.CommaFormat = True
        Me.num497MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num497MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num497MSR010C020.Location = New System.Drawing.Point(181, 62)
        Me.num497MSR010C020.Maximum = "999"
        Me.num497MSR010C020.MaxLength = 3
        Me.num497MSR010C020.Minimum = "0"
        Me.num497MSR010C020.Name = "num497MSR010C020"
        Me.num497MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num497MSR010C020.TabIndex = 10
        Me.num497MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk496MSR010C020
        '
        Me.chk496MSR010C020.Comment = "治療処置数"
        Me.chk496MSR010C020.LinkControls = New String() {"num497MSR010C020", "num499MSR010C020"}
        Me.chk496MSR010C020.Location = New System.Drawing.Point(20, 64)
        Me.chk496MSR010C020.Name = "chk496MSR010C020"
        Me.chk496MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk496MSR010C020.TabIndex = 9
        Me.chk496MSR010C020.Text = "治療処置数"
        Me.chk496MSR010C020.UseVisualStyleBackColor = True
        '
        'num495MSR010C020
        '
        Me.num495MSR010C020.CommaFormat = True
        Me.num495MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num495MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num495MSR010C020.Location = New System.Drawing.Point(264, 35)
        Me.num495MSR010C020.Maximum = "999"
        Me.num495MSR010C020.MaxLength = 3
        Me.num495MSR010C020.Minimum = "0"
        Me.num495MSR010C020.Name = "num495MSR010C020"
        Me.num495MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num495MSR010C020.TabIndex = 8
        Me.num495MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl494MSR010C020
        '
        Me.lbl494MSR010C020.Location = New System.Drawing.Point(238, 39)
        Me.lbl494MSR010C020.Name = "lbl494MSR010C020"
        Me.lbl494MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl494MSR010C020.TabIndex = 7
        Me.lbl494MSR010C020.Text = "～"
        '
        'num493MSR010C020
        '
        Me.num493MSR010C020.CommaFormat = True
        Me.num493MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num493MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num493MSR010C020.Location = New System.Drawing.Point(181, 35)
        Me.num493MSR010C020.Maximum = "999"
        Me.num493MSR010C020.MaxLength = 3
        Me.num493MSR010C020.Minimum = "0"
        Me.num493MSR010C020.Name = "num493MSR010C020"
        Me.num493MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num493MSR010C020.TabIndex = 6
        Me.num493MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk492MSR010C020
        '
        Me.chk492MSR010C020.Comment = "手術数"
        Me.chk492MSR010C020.LinkControls = New String() {"num493MSR010C020", "num495MSR010C020"}
        Me.chk492MSR010C020.Location = New System.Drawing.Point(20, 37)
        Me.chk492MSR010C020.Name = "chk492MSR010C020"
        Me.chk492MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk492MSR010C020.TabIndex = 5
        Me.chk492MSR010C020.Text = "手術数"
        Me.chk492MSR010C020.UseVisualStyleBackColor = True
        '
        'num491MSR010C020
        '
        Me.num491MSR010C020.CommaFormat = True
        Me.num491MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num491MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num491MSR010C020.Location = New System.Drawing.Point(264, 8)
        Me.num491MSR010C020.Maximum = "999"
        Me.num491MSR010C020.MaxLength = 3
        Me.num491MSR010C020.Minimum = "0"
        Me.num491MSR010C020.Name = "num491MSR010C020"
        Me.num491MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num491MSR010C020.TabIndex = 4
        Me.num491MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl490MSR010C020
        '
        Me.lbl490MSR010C020.Location = New System.Drawing.Point(238, 12)
        Me.lbl490MSR010C020.Name = "lbl490MSR010C020"
        Me.lbl490MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl490MSR010C020.TabIndex = 3
        Me.lbl490MSR010C020.Text = "～"
        '
        'num489MSR010C020
        '
        Me.num489MSR010C020.CommaFormat = True
        Me.num489MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num489MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num489MSR010C020.Location = New System.Drawing.Point(181, 8)
        Me.num489MSR010C020.Maximum = "999"
        Me.num489MSR010C020.MaxLength = 3
        Me.num489MSR010C020.Minimum = "0"
        Me.num489MSR010C020.Name = "num489MSR010C020"
        Me.num489MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num489MSR010C020.TabIndex = 2
        Me.num489MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk488MSR010C020
        '
        Me.chk488MSR010C020.Comment = "病名数"
        Me.chk488MSR010C020.LinkControls = New String() {"num489MSR010C020", "num491MSR010C020"}
        Me.chk488MSR010C020.Location = New System.Drawing.Point(20, 10)
        Me.chk488MSR010C020.Name = "chk488MSR010C020"
        Me.chk488MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk488MSR010C020.TabIndex = 1
        Me.chk488MSR010C020.Text = "病名数"
        Me.chk488MSR010C020.UseVisualStyleBackColor = True
        '
        'num519MSR010C020
        '
        Me.num519MSR010C020.CommaFormat = True
        Me.num519MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num519MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num519MSR010C020.Location = New System.Drawing.Point(340, 251)
        Me.num519MSR010C020.Maximum = "99999999999"
        Me.num519MSR010C020.MaxLength = 14
        Me.num519MSR010C020.Minimum = "0"
        Me.num519MSR010C020.Name = "num519MSR010C020"
        Me.num519MSR010C020.Size = New System.Drawing.Size(135, 22)
        Me.num519MSR010C020.TabIndex = 32
        Me.num519MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl518MSR010C020
        '
        Me.lbl518MSR010C020.Location = New System.Drawing.Point(316, 254)
        Me.lbl518MSR010C020.Name = "lbl518MSR010C020"
        Me.lbl518MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl518MSR010C020.TabIndex = 31
        Me.lbl518MSR010C020.Text = "～"
        '
        'num517MSR010C020
        '
        Me.num517MSR010C020.CommaFormat = True
        Me.num517MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num517MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num517MSR010C020.Location = New System.Drawing.Point(181, 251)
        Me.num517MSR010C020.Maximum = "99999999999"
        Me.num517MSR010C020.MaxLength = 14
        Me.num517MSR010C020.Minimum = "0"
        Me.num517MSR010C020.Name = "num517MSR010C020"
        Me.num517MSR010C020.Size = New System.Drawing.Size(135, 22)
        Me.num517MSR010C020.TabIndex = 30
        Me.num517MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk516MSR010C020
        '
        Me.chk516MSR010C020.Comment = "パス数"
        Me.chk516MSR010C020.LinkControls = New String() {"num517MSR010C020", "num519MSR010C020"}
        Me.chk516MSR010C020.Location = New System.Drawing.Point(20, 253)
        Me.chk516MSR010C020.Name = "chk516MSR010C020"
        Me.chk516MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk516MSR010C020.TabIndex = 29
        Me.chk516MSR010C020.Text = "パス数"
        Me.chk516MSR010C020.UseVisualStyleBackColor = True
        '
        'tpg553MSR010C020
        '
        Me.tpg553MSR010C020.Controls.Add(Me.cmb577MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.cmb564MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.lik584MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.txt583MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.chk582MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.lbl578MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.btn576MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.chk575MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.lik581MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.txt580MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.chk579MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.chk572MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.cmb573MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.lbl574MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.lik571MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.txt570MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.chk569MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.lbl565MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.btn563MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.chk562MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.lik568MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.txt567MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.chk566MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.chk559MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.cmb560MSR010C020)
        Me.tpg553MSR010C020.Controls.Add(Me.lbl561MSR010C020)
        Me.tpg553MSR010C020.Location = New System.Drawing.Point(4, 25)
        Me.tpg553MSR010C020.Name = "tpg553MSR010C020"
        Me.tpg553MSR010C020.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg553MSR010C020.Size = New System.Drawing.Size(1132, 411)
        Me.tpg553MSR010C020.TabIndex = 7
        Me.tpg553MSR010C020.Text = "入退院３"
        '
        'cmb577MSR010C020
        '
        Me.cmb577MSR010C020.ColWidths = New String() {"9", "30"}
        Me.cmb577MSR010C020.DisplayMember = "MED_AGENCY_CD"
        Me.cmb577MSR010C020.DisplayMemberEx = "MED_AGENCY_NM"
        Me.cmb577MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb577MSR010C020.DropDownWidth = 320
        Me.cmb577MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb577MSR010C020.LinkControl = "lbl578MSR010C020"
        Me.cmb577MSR010C020.Location = New System.Drawing.Point(160, 197)
        Me.cmb577MSR010C020.MaxLength = 9
        Me.cmb577MSR010C020.Name = "cmb577MSR010C020"
        Me.cmb577MSR010C020.Size = New System.Drawing.Size(100, 23)
        Me.cmb577MSR010C020.TabIndex = 47
        Me.cmb577MSR010C020.ValueMember = "MED_AGENCY_CD"
        '
        'cmb564MSR010C020
        '
        Me.cmb564MSR010C020.ColWidths = New String() {"9", "30"}
        Me.cmb564MSR010C020.DisplayMember = "MED_AGENCY_CD"
        Me.cmb564MSR010C020.DisplayMemberEx = "MED_AGENCY_NM"
        Me.cmb564MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb564MSR010C020.DropDownWidth = 320
        Me.cmb564MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb564MSR010C020.LinkControl = "lbl565MSR010C020"
        Me.cmb564MSR010C020.Location = New System.Drawing.Point(160, 35)
        Me.cmb564MSR010C020.MaxLength = 9
        Me.cmb564MSR010C020.Name = "cmb564MSR010C020"
        Me.cmb564MSR010C020.Size = New System.Drawing.Size(100, 23)
        Me.cmb564MSR010C020.TabIndex = 34
        Me.cmb564MSR010C020.ValueMember = "MED_AGENCY_CD"
    End Sub

End Class
