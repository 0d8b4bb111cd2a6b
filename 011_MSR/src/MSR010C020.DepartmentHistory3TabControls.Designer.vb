Partial Class MSR010C020
    Inherits MSR000C020

    '開発者はこの領域に変数の定義を追加できます。

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.lbl385MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chk380MSR010C020.Comment = "輸血有無"
        Me.chk380MSR010C020.LinkControls = New String() {"cmb381MSR010C020"}
        Me.chk380MSR010C020.Location = New System.Drawing.Point(566, 10)
        Me.chk380MSR010C020.Name = "chk380MSR010C020"
        Me.chk380MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk380MSR010C020.TabIndex = 34
        Me.chk380MSR010C020.Text = "輸血有無"
        Me.chk380MSR010C020.UseVisualStyleBackColor = True
        Me.cmb381MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb381MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb381MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb381MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb381MSR010C020.DropDownWidth = 57
        Me.cmb381MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb381MSR010C020.LinkControl = "lbl382MSR010C020"
        Me.cmb381MSR010C020.Location = New System.Drawing.Point(706, 8)
        Me.cmb381MSR010C020.MaxLength = 1
        Me.cmb381MSR010C020.Name = "cmb381MSR010C020"
        Me.cmb381MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb381MSR010C020.TabIndex = 35
        Me.cmb381MSR010C020.ValueMember = "CHK_CD"
        Me.lbl382MSR010C020.AutoEllipsis = True
        Me.lbl382MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl382MSR010C020.Location = New System.Drawing.Point(764, 9)
        Me.lbl382MSR010C020.Name = "lbl382MSR010C020"
        Me.lbl382MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl382MSR010C020.TabIndex = 36
        Me.lbl382MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmb371MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb371MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb371MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb371MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb371MSR010C020.DropDownWidth = 55
        Me.cmb371MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb371MSR010C020.Location = New System.Drawing.Point(160, 224)
        Me.cmb371MSR010C020.MaxLength = 3
        Me.cmb371MSR010C020.Name = "cmb371MSR010C020"
        Me.cmb371MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb371MSR010C020.TabIndex = 25
        Me.cmb371MSR010C020.ValueMember = "CHK_CD"
        Me.chk370MSR010C020.Comment = ""
        Me.chk370MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk370MSR010C020.LinkControls = New String() {"cmb371MSR010C020"}
        Me.chk370MSR010C020.Location = New System.Drawing.Point(20, 221)
        Me.chk370MSR010C020.Name = "chk370MSR010C020"
        Me.chk370MSR010C020.Size = New System.Drawing.Size(140, 28)
        Me.chk370MSR010C020.TabIndex = 24
        Me.chk370MSR010C020.Text = "同一疾病" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "自院再入院"
        Me.chk370MSR010C020.UseVisualStyleBackColor = True
        Me.dte375MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte375MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte375MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte375MSR010C020.Location = New System.Drawing.Point(298, 251)
        Me.dte375MSR010C020.Name = "dte375MSR010C020"
        Me.dte375MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte375MSR010C020.TabIndex = 29
        Me.dte373MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte373MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte373MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte373MSR010C020.Location = New System.Drawing.Point(160, 251)
        Me.dte373MSR010C020.Name = "dte373MSR010C020"
        Me.dte373MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte373MSR010C020.TabIndex = 27
        Me.dte373MSR010C020.ToDateLinkControl = "dte375MSR010C020"
        Me.lbl374MSR010C020.Location = New System.Drawing.Point(272, 256)
        Me.lbl374MSR010C020.Name = "lbl374MSR010C020"
        Me.lbl374MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl374MSR010C020.TabIndex = 28
        Me.lbl374MSR010C020.Text = "～"
        Me.chk372MSR010C020.Comment = ""
        Me.chk372MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk372MSR010C020.LinkControls = New String() {"dte373MSR010C020", "dte375MSR010C020"}
        Me.chk372MSR010C020.Location = New System.Drawing.Point(20, 248)
        Me.chk372MSR010C020.Name = "chk372MSR010C020"
        Me.chk372MSR010C020.Size = New System.Drawing.Size(140, 28)
        Me.chk372MSR010C020.TabIndex = 26
        Me.chk372MSR010C020.Text = "同一疾病" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "自院前回退院日"
        Me.chk372MSR010C020.UseVisualStyleBackColor = True
        Me.cmb362MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb362MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb362MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb362MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb362MSR010C020.DropDownWidth = 55
        Me.cmb362MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb362MSR010C020.Location = New System.Drawing.Point(160, 143)
        Me.cmb362MSR010C020.MaxLength = 3
        Me.cmb362MSR010C020.Name = "cmb362MSR010C020"
        Me.cmb362MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb362MSR010C020.TabIndex = 16
        Me.cmb362MSR010C020.ValueMember = "CHK_CD"
        Me.chk361MSR010C020.Comment = "再入院"
        Me.chk361MSR010C020.LinkControls = New String() {"cmb362MSR010C020"}
        Me.chk361MSR010C020.Location = New System.Drawing.Point(20, 145)
        Me.chk361MSR010C020.Name = "chk361MSR010C020"
        Me.chk361MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk361MSR010C020.TabIndex = 15
        Me.chk361MSR010C020.Text = "再入院"
        Me.chk361MSR010C020.UseVisualStyleBackColor = True
        Me.chk355MSR010C020.Comment = "入院目的コード"
        Me.chk355MSR010C020.LinkControls = New String() {"cmb356MSR010C020"}
        Me.chk355MSR010C020.Location = New System.Drawing.Point(20, 91)
        Me.chk355MSR010C020.Name = "chk355MSR010C020"
        Me.chk355MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk355MSR010C020.TabIndex = 9
        Me.chk355MSR010C020.Text = "入院目的"
        Me.chk355MSR010C020.UseVisualStyleBackColor = True
        Me.cmb356MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb356MSR010C020.DisplayMember = "HSP_AIM_CD"
        Me.cmb356MSR010C020.DisplayMemberEx = "HSP_AIM_NM"
        Me.cmb356MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb356MSR010C020.DropDownWidth = 188
        Me.cmb356MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb356MSR010C020.LinkControl = "lbl357MSR010C020"
        Me.cmb356MSR010C020.Location = New System.Drawing.Point(160, 89)
        Me.cmb356MSR010C020.MaxLength = 2
        Me.cmb356MSR010C020.Name = "cmb356MSR010C020"
        Me.cmb356MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb356MSR010C020.TabIndex = 10
        Me.cmb356MSR010C020.ValueMember = "HSP_AIM_CD"
        Me.lbl357MSR010C020.AutoEllipsis = True
        Me.lbl357MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl357MSR010C020.Location = New System.Drawing.Point(218, 90)
        Me.lbl357MSR010C020.Name = "lbl357MSR010C020"
        Me.lbl357MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl357MSR010C020.TabIndex = 11
        Me.lbl357MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chk352MSR010C020.Comment = "輸血歴有無コード"
        Me.chk352MSR010C020.LinkControls = New String() {"cmb353MSR010C020"}
        Me.chk352MSR010C020.Location = New System.Drawing.Point(20, 64)
        Me.chk352MSR010C020.Name = "chk352MSR010C020"
        Me.chk352MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk352MSR010C020.TabIndex = 6
        Me.chk352MSR010C020.Text = "救急車搬送"
        Me.chk352MSR010C020.UseVisualStyleBackColor = True
        Me.cmb353MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb353MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb353MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb353MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb353MSR010C020.DropDownWidth = 57
        Me.cmb353MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb353MSR010C020.LinkControl = "lbl354MSR010C020"
        Me.cmb353MSR010C020.Location = New System.Drawing.Point(160, 62)
        Me.cmb353MSR010C020.MaxLength = 1
        Me.cmb353MSR010C020.Name = "cmb353MSR010C020"
        Me.cmb353MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb353MSR010C020.TabIndex = 7
        Me.cmb353MSR010C020.ValueMember = "CHK_CD"
        Me.lbl354MSR010C020.AutoEllipsis = True
        Me.lbl354MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl354MSR010C020.Location = New System.Drawing.Point(218, 63)
        Me.lbl354MSR010C020.Name = "lbl354MSR010C020"
        Me.lbl354MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl354MSR010C020.TabIndex = 8
        Me.lbl354MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmb351MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb351MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb351MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb351MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb351MSR010C020.DropDownWidth = 55
        Me.cmb351MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb351MSR010C020.Location = New System.Drawing.Point(160, 35)
        Me.cmb351MSR010C020.MaxLength = 3
        Me.cmb351MSR010C020.Name = "cmb351MSR010C020"
        Me.cmb351MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb351MSR010C020.TabIndex = 5
        Me.cmb351MSR010C020.ValueMember = "CHK_CD"
        Me.chk350MSR010C020.Comment = "休診"
        Me.chk350MSR010C020.LinkControls = New String() {"cmb351MSR010C020"}
        Me.chk350MSR010C020.Location = New System.Drawing.Point(20, 37)
        Me.chk350MSR010C020.Name = "chk350MSR010C020"
        Me.chk350MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk350MSR010C020.TabIndex = 4
        Me.chk350MSR010C020.Text = "時間外"
        Me.chk350MSR010C020.UseVisualStyleBackColor = True
        Me.chk347MSR010C020.Comment = "予定緊急コード"
        Me.chk347MSR010C020.LinkControls = New String() {"cmb348MSR010C020"}
        Me.chk347MSR010C020.Location = New System.Drawing.Point(20, 10)
        Me.chk347MSR010C020.Name = "chk347MSR010C020"
        Me.chk347MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk347MSR010C020.TabIndex = 1
        Me.chk347MSR010C020.Text = "予定緊急"
        Me.chk347MSR010C020.UseVisualStyleBackColor = True
        Me.cmb348MSR010C020.ColWidths = New String() {"2", "10"}
        Me.cmb348MSR010C020.DisplayMember = "PLAN_EMERGENCY_CD"
        Me.cmb348MSR010C020.DisplayMemberEx = "PLAN_EMERGENCY_NM"
        Me.cmb348MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb348MSR010C020.DropDownWidth = 111
        Me.cmb348MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb348MSR010C020.LinkControl = "lbl349MSR010C020"
        Me.cmb348MSR010C020.Location = New System.Drawing.Point(160, 8)
        Me.cmb348MSR010C020.MaxLength = 2
        Me.cmb348MSR010C020.Name = "cmb348MSR010C020"
        Me.cmb348MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb348MSR010C020.TabIndex = 2
        Me.cmb348MSR010C020.ValueMember = "PLAN_EMERGENCY_CD"
        Me.lbl349MSR010C020.AutoEllipsis = True
        Me.lbl349MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl349MSR010C020.Location = New System.Drawing.Point(218, 9)
        Me.lbl349MSR010C020.Name = "lbl349MSR010C020"
        Me.lbl349MSR010C020.Size = New System.Drawing.Size(90, 20)
        Me.lbl349MSR010C020.TabIndex = 3
        Me.lbl349MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lik405MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik405MSR010C020.LinkNextFocusControl = "txt404MSR010C020"
        Me.lik405MSR010C020.Location = New System.Drawing.Point(706, 220)
        Me.lik405MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik405MSR010C020.Name = "lik405MSR010C020"
        Me.lik405MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik405MSR010C020.TabIndex = 59
        Me.txt404MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt404MSR010C020.Location = New System.Drawing.Point(706, 197)
        Me.txt404MSR010C020.MaxLength = 80
        Me.txt404MSR010C020.Name = "txt404MSR010C020"
        Me.txt404MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt404MSR010C020.TabIndex = 58
        Me.txt404MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        Me.chk403MSR010C020.Comment = "住所"
        Me.chk403MSR010C020.LinkControls = New String() {"txt404MSR010C020", "lik405MSR010C020"}
        Me.chk403MSR010C020.Location = New System.Drawing.Point(566, 199)
        Me.chk403MSR010C020.Name = "chk403MSR010C020"
        Me.chk403MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk403MSR010C020.TabIndex = 57
        Me.chk403MSR010C020.Text = "住所"
        Me.chk403MSR010C020.UseVisualStyleBackColor = True
        Me.num379MSR010C020.CommaFormat = True
        Me.num379MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num379MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num379MSR010C020.Location = New System.Drawing.Point(319, 278)
        Me.num379MSR010C020.Maximum = "99999999999"
        Me.num379MSR010C020.MaxLength = 14
        Me.num379MSR010C020.Minimum = "0"
        Me.num379MSR010C020.Name = "num379MSR010C020"
        Me.num379MSR010C020.Size = New System.Drawing.Size(135, 22)
        Me.num379MSR010C020.TabIndex = 33
        Me.num379MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbl378MSR010C020.Location = New System.Drawing.Point(295, 281)
        Me.lbl378MSR010C020.Name = "lbl378MSR010C020"
        Me.lbl378MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl378MSR010C020.TabIndex = 32
        Me.lbl378MSR010C020.Text = "～"
        Me.num377MSR010C020.CommaFormat = True
        Me.num377MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num377MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num377MSR010C020.Location = New System.Drawing.Point(160, 278)
        Me.num377MSR010C020.Maximum = "99999999999"
        Me.num377MSR010C020.MaxLength = 14
        Me.num377MSR010C020.Minimum = "0"
        Me.num377MSR010C020.Name = "num377MSR010C020"
        Me.num377MSR010C020.Size = New System.Drawing.Size(135, 22)
        Me.num377MSR010C020.TabIndex = 31
        Me.num377MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chk376MSR010C020.LinkControls = New String() {"num377MSR010C020", "num379MSR010C020"}
        Me.chk376MSR010C020.Location = New System.Drawing.Point(20, 280)
        Me.chk376MSR010C020.Name = "chk376MSR010C020"
        Me.chk376MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk376MSR010C020.TabIndex = 30
        Me.chk376MSR010C020.Text = "医療費"
        Me.chk376MSR010C020.UseVisualStyleBackColor = True
        Me.chk363MSR010C020.Comment = "自他院区分コード"
        Me.chk363MSR010C020.LinkControls = New String() {"cmb364MSR010C020"}
        Me.chk363MSR010C020.Location = New System.Drawing.Point(20, 172)
        Me.chk363MSR010C020.Name = "chk363MSR010C020"
        Me.chk363MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk363MSR010C020.TabIndex = 17
        Me.chk363MSR010C020.Text = "前回自他院区分"
        Me.chk363MSR010C020.UseVisualStyleBackColor = True
        Me.cmb364MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb364MSR010C020.DisplayMember = "SELF_OTHER_HSP_DIV_CD"
        Me.cmb364MSR010C020.DisplayMemberEx = "SELF_OTHER_HSP_DIV"
        Me.cmb364MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb364MSR010C020.DropDownWidth = 57
        Me.cmb364MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb364MSR010C020.LinkControl = "lbl365MSR010C020"
        Me.cmb364MSR010C020.Location = New System.Drawing.Point(160, 170)
        Me.cmb364MSR010C020.MaxLength = 2
        Me.cmb364MSR010C020.Name = "cmb364MSR010C020"
        Me.cmb364MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb364MSR010C020.TabIndex = 18
        Me.cmb364MSR010C020.ValueMember = "SELF_OTHER_HSP_DIV_CD"
        Me.lbl365MSR010C020.AutoEllipsis = True
        Me.lbl365MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl365MSR010C020.Location = New System.Drawing.Point(218, 171)
        Me.lbl365MSR010C020.Name = "lbl365MSR010C020"
        Me.lbl365MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl365MSR010C020.TabIndex = 19
        Me.lbl365MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chk358MSR010C020.Comment = "入院形態コード"
        Me.chk358MSR010C020.LinkControls = New String() {"cmb359MSR010C020"}
        Me.chk358MSR010C020.Location = New System.Drawing.Point(20, 118)
        Me.chk358MSR010C020.Name = "chk358MSR010C020"
        Me.chk358MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk358MSR010C020.TabIndex = 12
        Me.chk358MSR010C020.Text = "入院形態"
        Me.chk358MSR010C020.UseVisualStyleBackColor = True
        Me.cmb359MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb359MSR010C020.DisplayMember = "HSP_FORM_CD"
        Me.cmb359MSR010C020.DisplayMemberEx = "HSP_FORM_NM"
        Me.cmb359MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb359MSR010C020.DropDownWidth = 188
        Me.cmb359MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb359MSR010C020.LinkControl = "lbl360MSR010C020"
        Me.cmb359MSR010C020.Location = New System.Drawing.Point(160, 116)
        Me.cmb359MSR010C020.MaxLength = 2
        Me.cmb359MSR010C020.Name = "cmb359MSR010C020"
        Me.cmb359MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb359MSR010C020.TabIndex = 13
        Me.cmb359MSR010C020.ValueMember = "HSP_FORM_CD"
        Me.lbl360MSR010C020.AutoEllipsis = True
        Me.lbl360MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl360MSR010C020.Location = New System.Drawing.Point(218, 117)
        Me.lbl360MSR010C020.Name = "lbl360MSR010C020"
        Me.lbl360MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl360MSR010C020.TabIndex = 14
        Me.lbl360MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.dte369MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte369MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte369MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte369MSR010C020.Location = New System.Drawing.Point(298, 197)
        Me.dte369MSR010C020.Name = "dte369MSR010C020"
        Me.dte369MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte369MSR010C020.TabIndex = 23
        Me.dte367MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte367MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte367MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte367MSR010C020.Location = New System.Drawing.Point(160, 197)
        Me.dte367MSR010C020.Name = "dte367MSR010C020"
        Me.dte367MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte367MSR010C020.TabIndex = 21
        Me.dte367MSR010C020.ToDateLinkControl = "dte369MSR010C020"
        Me.lbl368MSR010C020.Location = New System.Drawing.Point(272, 202)
        Me.lbl368MSR010C020.Name = "lbl368MSR010C020"
        Me.lbl368MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl368MSR010C020.TabIndex = 22
        Me.lbl368MSR010C020.Text = "～"
        Me.chk366MSR010C020.Comment = "前回退院日"
        Me.chk366MSR010C020.LinkControls = New String() {"dte367MSR010C020", "dte369MSR010C020"}
        Me.chk366MSR010C020.Location = New System.Drawing.Point(20, 199)
        Me.chk366MSR010C020.Name = "chk366MSR010C020"
        Me.chk366MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk366MSR010C020.TabIndex = 20
        Me.chk366MSR010C020.Text = "前回退院日"
        Me.chk366MSR010C020.UseVisualStyleBackColor = True
        Me.tpg418MSR010C020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg418MSR010C020.Controls.Add(Me.lbl558MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb486MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lik485MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.txt484MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk483MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk480MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb481MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl482MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk477MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb478MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl479MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lik476MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.txt475MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk474MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk471MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb472MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl473MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lik470MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.txt469MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk468MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk465MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb466MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl467MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk462MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb463MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl464MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk459MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb460MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl461MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk456MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb457MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl458MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk453MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb454MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl455MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk450MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb451MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl452MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk447MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb448MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl449MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb439MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb426MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lik446MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.txt445MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk444MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl440MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.btn438MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk437MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lik443MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.txt442MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk441MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk434MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb435MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl436MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lik433MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.txt432MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk431MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl427MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.btn425MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk424MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lik430MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.txt429MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk428MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk421MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb422MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.lbl423MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.cmb420MSR010C020)
        Me.tpg418MSR010C020.Controls.Add(Me.chk419MSR010C020)
        Me.tpg418MSR010C020.Location = New System.Drawing.Point(4, 25)
        Me.tpg418MSR010C020.Name = "tpg418MSR010C020"
        Me.tpg418MSR010C020.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg418MSR010C020.Size = New System.Drawing.Size(1132, 411)
        Me.tpg418MSR010C020.TabIndex = 5
        Me.tpg418MSR010C020.Text = "科歴３"
        Me.lbl558MSR010C020.AutoEllipsis = True
        Me.lbl558MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl558MSR010C020.Location = New System.Drawing.Point(218, 9)
        Me.lbl558MSR010C020.Name = "lbl558MSR010C020"
        Me.lbl558MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl558MSR010C020.TabIndex = 85
        Me.lbl558MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmb486MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb486MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb486MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb486MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb486MSR010C020.DropDownWidth = 48
        Me.cmb486MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb486MSR010C020.Location = New System.Drawing.Point(938, 356)
        Me.cmb486MSR010C020.MaxLength = 3
        Me.cmb486MSR010C020.Name = "cmb486MSR010C020"
        Me.cmb486MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb486MSR010C020.TabIndex = 68
        Me.cmb486MSR010C020.ValueMember = "NOT_CD"
        Me.lik485MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik485MSR010C020.LinkNextFocusControl = "txt484MSR010C020"
        Me.lik485MSR010C020.Location = New System.Drawing.Point(706, 380)
        Me.lik485MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik485MSR010C020.Name = "lik485MSR010C020"
        Me.lik485MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik485MSR010C020.TabIndex = 67
        Me.txt484MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt484MSR010C020.Location = New System.Drawing.Point(706, 357)
        Me.txt484MSR010C020.MaxLength = 20
        Me.txt484MSR010C020.Name = "txt484MSR010C020"
        Me.txt484MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt484MSR010C020.TabIndex = 66
        Me.txt484MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        Me.chk483MSR010C020.Comment = "備考"
        Me.chk483MSR010C020.LinkControls = New String() {"txt484MSR010C020", "lik485MSR010C020", "cmb486MSR010C020"}
        Me.chk483MSR010C020.Location = New System.Drawing.Point(566, 359)
        Me.chk483MSR010C020.Name = "chk483MSR010C020"
        Me.chk483MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk483MSR010C020.TabIndex = 65
        Me.chk483MSR010C020.Text = "備考"
        Me.chk483MSR010C020.UseVisualStyleBackColor = True
        Me.chk480MSR010C020.Comment = "職業コード"
        Me.chk480MSR010C020.LinkControls = New String() {"cmb481MSR010C020"}
        Me.chk480MSR010C020.Location = New System.Drawing.Point(566, 332)
        Me.chk480MSR010C020.Name = "chk480MSR010C020"
        Me.chk480MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk480MSR010C020.TabIndex = 62
        Me.chk480MSR010C020.Text = "既職"
        Me.chk480MSR010C020.UseVisualStyleBackColor = True
        Me.cmb481MSR010C020.ColWidths = New String() {"4", "20"}
        Me.cmb481MSR010C020.DisplayMember = "JOB_CD"
        Me.cmb481MSR010C020.DisplayMemberEx = "JOB_NM"
        Me.cmb481MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb481MSR010C020.DropDownWidth = 204
        Me.cmb481MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb481MSR010C020.LinkControl = "lbl482MSR010C020"
        Me.cmb481MSR010C020.Location = New System.Drawing.Point(706, 330)
        Me.cmb481MSR010C020.MaxLength = 4
        Me.cmb481MSR010C020.Name = "cmb481MSR010C020"
        Me.cmb481MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb481MSR010C020.TabIndex = 63
        Me.cmb481MSR010C020.ValueMember = "JOB_CD"
        Me.lbl482MSR010C020.AutoEllipsis = True
        Me.lbl482MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl482MSR010C020.Location = New System.Drawing.Point(764, 331)
        Me.lbl482MSR010C020.Name = "lbl482MSR010C020"
        Me.lbl482MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl482MSR010C020.TabIndex = 64
        Me.lbl482MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chk477MSR010C020.Comment = "職業コード"
        Me.chk477MSR010C020.LinkControls = New String() {"cmb478MSR010C020"}
        Me.chk477MSR010C020.Location = New System.Drawing.Point(566, 305)
        Me.chk477MSR010C020.Name = "chk477MSR010C020"
        Me.chk477MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk477MSR010C020.TabIndex = 59
        Me.chk477MSR010C020.Text = "現職"
        Me.chk477MSR010C020.UseVisualStyleBackColor = True
        Me.cmb478MSR010C020.ColWidths = New String() {"4", "20"}
        Me.cmb478MSR010C020.DisplayMember = "JOB_CD"
        Me.cmb478MSR010C020.DisplayMemberEx = "JOB_NM"
        Me.cmb478MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb478MSR010C020.DropDownWidth = 204
        Me.cmb478MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb478MSR010C020.LinkControl = "lbl479MSR010C020"
        Me.cmb478MSR010C020.Location = New System.Drawing.Point(706, 303)
        Me.cmb478MSR010C020.MaxLength = 4
        Me.cmb478MSR010C020.Name = "cmb478MSR010C020"
        Me.cmb478MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb478MSR010C020.TabIndex = 60
        Me.cmb478MSR010C020.ValueMember = "JOB_CD"
        Me.lbl479MSR010C020.AutoEllipsis = True
        Me.lbl479MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl479MSR010C020.Location = New System.Drawing.Point(764, 304)
        Me.lbl479MSR010C020.Name = "lbl479MSR010C020"
        Me.lbl479MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl479MSR010C020.TabIndex = 61
        Me.lbl479MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lik476MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik476MSR010C020.LinkNextFocusControl = "txt475MSR010C020"
        Me.lik476MSR010C020.Location = New System.Drawing.Point(706, 274)
        Me.lik476MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik476MSR010C020.Name = "lik476MSR010C020"
        Me.lik476MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik476MSR010C020.TabIndex = 58
        Me.txt475MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt475MSR010C020.Location = New System.Drawing.Point(706, 251)
        Me.txt475MSR010C020.MaxLength = 20
        Me.txt475MSR010C020.Name = "txt475MSR010C020"
        Me.txt475MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt475MSR010C020.TabIndex = 57
        Me.txt475MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        Me.chk474MSR010C020.Comment = "アレルギー他"
        Me.chk474MSR010C020.LinkControls = New String() {"txt475MSR010C020", "lik476MSR010C020"}
        Me.chk474MSR010C020.Location = New System.Drawing.Point(566, 253)
        Me.chk474MSR010C020.Name = "chk474MSR010C020"
        Me.chk474MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk474MSR010C020.TabIndex = 56
        Me.chk474MSR010C020.Text = "アレルギー他"
        Me.chk474MSR010C020.UseVisualStyleBackColor = True
        Me.chk471MSR010C020.Comment = "アレルギーコード"
        Me.chk471MSR010C020.LinkControls = New String() {"cmb472MSR010C020"}
        Me.chk471MSR010C020.Location = New System.Drawing.Point(566, 226)
        Me.chk471MSR010C020.Name = "chk471MSR010C020"
        Me.chk471MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk471MSR010C020.TabIndex = 53
        Me.chk471MSR010C020.Text = "アレルギー"
        Me.chk471MSR010C020.UseVisualStyleBackColor = True
        Me.cmb472MSR010C020.ColWidths = New String() {"2", "30"}
        Me.cmb472MSR010C020.DisplayMember = "ALLERGY_CD"
        Me.cmb472MSR010C020.DisplayMemberEx = "ALLERGY_NM"
        Me.cmb472MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb472MSR010C020.DropDownWidth = 265
        Me.cmb472MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb472MSR010C020.LinkControl = "lbl473MSR010C020"
        Me.cmb472MSR010C020.Location = New System.Drawing.Point(706, 224)
        Me.cmb472MSR010C020.MaxLength = 2
        Me.cmb472MSR010C020.Name = "cmb472MSR010C020"
        Me.cmb472MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb472MSR010C020.TabIndex = 54
        Me.cmb472MSR010C020.ValueMember = "ALLERGY_CD"
        Me.lbl473MSR010C020.AutoEllipsis = True
        Me.lbl473MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl473MSR010C020.Location = New System.Drawing.Point(764, 225)
        Me.lbl473MSR010C020.Name = "lbl473MSR010C020"
        Me.lbl473MSR010C020.Size = New System.Drawing.Size(250, 20)
        Me.lbl473MSR010C020.TabIndex = 55
        Me.lbl473MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lik470MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik470MSR010C020.LinkNextFocusControl = "txt469MSR010C020"
        Me.lik470MSR010C020.Location = New System.Drawing.Point(706, 192)
        Me.lik470MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik470MSR010C020.Name = "lik470MSR010C020"
    End Sub

End Class
