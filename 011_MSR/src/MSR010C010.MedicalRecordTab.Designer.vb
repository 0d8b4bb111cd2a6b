Partial Class MSR010C010
    Inherits MSR.MSR000C020

    '''<summary>
    '''Designer で必要です。
    '''</summary>
    '''<remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.cmb393MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb393MSR010C010.LinkControl = "lbl394MSR010C010"
        Me.cmb393MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.cmb393MSR010C010.MaxLength = 2
        Me.cmb393MSR010C010.Name = "cmb393MSR010C010"
        Me.cmb393MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb393MSR010C010.TabIndex = 2
        Me.cmb393MSR010C010.ValueMember = "IN_METHOD_CD"
        '
        'lbl394MSR010C010
        '
        Me.lbl394MSR010C010.AutoEllipsis = True
        Me.lbl394MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl394MSR010C010.Location = New System.Drawing.Point(218, 9)
        Me.lbl394MSR010C010.Name = "lbl394MSR010C010"
        Me.lbl394MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl394MSR010C010.TabIndex = 3
        Me.lbl394MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk416MSR010C010
        '
        Me.chk416MSR010C010.Comment = "重症区分コード"
        Me.chk416MSR010C010.LinkControls = New String() {"cmb417MSR010C010"}
        Me.chk416MSR010C010.Location = New System.Drawing.Point(20, 145)
        Me.chk416MSR010C010.Name = "chk416MSR010C010"
        Me.chk416MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk416MSR010C010.TabIndex = 25
        Me.chk416MSR010C010.Text = "重症区分"
        Me.chk416MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb417MSR010C010
        '
        Me.cmb417MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb417MSR010C010.DisplayMember = "SEVERE_DIV_CD"
        Me.cmb417MSR010C010.DisplayMemberEx = "SEVERE_DIV_NM"
        Me.cmb417MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb417MSR010C010.DropDownWidth = 188
        Me.cmb417MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb417MSR010C010.LinkControl = "lbl418MSR010C010"
        Me.cmb417MSR010C010.Location = New System.Drawing.Point(160, 143)
        Me.cmb417MSR010C010.MaxLength = 2
        Me.cmb417MSR010C010.Name = "cmb417MSR010C010"
        Me.cmb417MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb417MSR010C010.TabIndex = 26
        Me.cmb417MSR010C010.ValueMember = "SEVERE_DIV_CD"
        '
        'lbl418MSR010C010
        '
        Me.lbl418MSR010C010.AutoEllipsis = True
        Me.lbl418MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl418MSR010C010.Location = New System.Drawing.Point(218, 144)
        Me.lbl418MSR010C010.Name = "lbl418MSR010C010"
        Me.lbl418MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl418MSR010C010.TabIndex = 27
        Me.lbl418MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl415MSR010C010
        '
        Me.lbl415MSR010C010.Location = New System.Drawing.Point(491, 120)
        Me.lbl415MSR010C010.Name = "lbl415MSR010C010"
        Me.lbl415MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl415MSR010C010.TabIndex = 24
        Me.lbl415MSR010C010.Text = "月"
        '
        'num414MSR010C010
        '
        Me.num414MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num414MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num414MSR010C010.Location = New System.Drawing.Point(434, 116)
        Me.num414MSR010C010.Maximum = "99"
        Me.num414MSR010C010.MaxLength = 2
        Me.num414MSR010C010.Minimum = "0"
        Me.num414MSR010C010.Name = "num414MSR010C010"
        Me.num414MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num414MSR010C010.TabIndex = 23
        Me.num414MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl413MSR010C010
        '
        Me.lbl413MSR010C010.Location = New System.Drawing.Point(408, 120)
        Me.lbl413MSR010C010.Name = "lbl413MSR010C010"
        Me.lbl413MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl413MSR010C010.TabIndex = 22
        Me.lbl413MSR010C010.Text = "歳"
        '
        'num412MSR010C010
        '
        Me.num412MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num412MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num412MSR010C010.Location = New System.Drawing.Point(351, 116)
        Me.num412MSR010C010.Maximum = "999"
        Me.num412MSR010C010.MaxLength = 3
        Me.num412MSR010C010.Minimum = "0"
        Me.num412MSR010C010.Name = "num412MSR010C010"
        Me.num412MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num412MSR010C010.TabIndex = 21
        Me.num412MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl411MSR010C010
        '
        Me.lbl411MSR010C010.Location = New System.Drawing.Point(325, 120)
        Me.lbl411MSR010C010.Name = "lbl411MSR010C010"
        Me.lbl411MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl411MSR010C010.TabIndex = 20
        Me.lbl411MSR010C010.Text = "～"
        '
        'lbl410MSR010C010
        '
        Me.lbl410MSR010C010.Location = New System.Drawing.Point(300, 120)
        Me.lbl410MSR010C010.Name = "lbl410MSR010C010"
        Me.lbl410MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl410MSR010C010.TabIndex = 19
        Me.lbl410MSR010C010.Text = "月"
        '
        'num409MSR010C010
        '
        Me.num409MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num409MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num409MSR010C010.Location = New System.Drawing.Point(243, 116)
        Me.num409MSR010C010.Maximum = "99"
        Me.num409MSR010C010.MaxLength = 2
        Me.num409MSR010C010.Minimum = "0"
        Me.num409MSR010C010.Name = "num409MSR010C010"
        Me.num409MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num409MSR010C010.TabIndex = 18
        Me.num409MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl408MSR010C010
        '
        Me.lbl408MSR010C010.Location = New System.Drawing.Point(217, 120)
        Me.lbl408MSR010C010.Name = "lbl408MSR010C010"
        Me.lbl408MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl408MSR010C010.TabIndex = 17
        Me.lbl408MSR010C010.Text = "歳"
        '
        'num407MSR010C010
        '
        Me.num407MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num407MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num407MSR010C010.Location = New System.Drawing.Point(160, 116)
        Me.num407MSR010C010.Maximum = "999"
        Me.num407MSR010C010.MaxLength = 3
        Me.num407MSR010C010.Minimum = "0"
        Me.num407MSR010C010.Name = "num407MSR010C010"
        Me.num407MSR010C010.Size = New System.Drawing.Size(55, 22)
        Me.num407MSR010C010.TabIndex = 16
        Me.num407MSR010C010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk406MSR010C010
        '
        Me.chk406MSR010C010.Comment = "退室時年齢"
        Me.chk406MSR010C010.LinkControls = New String() {"num407MSR010C010", "num409MSR010C010", "num412MSR010C010", "num414MSR010C010"}
        Me.chk406MSR010C010.Location = New System.Drawing.Point(20, 118)
        Me.chk406MSR010C010.Name = "chk406MSR010C010"
        Me.chk406MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk406MSR010C010.TabIndex = 15
        Me.chk406MSR010C010.Text = "退室時年齢"
        Me.chk406MSR010C010.UseVisualStyleBackColor = True
        '
        'dte398MSR010C010
        '
        Me.dte398MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte398MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte398MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte398MSR010C010.Location = New System.Drawing.Point(298, 35)
        Me.dte398MSR010C010.Name = "dte398MSR010C010"
        Me.dte398MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte398MSR010C010.TabIndex = 7
        '
        'dte396MSR010C010
        '
        Me.dte396MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte396MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte396MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte396MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.dte396MSR010C010.Name = "dte396MSR010C010"
        Me.dte396MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte396MSR010C010.TabIndex = 5
        Me.dte396MSR010C010.ToDateLinkControl = "dte398MSR010C010"
        '
        'lbl397MSR010C010
        '
        Me.lbl397MSR010C010.Location = New System.Drawing.Point(272, 40)
        Me.lbl397MSR010C010.Name = "lbl397MSR010C010"
        Me.lbl397MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl397MSR010C010.TabIndex = 6
        Me.lbl397MSR010C010.Text = "～"
        '
        'chk395MSR010C010
        '
        Me.chk395MSR010C010.Comment = "入室日"
        Me.chk395MSR010C010.LinkControls = New String() {"dte396MSR010C010", "dte398MSR010C010"}
        Me.chk395MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk395MSR010C010.Name = "chk395MSR010C010"
        Me.chk395MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk395MSR010C010.TabIndex = 4
        Me.chk395MSR010C010.Text = "入室日"
        Me.chk395MSR010C010.UseVisualStyleBackColor = True
        '
        'tpg423MSR010C010
        '
        Me.tpg423MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg423MSR010C010.Controls.Add(Me.msk477MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.msk475MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl476MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk474MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lik473MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.txt472MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk471MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.btn468MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl470MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb469MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk467MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk464MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb465MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl466MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.dte463MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.dte461MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl462MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk460MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.dte459MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.dte457MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl458MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk456MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.dte455MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.dte453MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl454MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk452MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk445MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb448MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb446MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl447MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.btn441MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl443MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb442MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk440MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk436MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb439MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb437MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl438MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk432MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb435MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb433MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl434MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk428MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb431MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb429MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl430MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk449MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.cmb450MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl451MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.dte427MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.dte425MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.lbl426MSR010C010)
        Me.tpg423MSR010C010.Controls.Add(Me.chk424MSR010C010)
        Me.tpg423MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg423MSR010C010.Name = "tpg423MSR010C010"
        Me.tpg423MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg423MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg423MSR010C010.TabIndex = 10
        Me.tpg423MSR010C010.Text = "診療録"
        '
        'msk477MSR010C010
        '
        Me.msk477MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk477MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk477MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk477MSR010C010.Location = New System.Drawing.Point(820, 251)
        Me.msk477MSR010C010.Mask = "D0000-0000"
        Me.msk477MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk477MSR010C010.Name = "msk477MSR010C010"
        Me.msk477MSR010C010.ResetOnSpace = False
        Me.msk477MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk477MSR010C010.TabIndex = 53
        '
        'msk475MSR010C010
        '
        Me.msk475MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk475MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk475MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk475MSR010C010.Location = New System.Drawing.Point(706, 251)
        Me.msk475MSR010C010.Mask = "D0000-0000"
        Me.msk475MSR010C010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk475MSR010C010.Name = "msk475MSR010C010"
        Me.msk475MSR010C010.ResetOnSpace = False
        Me.msk475MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk475MSR010C010.TabIndex = 51
        '
        'lbl476MSR010C010
        '
        Me.lbl476MSR010C010.AutoSize = True
        Me.lbl476MSR010C010.Location = New System.Drawing.Point(794, 255)
        Me.lbl476MSR010C010.Name = "lbl476MSR010C010"
        Me.lbl476MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl476MSR010C010.TabIndex = 52
        Me.lbl476MSR010C010.Text = "～"
        '
        'chk474MSR010C010
        '
        Me.chk474MSR010C010.Comment = "伝票番号"
        Me.chk474MSR010C010.LinkControls = New String() {"msk475MSR010C010", "msk477MSR010C010"}
        Me.chk474MSR010C010.Location = New System.Drawing.Point(566, 253)
        Me.chk474MSR010C010.Name = "chk474MSR010C010"
        Me.chk474MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk474MSR010C010.TabIndex = 50
        Me.chk474MSR010C010.Text = "伝票番号"
        Me.chk474MSR010C010.UseVisualStyleBackColor = True
        '
        'lik473MSR010C010
        '
        Me.lik473MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik473MSR010C010.LinkNextFocusControl = "txt472MSR010C010"
        Me.lik473MSR010C010.Location = New System.Drawing.Point(706, 220)
        Me.lik473MSR010C010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik473MSR010C010.Name = "lik473MSR010C010"
        Me.lik473MSR010C010.Size = New System.Drawing.Size(195, 22)
        Me.lik473MSR010C010.TabIndex = 49
        '
        'txt472MSR010C010
        '
        Me.txt472MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt472MSR010C010.Location = New System.Drawing.Point(706, 197)
        Me.txt472MSR010C010.MaxLength = 20
        Me.txt472MSR010C010.Name = "txt472MSR010C010"
        Me.txt472MSR010C010.Size = New System.Drawing.Size(280, 22)
        Me.txt472MSR010C010.TabIndex = 48
        '
        'chk471MSR010C010
        '
        Me.chk471MSR010C010.Comment = "借用者名"
        Me.chk471MSR010C010.LinkControls = New String() {"txt472MSR010C010", "lik473MSR010C010"}
        Me.chk471MSR010C010.Location = New System.Drawing.Point(566, 199)
        Me.chk471MSR010C010.Name = "chk471MSR010C010"
        Me.chk471MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk471MSR010C010.TabIndex = 47
        Me.chk471MSR010C010.Text = "借用者名"
        Me.chk471MSR010C010.UseVisualStyleBackColor = True
        '
        'btn468MSR010C010
        '
        Me.btn468MSR010C010.Location = New System.Drawing.Point(582, 170)
        Me.btn468MSR010C010.Name = "btn468MSR010C010"
        Me.btn468MSR010C010.Size = New System.Drawing.Size(95, 23)
        Me.btn468MSR010C010.TabIndex = 44
        Me.btn468MSR010C010.TabStop = False
        Me.btn468MSR010C010.Text = "借用者氏名"
        Me.btn468MSR010C010.UseVisualStyleBackColor = True
        '
        'lbl470MSR010C010
        '
        Me.lbl470MSR010C010.AutoEllipsis = True
        Me.lbl470MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl470MSR010C010.Location = New System.Drawing.Point(802, 171)
        Me.lbl470MSR010C010.Name = "lbl470MSR010C010"
        Me.lbl470MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl470MSR010C010.TabIndex = 46
        Me.lbl470MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb469MSR010C010
        '
        Me.cmb469MSR010C010.ColWidths = New String() {"8", "20"}
        Me.cmb469MSR010C010.DisplayMember = "STAFF_CD"
        Me.cmb469MSR010C010.DisplayMemberEx = "STAFF_NM"
        Me.cmb469MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb469MSR010C010.DropDownWidth = 235
        Me.cmb469MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb469MSR010C010.LinkControl = "lbl470MSR010C010"
        Me.cmb469MSR010C010.Location = New System.Drawing.Point(706, 170)
        Me.cmb469MSR010C010.MaxLength = 8
        Me.cmb469MSR010C010.Name = "cmb469MSR010C010"
        Me.cmb469MSR010C010.Size = New System.Drawing.Size(93, 23)
        Me.cmb469MSR010C010.StaffCombo = True
        Me.cmb469MSR010C010.TabIndex = 45
        Me.cmb469MSR010C010.ValueMember = "STAFF_CD"
        '
        'chk467MSR010C010
        '
        Me.chk467MSR010C010.Comment = "職員コード"
        Me.chk467MSR010C010.LinkControls = New String() {"cmb469MSR010C010", "btn468MSR010C010"}
        Me.chk467MSR010C010.Location = New System.Drawing.Point(566, 172)
        Me.chk467MSR010C010.Name = "chk467MSR010C010"
        Me.chk467MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk467MSR010C010.TabIndex = 43
        Me.chk467MSR010C010.Tag = "　"
        Me.chk467MSR010C010.UseVisualStyleBackColor = True
        '
        'chk464MSR010C010
        '
        Me.chk464MSR010C010.Comment = "職員部門コード"
        Me.chk464MSR010C010.LinkControls = New String() {"cmb465MSR010C010"}
        Me.chk464MSR010C010.Location = New System.Drawing.Point(566, 145)
        Me.chk464MSR010C010.Name = "chk464MSR010C010"
        Me.chk464MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk464MSR010C010.TabIndex = 40
        Me.chk464MSR010C010.Text = "借用者部門"
        Me.chk464MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb465MSR010C010
        '
        Me.cmb465MSR010C010.ColWidths = New String() {"3", "20"}
        Me.cmb465MSR010C010.DisplayMember = "STAFFDIV_CD"
        Me.cmb465MSR010C010.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb465MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb465MSR010C010.DropDownWidth = 196
        Me.cmb465MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb465MSR010C010.LinkControl = "lbl466MSR010C010"
        Me.cmb465MSR010C010.Location = New System.Drawing.Point(706, 143)
        Me.cmb465MSR010C010.MaxLength = 3
        Me.cmb465MSR010C010.Name = "cmb465MSR010C010"
        Me.cmb465MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb465MSR010C010.TabIndex = 41
        Me.cmb465MSR010C010.ValueMember = "STAFFDIV_CD"
        '
        'lbl466MSR010C010
        '
        Me.lbl466MSR010C010.AutoEllipsis = True
        Me.lbl466MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl466MSR010C010.Location = New System.Drawing.Point(764, 144)
        Me.lbl466MSR010C010.Name = "lbl466MSR010C010"
        Me.lbl466MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl466MSR010C010.TabIndex = 42
        Me.lbl466MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte463MSR010C010
        '
        Me.dte463MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte463MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte463MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte463MSR010C010.Location = New System.Drawing.Point(844, 116)
        Me.dte463MSR010C010.Name = "dte463MSR010C010"
        Me.dte463MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte463MSR010C010.TabIndex = 39
        '
        'dte461MSR010C010
        '
        Me.dte461MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte461MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte461MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte461MSR010C010.Location = New System.Drawing.Point(706, 116)
        Me.dte461MSR010C010.Name = "dte461MSR010C010"
        Me.dte461MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte461MSR010C010.TabIndex = 37
        Me.dte461MSR010C010.ToDateLinkControl = "dte463MSR010C010"
        '
        'lbl462MSR010C010
        '
        Me.lbl462MSR010C010.AutoSize = True
        Me.lbl462MSR010C010.Location = New System.Drawing.Point(818, 121)
        Me.lbl462MSR010C010.Name = "lbl462MSR010C010"
        Me.lbl462MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl462MSR010C010.TabIndex = 38
        Me.lbl462MSR010C010.Text = "～"
        '
        'chk460MSR010C010
        '
        Me.chk460MSR010C010.Comment = "返却日"
        Me.chk460MSR010C010.LinkControls = New String() {"dte461MSR010C010", "dte463MSR010C010"}
        Me.chk460MSR010C010.Location = New System.Drawing.Point(566, 118)
        Me.chk460MSR010C010.Name = "chk460MSR010C010"
        Me.chk460MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk460MSR010C010.TabIndex = 36
        Me.chk460MSR010C010.Text = "返却日"
        Me.chk460MSR010C010.UseVisualStyleBackColor = True
        '
        'dte459MSR010C010
        '
        Me.dte459MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte459MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte459MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte459MSR010C010.Location = New System.Drawing.Point(844, 89)
        Me.dte459MSR010C010.Name = "dte459MSR010C010"
        Me.dte459MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte459MSR010C010.TabIndex = 35
        '
        'dte457MSR010C010
        '
        Me.dte457MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte457MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte457MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte457MSR010C010.Location = New System.Drawing.Point(706, 89)
        Me.dte457MSR010C010.Name = "dte457MSR010C010"
        Me.dte457MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte457MSR010C010.TabIndex = 33
        Me.dte457MSR010C010.ToDateLinkControl = "dte459MSR010C010"
        '
        'lbl458MSR010C010
        '
        Me.lbl458MSR010C010.AutoSize = True
        Me.lbl458MSR010C010.Location = New System.Drawing.Point(818, 94)
        Me.lbl458MSR010C010.Name = "lbl458MSR010C010"
        Me.lbl458MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl458MSR010C010.TabIndex = 34
        Me.lbl458MSR010C010.Text = "～"
        '
        'chk456MSR010C010
        '
        Me.chk456MSR010C010.Comment = "返却予定日"
        Me.chk456MSR010C010.LinkControls = New String() {"dte457MSR010C010", "dte459MSR010C010"}
        Me.chk456MSR010C010.Location = New System.Drawing.Point(566, 91)
        Me.chk456MSR010C010.Name = "chk456MSR010C010"
        Me.chk456MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk456MSR010C010.TabIndex = 32
        Me.chk456MSR010C010.Text = "返却予定日"
        Me.chk456MSR010C010.UseVisualStyleBackColor = True
        '
        'dte455MSR010C010
        '
        Me.dte455MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte455MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte455MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte455MSR010C010.Location = New System.Drawing.Point(844, 62)
        Me.dte455MSR010C010.Name = "dte455MSR010C010"
        Me.dte455MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte455MSR010C010.TabIndex = 31
        '
        'dte453MSR010C010
        '
        Me.dte453MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte453MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte453MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte453MSR010C010.Location = New System.Drawing.Point(706, 62)
        Me.dte453MSR010C010.Name = "dte453MSR010C010"
        Me.dte453MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte453MSR010C010.TabIndex = 29
        Me.dte453MSR010C010.ToDateLinkControl = "dte455MSR010C010"
        '
        'lbl454MSR010C010
        '
        Me.lbl454MSR010C010.AutoSize = True
        Me.lbl454MSR010C010.Location = New System.Drawing.Point(818, 67)
        Me.lbl454MSR010C010.Name = "lbl454MSR010C010"
        Me.lbl454MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl454MSR010C010.TabIndex = 30
        Me.lbl454MSR010C010.Text = "～"
        '
        'chk452MSR010C010
        '
        Me.chk452MSR010C010.Comment = "貸出日"
        Me.chk452MSR010C010.LinkControls = New String() {"dte453MSR010C010", "dte455MSR010C010"}
        Me.chk452MSR010C010.Location = New System.Drawing.Point(566, 64)
        Me.chk452MSR010C010.Name = "chk452MSR010C010"
        Me.chk452MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk452MSR010C010.TabIndex = 28
        Me.chk452MSR010C010.Text = "貸出日"
        Me.chk452MSR010C010.UseVisualStyleBackColor = True
        '
        'chk445MSR010C010
        '
        Me.chk445MSR010C010.Comment = "貸出目的コード"
        Me.chk445MSR010C010.LinkControls = New String() {"cmb446MSR010C010", "cmb448MSR010C010"}
        Me.chk445MSR010C010.Location = New System.Drawing.Point(566, 10)
        Me.chk445MSR010C010.Name = "chk445MSR010C010"
        Me.chk445MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk445MSR010C010.TabIndex = 21
        Me.chk445MSR010C010.Text = "貸出目的"
        Me.chk445MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb448MSR010C010
        '
        Me.cmb448MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb448MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb448MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb448MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb448MSR010C010.DropDownWidth = 40
        Me.cmb448MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb448MSR010C010.Location = New System.Drawing.Point(937, 8)
        Me.cmb448MSR010C010.MaxLength = 3
        Me.cmb448MSR010C010.Name = "cmb448MSR010C010"
        Me.cmb448MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb448MSR010C010.TabIndex = 24
        Me.cmb448MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb446MSR010C010
        '
        Me.cmb446MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb446MSR010C010.DisplayMember = "LENDAIM_CD"
        Me.cmb446MSR010C010.DisplayMemberEx = "LENDAIM_NM"
        Me.cmb446MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb446MSR010C010.DropDownWidth = 188
        Me.cmb446MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb446MSR010C010.LinkControl = "lbl447MSR010C010"
        Me.cmb446MSR010C010.Location = New System.Drawing.Point(706, 8)
        Me.cmb446MSR010C010.MaxLength = 2
        Me.cmb446MSR010C010.Name = "cmb446MSR010C010"
        Me.cmb446MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb446MSR010C010.TabIndex = 22
        Me.cmb446MSR010C010.ValueMember = "LENDAIM_CD"
        '
        'lbl447MSR010C010
        '
        Me.lbl447MSR010C010.AutoEllipsis = True
        Me.lbl447MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl447MSR010C010.Location = New System.Drawing.Point(764, 9)
        Me.lbl447MSR010C010.Name = "lbl447MSR010C010"
        Me.lbl447MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl447MSR010C010.TabIndex = 23
        Me.lbl447MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn441MSR010C010
        '
        Me.btn441MSR010C010.Location = New System.Drawing.Point(36, 116)
        Me.btn441MSR010C010.Name = "btn441MSR010C010"
        Me.btn441MSR010C010.Size = New System.Drawing.Size(87, 23)
        Me.btn441MSR010C010.TabIndex = 18
        Me.btn441MSR010C010.TabStop = False
        Me.btn441MSR010C010.Text = "受領者"
        Me.btn441MSR010C010.UseVisualStyleBackColor = True
        '
        'lbl443MSR010C010
        '
        Me.lbl443MSR010C010.AutoEllipsis = True
        Me.lbl443MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl443MSR010C010.Location = New System.Drawing.Point(256, 117)
        Me.lbl443MSR010C010.Name = "lbl443MSR010C010"
        Me.lbl443MSR010C010.Size = New System.Drawing.Size(135, 20)
        Me.lbl443MSR010C010.TabIndex = 20
        Me.lbl443MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb442MSR010C010
        '
        Me.cmb442MSR010C010.ColWidths = New String() {"8", "20"}
        Me.cmb442MSR010C010.DisplayMember = "STAFF_CD"
        Me.cmb442MSR010C010.DisplayMemberEx = "STAFF_NM"
        Me.cmb442MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb442MSR010C010.DropDownWidth = 235
        Me.cmb442MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb442MSR010C010.LinkControl = "lbl443MSR010C010"
        Me.cmb442MSR010C010.Location = New System.Drawing.Point(160, 116)
        Me.cmb442MSR010C010.MaxLength = 8
        Me.cmb442MSR010C010.Name = "cmb442MSR010C010"
        Me.cmb442MSR010C010.Size = New System.Drawing.Size(93, 23)
        Me.cmb442MSR010C010.StaffCombo = True
        Me.cmb442MSR010C010.TabIndex = 19
        Me.cmb442MSR010C010.ValueMember = "STAFF_CD"
        '
        'chk440MSR010C010
        '
        Me.chk440MSR010C010.Comment = "職員コード"
        Me.chk440MSR010C010.LinkControls = New String() {"cmb442MSR010C010", "btn441MSR010C010"}
        Me.chk440MSR010C010.Location = New System.Drawing.Point(20, 118)
        Me.chk440MSR010C010.Name = "chk440MSR010C010"
        Me.chk440MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk440MSR010C010.TabIndex = 17
        Me.chk440MSR010C010.Tag = "　"
        Me.chk440MSR010C010.UseVisualStyleBackColor = True
        '
        'chk436MSR010C010
        '
        Me.chk436MSR010C010.Comment = "整理状況コード"
        Me.chk436MSR010C010.LinkControls = New String() {"cmb437MSR010C010", "cmb439MSR010C010"}
        Me.chk436MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk436MSR010C010.Name = "chk436MSR010C010"
        Me.chk436MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk436MSR010C010.TabIndex = 13
        Me.chk436MSR010C010.Text = "整理状況"
        Me.chk436MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb439MSR010C010
        '
        Me.cmb439MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb439MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb439MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb439MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb439MSR010C010.DropDownWidth = 40
        Me.cmb439MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb439MSR010C010.Location = New System.Drawing.Point(391, 89)
        Me.cmb439MSR010C010.MaxLength = 3
        Me.cmb439MSR010C010.Name = "cmb439MSR010C010"
        Me.cmb439MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb439MSR010C010.TabIndex = 16
        Me.cmb439MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb437MSR010C010
        '
        Me.cmb437MSR010C010.ColWidths = New String() {"2", "20"}
        Me.cmb437MSR010C010.DisplayMember = "ARG_STATUS_CD"
        Me.cmb437MSR010C010.DisplayMemberEx = "ARG_STATUS_NM"
        Me.cmb437MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb437MSR010C010.DropDownWidth = 188
        Me.cmb437MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb437MSR010C010.LinkControl = "lbl438MSR010C010"
        Me.cmb437MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.cmb437MSR010C010.MaxLength = 2
        Me.cmb437MSR010C010.Name = "cmb437MSR010C010"
        Me.cmb437MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb437MSR010C010.TabIndex = 14
        Me.cmb437MSR010C010.ValueMember = "ARG_STATUS_CD"
        '
        'lbl438MSR010C010
        '
        Me.lbl438MSR010C010.AutoEllipsis = True
        Me.lbl438MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl438MSR010C010.Location = New System.Drawing.Point(218, 90)
        Me.lbl438MSR010C010.Name = "lbl438MSR010C010"
        Me.lbl438MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl438MSR010C010.TabIndex = 15
        Me.lbl438MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk432MSR010C010
        '
        Me.chk432MSR010C010.Comment = "保管場所コード"
        Me.chk432MSR010C010.LinkControls = New String() {"cmb433MSR010C010", "cmb435MSR010C010"}
        Me.chk432MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk432MSR010C010.Name = "chk432MSR010C010"
        Me.chk432MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk432MSR010C010.TabIndex = 9
        Me.chk432MSR010C010.Text = "保管場所"
        Me.chk432MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb435MSR010C010
        '
        Me.cmb435MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb435MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb435MSR010C010.DisplayMemberEx = "NOT_NM"
        Me.cmb435MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb435MSR010C010.DropDownWidth = 40
        Me.cmb435MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb435MSR010C010.Location = New System.Drawing.Point(391, 62)
        Me.cmb435MSR010C010.MaxLength = 3
        Me.cmb435MSR010C010.Name = "cmb435MSR010C010"
        Me.cmb435MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb435MSR010C010.TabIndex = 12
        Me.cmb435MSR010C010.ValueMember = "NOT_CD"
        '
        'cmb433MSR010C010
        '
        Me.cmb433MSR010C010.ColWidths = New String() {"3", "20"}
        Me.cmb433MSR010C010.DisplayMember = "KEEPLCT_CD"
        Me.cmb433MSR010C010.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb433MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb433MSR010C010.DropDownWidth = 196
        Me.cmb433MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb433MSR010C010.LinkControl = "lbl434MSR010C010"
        Me.cmb433MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.cmb433MSR010C010.MaxLength = 3
        Me.cmb433MSR010C010.Name = "cmb433MSR010C010"
        Me.cmb433MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb433MSR010C010.TabIndex = 10
        Me.cmb433MSR010C010.ValueMember = "KEEPLCT_CD"
        '
        'lbl434MSR010C010
        '
        Me.lbl434MSR010C010.AutoEllipsis = True
        Me.lbl434MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl434MSR010C010.Location = New System.Drawing.Point(218, 63)
        Me.lbl434MSR010C010.Name = "lbl434MSR010C010"
        Me.lbl434MSR010C010.Size = New System.Drawing.Size(170, 20)
        Me.lbl434MSR010C010.TabIndex = 11
        Me.lbl434MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk428MSR010C010
        '
        Me.chk428MSR010C010.Comment = "管理状況コード"
        Me.chk428MSR010C010.LinkControls = New String() {"cmb429MSR010C010", "cmb431MSR010C010"}
        Me.chk428MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk428MSR010C010.Name = "chk428MSR010C010"
        Me.chk428MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk428MSR010C010.TabIndex = 5
        Me.chk428MSR010C010.Text = "管理状況"
        Me.chk428MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb431MSR010C010
        '
        Me.cmb431MSR010C010.ColWidths = New String() {"0", "4"}
        Me.cmb431MSR010C010.DisplayMember = "NOT_NM"
        Me.cmb431MSR010C010.DisplayMemberEx = "NOT_NM"
    End Sub
End Class
