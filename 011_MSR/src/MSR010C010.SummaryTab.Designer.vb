Partial Class MSR010C010
    Inherits MSR.MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'cmb431MSR010C010
        '
        Me.cmb431MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb431MSR010C010.DropDownWidth = 40
        Me.cmb431MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb431MSR010C010.Location = New System.Drawing.Point(391, 35)
        Me.cmb431MSR010C010.MaxLength = 3
        Me.cmb431MSR010C010.Name = "cmb431MSR010C010"
        Me.cmb431MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb431MSR010C010.TabIndex = 8
        Me.cmb431MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb429MSR010C010
        '
        Me.cmb429MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb429MSR010C010.DisplayMember = "MNGSTATUS_CD"
        Me.cmb429MSR010C010.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb429MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb429MSR010C010.DropDownWidth = 188
        Me.cmb429MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb429MSR010C010.LinkControl = "lbl430MSR010C010"
        Me.cmb429MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.cmb429MSR010C010.MaxLength = 2
        Me.cmb429MSR010C010.Name = "cmb429MSR010C010"
        Me.cmb429MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb429MSR010C010.TabIndex = 6
        Me.cmb429MSR010C010.ValueMember = "MNGSTATUS_CD"
        '
        'lbl430MSR010C010
        '
        Me.lbl430MSR010C010.AutoEllipsis = True
        Me.lbl430MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl430MSR010C010.Location = New System.Drawing.Point(218, 36)
        Me.lbl430MSR010C010.Name = "lbl430MSR010C010"
        Me.lbl430MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl430MSR010C010.TabIndex = 7
        Me.lbl430MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk449MSR010C010
        '
        Me.chk449MSR010C010.Comment = "所在場所コード"
        Me.chk449MSR010C010.LinkControls = New String() {"cmb450MSR010C010"}
        Me.chk449MSR010C010.Location = New System.Drawing.Point(566, 37)
        Me.chk449MSR010C010.Name = "chk449MSR010C010"
        Me.chk449MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk449MSR010C010.TabIndex = 25
        Me.chk449MSR010C010.Text = "貸出場所"
        Me.chk449MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb450MSR010C010
        '
        Me.cmb450MSR010C010.ColWidths = New String() {"3", "20"}
        Me.cmb450MSR010C010.DisplayMember = "LCT_CD"
        Me.cmb450MSR010C010.DisplayMemberEx = "LCT_NM"
        Me.cmb450MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb450MSR010C010.DropDownWidth = 196
        Me.cmb450MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb450MSR010C010.LinkControl = "lbl451MSR010C010"
        Me.cmb450MSR010C010.Location = New System.Drawing.Point(706, 35)
        Me.cmb450MSR010C010.MaxLength = 3
        Me.cmb450MSR010C010.Name = "cmb450MSR010C010"
        Me.cmb450MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb450MSR010C010.TabIndex = 26
        Me.cmb450MSR010C010.ValueMember = "LCT_CD"
        '
        'lbl451MSR010C010
        '
        Me.lbl451MSR010C010.AutoEllipsis = True
        Me.lbl451MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl451MSR010C010.Location = New System.Drawing.Point(764, 36)
        Me.lbl451MSR010C010.Name = "lbl451MSR010C010"
        Me.lbl451MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl451MSR010C010.TabIndex = 27
        Me.lbl451MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte427MSR010C010
        '
        Me.dte427MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte427MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte427MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte427MSR010C010.Location = New System.Drawing.Point(298, 8)
        Me.dte427MSR010C010.Name = "dte427MSR010C010"
        Me.dte427MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte427MSR010C010.TabIndex = 4
        '
        'dte425MSR010C010
        '
        Me.dte425MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte425MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte425MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte425MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.dte425MSR010C010.Name = "dte425MSR010C010"
        Me.dte425MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte425MSR010C010.TabIndex = 2
        Me.dte425MSR010C010.ToDateLinkControl = "dte427MSR010C010"
        '
        'lbl426MSR010C010
        '
        Me.lbl426MSR010C010.AutoSize = True
        Me.lbl426MSR010C010.Location = New System.Drawing.Point(272, 13)
        Me.lbl426MSR010C010.Name = "lbl426MSR010C010"
        Me.lbl426MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl426MSR010C010.TabIndex = 3
        Me.lbl426MSR010C010.Text = "～"
        '
        'chk424MSR010C010
        '
        Me.chk424MSR010C010.Comment = "受領日"
        Me.chk424MSR010C010.LinkControls = New String() {"dte425MSR010C010", "dte427MSR010C010"}
        Me.chk424MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk424MSR010C010.Name = "chk424MSR010C010"
        Me.chk424MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk424MSR010C010.TabIndex = 1
        Me.chk424MSR010C010.Text = "受領日"
        Me.chk424MSR010C010.UseVisualStyleBackColor = True
        '
        'tpg478MSR010C010
        '
        Me.tpg478MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg478MSR010C010.Controls.Add(Me.dte498MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.dte496MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl497MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk495MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.msk532MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.msk530MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl531MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk529MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lik528MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.txt527MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk526MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.btn523MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl525MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.cmb524MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk522MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk519MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.cmb520MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl521MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.dte518MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.dte516MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl517MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk515MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.dte514MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.dte512MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl513MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk511MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.dte510MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.dte508MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl509MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk507MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk500MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.cmb503MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.cmb501MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl502MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk504MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.cmb505MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl506MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.btn492MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl494MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.cmb493MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk491MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk487MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.cmb490MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.cmb488MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl489MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk483MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.cmb486MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.cmb484MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl485MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.dte482MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.dte480MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.lbl481MSR010C010)
        Me.tpg478MSR010C010.Controls.Add(Me.chk479MSR010C010)
        Me.tpg478MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg478MSR010C010.Name = "tpg478MSR010C010"
        Me.tpg478MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg478MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg478MSR010C010.TabIndex = 11
        Me.tpg478MSR010C010.Text = "サマリ"
        '
        'dte498MSR010C010
        '
        Me.dte498MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte498MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte498MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte498MSR010C010.Location = New System.Drawing.Point(298, 116)
        Me.dte498MSR010C010.Name = "dte498MSR010C010"
        Me.dte498MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte498MSR010C010.TabIndex = 20
        '
        'dte496MSR010C010
        '
        Me.dte496MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte496MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte496MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte496MSR010C010.Location = New System.Drawing.Point(160, 116)
        Me.dte496MSR010C010.Name = "dte496MSR010C010"
        Me.dte496MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte496MSR010C010.TabIndex = 18
        Me.dte496MSR010C010.ToDateLinkControl = "dte498MSR010C010"
        '
        'lbl497MSR010C010
        '
        Me.lbl497MSR010C010.Location = New System.Drawing.Point(272, 121)
        Me.lbl497MSR010C010.Name = "lbl497MSR010C010"
        Me.lbl497MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl497MSR010C010.TabIndex = 19
        Me.lbl497MSR010C010.Text = "～"
        '
        'chk495MSR010C010
        '
        Me.chk495MSR010C010.Comment = "承認日"
        Me.chk495MSR010C010.LinkControls = New String() {"dte496MSR010C010", "dte498MSR010C010"}
        Me.chk495MSR010C010.Location = New System.Drawing.Point(20, 118)
        Me.chk495MSR010C010.Name = "chk495MSR010C010"
        Me.chk495MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk495MSR010C010.TabIndex = 17
        Me.chk495MSR010C010.Text = "承認日"
        Me.chk495MSR010C010.UseVisualStyleBackColor = True
        '
        'msk532MSR010C010
        '
        Me.msk532MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk532MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk532MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk532MSR010C010.Location = New System.Drawing.Point(820, 251)
        Me.msk532MSR010C010.Mask = "D0000-0000"
        Me.msk532MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk532MSR010C010.Name = "msk532MSR010C010"
        Me.msk532MSR010C010.ResetOnSpace = False
        Me.msk532MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk532MSR010C010.TabIndex = 53
        '
        'msk530MSR010C010
        '
        Me.msk530MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk530MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk530MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk530MSR010C010.Location = New System.Drawing.Point(706, 251)
        Me.msk530MSR010C010.Mask = "D0000-0000"
        Me.msk530MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk530MSR010C010.Name = "msk530MSR010C010"
        Me.msk530MSR010C010.ResetOnSpace = False
        Me.msk530MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk530MSR010C010.TabIndex = 51
        '
        'lbl531MSR010C010
        '
        Me.lbl531MSR010C010.Location = New System.Drawing.Point(794, 255)
        Me.lbl531MSR010C010.Name = "lbl531MSR010C010"
        Me.lbl531MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl531MSR010C010.TabIndex = 52
        Me.lbl531MSR010C010.Text = "～"
        '
        'chk529MSR010C010
        '
        Me.chk529MSR010C010.Comment = "伝票番号"
        Me.chk529MSR010C010.LinkControls = New String() {"msk530MSR010C010", "msk532MSR010C010"}
        Me.chk529MSR010C010.Location = New System.Drawing.Point(566, 253)
        Me.chk529MSR010C010.Name = "chk529MSR010C010"
        Me.chk529MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk529MSR010C010.TabIndex = 50
        Me.chk529MSR010C010.Text = "伝票番号"
        Me.chk529MSR010C010.UseVisualStyleBackColor = True
        '
        'lik528MSR010C010
        '
        Me.lik528MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik528MSR010C010.LinkNextFocusControl = "txt527MSR010C010"
        Me.lik528MSR010C010.Location = New System.Drawing.Point(706, 220)
        Me.lik528MSR010C010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik528MSR010C010.Name = "lik528MSR010C010"
        Me.lik528MSR010C010.Size = New System.Drawing.Size(195, 22)
        Me.lik528MSR010C010.TabIndex = 49
        '
        'txt527MSR010C010
        '
        Me.txt527MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt527MSR010C010.Location = New System.Drawing.Point(706, 197)
        Me.txt527MSR010C010.MaxLength = 20
        Me.txt527MSR010C010.Name = "txt527MSR010C010"
        Me.txt527MSR010C010.Size = New System.Drawing.Size(280, 22)
        Me.txt527MSR010C010.TabIndex = 48
        '
        'chk526MSR010C010
        '
        Me.chk526MSR010C010.Comment = "借用者名"
        Me.chk526MSR010C010.LinkControls = New String() {"txt527MSR010C010", "lik528MSR010C010"}
        Me.chk526MSR010C010.Location = New System.Drawing.Point(566, 199)
        Me.chk526MSR010C010.Name = "chk526MSR010C010"
        Me.chk526MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk526MSR010C010.TabIndex = 47
        Me.chk526MSR010C010.Text = "借用者名"
        Me.chk526MSR010C010.UseVisualStyleBackColor = True
        '
        'btn523MSR010C010
        '
        Me.btn523MSR010C010.Location = New System.Drawing.Point(582, 170)
        Me.btn523MSR010C010.Name = "btn523MSR010C010"
        Me.btn523MSR010C010.Size = New System.Drawing.Size(95, 23)
        Me.btn523MSR010C010.TabIndex = 44
        Me.btn523MSR010C010.TabStop = False
        Me.btn523MSR010C010.Text = "借用者氏名"
        Me.btn523MSR010C010.UseVisualStyleBackColor = True
        '
        'lbl525MSR010C010
        '
        Me.lbl525MSR010C010.AutoEllipsis = True
        Me.lbl525MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl525MSR010C010.Location = New System.Drawing.Point(802, 171)
        Me.lbl525MSR010C010.Name = "lbl525MSR010C010"
        Me.lbl525MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl525MSR010C010.TabIndex = 46
        Me.lbl525MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb524MSR010C010
        '
        Me.cmb524MSR010C010.ColWidths = New String() {"8", "20"}
        Me.cmb524MSR010C010.DisplayMember = "STAFF_CD"
        Me.cmb524MSR010C010.DisplayMemberEx = "STAFF_NM"
        Me.cmb524MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb524MSR010C010.DropDownWidth = 235
        Me.cmb524MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb524MSR010C010.LinkControl = "lbl525MSR010C010"
        Me.cmb524MSR010C010.Location = New System.Drawing.Point(706, 170)
        Me.cmb524MSR010C010.MaxLength = 8
        Me.cmb524MSR010C010.Name = "cmb524MSR010C010"
        Me.cmb524MSR010C010.Size = New System.Drawing.Size(93, 23)
        Me.cmb524MSR010C010.StaffCombo = True
        Me.cmb524MSR010C010.TabIndex = 45
        Me.cmb524MSR010C010.ValueMember = "STAFF_CD"
        '
        'chk522MSR010C010
        '
        Me.chk522MSR010C010.Comment = "職員コード"
        Me.chk522MSR010C010.LinkControls = New String() {"cmb524MSR010C010", "btn523MSR010C010"}
        Me.chk522MSR010C010.Location = New System.Drawing.Point(566, 172)
        Me.chk522MSR010C010.Name = "chk522MSR010C010"
        Me.chk522MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk522MSR010C010.TabIndex = 43
        Me.chk522MSR010C010.Tag = "　"
        Me.chk522MSR010C010.UseVisualStyleBackColor = True
        '
        'chk519MSR010C010
        '
        Me.chk519MSR010C010.Comment = "職員部門コード"
        Me.chk519MSR010C010.LinkControls = New String() {"cmb520MSR010C010"}
        Me.chk519MSR010C010.Location = New System.Drawing.Point(566, 145)
        Me.chk519MSR010C010.Name = "chk519MSR010C010"
        Me.chk519MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk519MSR010C010.TabIndex = 40
        Me.chk519MSR010C010.Text = "借用者部門"
        Me.chk519MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb520MSR010C010
        '
        Me.cmb520MSR010C010.ColWidths = New String() {"3", "20"}
        Me.cmb520MSR010C010.DisplayMember = "STAFFDIV_CD"
        Me.cmb520MSR010C010.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb520MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb520MSR010C010.DropDownWidth = 196
        Me.cmb520MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb520MSR010C010.LinkControl = "lbl521MSR010C010"
        Me.cmb520MSR010C010.Location = New System.Drawing.Point(706, 143)
        Me.cmb520MSR010C010.MaxLength = 3
        Me.cmb520MSR010C010.Name = "cmb520MSR010C010"
        Me.cmb520MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb520MSR010C010.TabIndex = 41
        Me.cmb520MSR010C010.ValueMember = "STAFFDIV_CD"
        '
        'lbl521MSR010C010
        '
        Me.lbl521MSR010C010.AutoEllipsis = True
        Me.lbl521MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl521MSR010C010.Location = New System.Drawing.Point(764, 144)
        Me.lbl521MSR010C010.Name = "lbl521MSR010C010"
        Me.lbl521MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl521MSR010C010.TabIndex = 42
        Me.lbl521MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte518MSR010C010
        '
        Me.dte518MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte518MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte518MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte518MSR010C010.Location = New System.Drawing.Point(844, 116)
        Me.dte518MSR010C010.Name = "dte518MSR010C010"
        Me.dte518MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte518MSR010C010.TabIndex = 39
        '
        'dte516MSR010C010
        '
        Me.dte516MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte516MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte516MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte516MSR010C010.Location = New System.Drawing.Point(706, 116)
        Me.dte516MSR010C010.Name = "dte516MSR010C010"
        Me.dte516MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte516MSR010C010.TabIndex = 37
        Me.dte516MSR010C010.ToDateLinkControl = "dte518MSR010C010"
        '
        'lbl517MSR010C010
        '
        Me.lbl517MSR010C010.Location = New System.Drawing.Point(818, 121)
        Me.lbl517MSR010C010.Name = "lbl517MSR010C010"
        Me.lbl517MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl517MSR010C010.TabIndex = 38
        Me.lbl517MSR010C010.Text = "～"
        '
        'chk515MSR010C010
        '
        Me.chk515MSR010C010.Comment = "返却日"
        Me.chk515MSR010C010.LinkControls = New String() {"dte516MSR010C010", "dte518MSR010C010"}
        Me.chk515MSR010C010.Location = New System.Drawing.Point(566, 118)
        Me.chk515MSR010C010.Name = "chk515MSR010C010"
        Me.chk515MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk515MSR010C010.TabIndex = 36
        Me.chk515MSR010C010.Text = "返却日"
        Me.chk515MSR010C010.UseVisualStyleBackColor = True
        '
        'dte514MSR010C010
        '
        Me.dte514MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte514MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte514MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte514MSR010C010.Location = New System.Drawing.Point(844, 89)
        Me.dte514MSR010C010.Name = "dte514MSR010C010"
        Me.dte514MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte514MSR010C010.TabIndex = 35
        '
        'dte512MSR010C010
        '
        Me.dte512MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte512MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte512MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte512MSR010C010.Location = New System.Drawing.Point(706, 89)
        Me.dte512MSR010C010.Name = "dte512MSR010C010"
        Me.dte512MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte512MSR010C010.TabIndex = 33
        Me.dte512MSR010C010.ToDateLinkControl = "dte514MSR010C010"
        '
        'lbl513MSR010C010
        '
        Me.lbl513MSR010C010.Location = New System.Drawing.Point(818, 94)
        Me.lbl513MSR010C010.Name = "lbl513MSR010C010"
        Me.lbl513MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl513MSR010C010.TabIndex = 34
        Me.lbl513MSR010C010.Text = "～"
        '
        'chk511MSR010C010
        '
        Me.chk511MSR010C010.Comment = "返却予定日"
        Me.chk511MSR010C010.LinkControls = New String() {"dte512MSR010C010", "dte514MSR010C010"}
        Me.chk511MSR010C010.Location = New System.Drawing.Point(566, 91)
        Me.chk511MSR010C010.Name = "chk511MSR010C010"
        Me.chk511MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk511MSR010C010.TabIndex = 32
        Me.chk511MSR010C010.Text = "返却予定日"
        Me.chk511MSR010C010.UseVisualStyleBackColor = True
        '
        'dte510MSR010C010
        '
        Me.dte510MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte510MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte510MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte510MSR010C010.Location = New System.Drawing.Point(844, 62)
        Me.dte510MSR010C010.Name = "dte510MSR010C010"
        Me.dte510MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte510MSR010C010.TabIndex = 31
        '
        'dte508MSR010C010
        '
        Me.dte508MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte508MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte508MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte508MSR010C010.Location = New System.Drawing.Point(706, 62)
        Me.dte508MSR010C010.Name = "dte508MSR010C010"
        Me.dte508MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte508MSR010C010.TabIndex = 29
        Me.dte508MSR010C010.ToDateLinkControl = "dte510MSR010C010"
        '
        'lbl509MSR010C010
        '
        Me.lbl509MSR010C010.Location = New System.Drawing.Point(818, 67)
        Me.lbl509MSR010C010.Name = "lbl509MSR010C010"
        Me.lbl509MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl509MSR010C010.TabIndex = 30
        Me.lbl509MSR010C010.Text = "～"
        '
        'chk507MSR010C010
        '
        Me.chk507MSR010C010.Comment = "貸出日"
        Me.chk507MSR010C010.LinkControls = New String() {"dte508MSR010C010", "dte510MSR010C010"}
        Me.chk507MSR010C010.Location = New System.Drawing.Point(566, 64)
        Me.chk507MSR010C010.Name = "chk507MSR010C010"
        Me.chk507MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk507MSR010C010.TabIndex = 28
        Me.chk507MSR010C010.Text = "貸出日"
        Me.chk507MSR010C010.UseVisualStyleBackColor = True
        '
        'chk500MSR010C010
        '
        Me.chk500MSR010C010.Comment = "貸出目的コード"
        Me.chk500MSR010C010.LinkControls = New String() {"cmb501MSR010C010", "cmb503MSR010C010"}
        Me.chk500MSR010C010.Location = New System.Drawing.Point(566, 10)
        Me.chk500MSR010C010.Name = "chk500MSR010C010"
        Me.chk500MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk500MSR010C010.TabIndex = 21
        Me.chk500MSR010C010.Text = "貸出目的"
        Me.chk500MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb503MSR010C010
        '
        Me.cmb503MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb503MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb503MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb503MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb503MSR010C010.DropDownWidth = 40
        Me.cmb503MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb503MSR010C010.Location = New System.Drawing.Point(937, 8)
        Me.cmb503MSR010C010.MaxLength = 3
        Me.cmb503MSR010C010.Name = "cmb503MSR010C010"
        Me.cmb503MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb503MSR010C010.TabIndex = 24
        Me.cmb503MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb501MSR010C010
        '
        Me.cmb501MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb501MSR010C010.DisplayMember = "LENDAIM_CD"
        Me.cmb501MSR010C010.DisplayMemberEx = "LENDAIM_NM"
        Me.cmb501MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb501MSR010C010.DropDownWidth = 188
        Me.cmb501MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb501MSR010C010.LinkControl = "lbl502MSR010C010"
        Me.cmb501MSR010C010.Location = New System.Drawing.Point(706, 8)
        Me.cmb501MSR010C010.MaxLength = 2
        Me.cmb501MSR010C010.Name = "cmb501MSR010C010"
        Me.cmb501MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb501MSR010C010.TabIndex = 22
        Me.cmb501MSR010C010.ValueMember = "LENDAIM_CD"
        '
        'lbl502MSR010C010
        '
        Me.lbl502MSR010C010.AutoEllipsis = True
        Me.lbl502MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl502MSR010C010.Location = New System.Drawing.Point(764, 9)
        Me.lbl502MSR010C010.Name = "lbl502MSR010C010"
        Me.lbl502MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl502MSR010C010.TabIndex = 23
        Me.lbl502MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk504MSR010C010
        '
        Me.chk504MSR010C010.Comment = "所在場所コード"
        Me.chk504MSR010C010.LinkControls = New String() {"cmb505MSR010C010"}
        Me.chk504MSR010C010.Location = New System.Drawing.Point(566, 37)
        Me.chk504MSR010C010.Name = "chk504MSR010C010"
        Me.chk504MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk504MSR010C010.TabIndex = 25
        Me.chk504MSR010C010.Text = "貸出場所"
        Me.chk504MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb505MSR010C010
        '
        Me.cmb505MSR010C010.ColWidths = New String() {"3", "20"}
        Me.cmb505MSR010C010.DisplayMember = "LCT_CD"
        Me.cmb505MSR010C010.DisplayMemberEx = "LCT_NM"
        Me.cmb505MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb505MSR010C010.DropDownWidth = 196
        Me.cmb505MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb505MSR010C010.LinkControl = "lbl506MSR010C010"
        Me.cmb505MSR010C010.Location = New System.Drawing.Point(706, 35)
        Me.cmb505MSR010C010.MaxLength = 3
        Me.cmb505MSR010C010.Name = "cmb505MSR010C010"
        Me.cmb505MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb505MSR010C010.TabIndex = 26
        Me.cmb505MSR010C010.ValueMember = "LCT_CD"
        '
        'lbl506MSR010C010
        '
        Me.lbl506MSR010C010.AutoEllipsis = True
        Me.lbl506MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl506MSR010C010.Location = New System.Drawing.Point(764, 36)
        Me.lbl506MSR010C010.Name = "lbl506MSR010C010"
        Me.lbl506MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl506MSR010C010.TabIndex = 27
        Me.lbl506MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn492MSR010C010
        '
        Me.btn492MSR010C010.Location = New System.Drawing.Point(36, 89)
        Me.btn492MSR010C010.Name = "btn492MSR010C010"
        Me.btn492MSR010C010.Size = New System.Drawing.Size(87, 23)
        Me.btn492MSR010C010.TabIndex = 14
        Me.btn492MSR010C010.TabStop = False
        Me.btn492MSR010C010.Text = "作成者"
        Me.btn492MSR010C010.UseVisualStyleBackColor = True
        '
        'lbl494MSR010C010
        '
        Me.lbl494MSR010C010.AutoEllipsis = True
        Me.lbl494MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl494MSR010C010.Location = New System.Drawing.Point(256, 90)
        Me.lbl494MSR010C010.Name = "lbl494MSR010C010"
        Me.lbl494MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl494MSR010C010.TabIndex = 16
        Me.lbl494MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb493MSR010C010
        '
        Me.cmb493MSR010C010.ColWidths = New String() {"8", "20"}
        Me.cmb493MSR010C010.DisplayMember = "STAFF_CD"
        Me.cmb493MSR010C010.DisplayMemberEx = "STAFF_NM"
    End Sub

End Class
