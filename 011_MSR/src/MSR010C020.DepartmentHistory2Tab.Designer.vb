Partial Class MSR010C020
    Inherits MSR.MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'cmb265MSR010C020
        '
        Me.cmb265MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb265MSR010C020.Location = New System.Drawing.Point(160, 197)
        Me.cmb265MSR010C020.MaxLength = 3
        Me.cmb265MSR010C020.Name = "cmb265MSR010C020"
        Me.cmb265MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb265MSR010C020.TabIndex = 24
        Me.cmb265MSR010C020.ValueMember = "CHK_CD"
        '
        'chk264MSR010C020
        '
        Me.chk264MSR010C020.Comment = "主病棟フラグ"
        Me.chk264MSR010C020.LinkControls = New String() {"cmb265MSR010C020"}
        Me.chk264MSR010C020.Location = New System.Drawing.Point(20, 199)
        Me.chk264MSR010C020.Name = "chk264MSR010C020"
        Me.chk264MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk264MSR010C020.TabIndex = 23
        Me.chk264MSR010C020.Text = "主病棟フラグ"
        Me.chk264MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb263MSR010C020
        '
        Me.cmb263MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb263MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb263MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb263MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb263MSR010C020.DropDownWidth = 48
        Me.cmb263MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb263MSR010C020.Location = New System.Drawing.Point(357, 170)
        Me.cmb263MSR010C020.MaxLength = 3
        Me.cmb263MSR010C020.Name = "cmb263MSR010C020"
        Me.cmb263MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb263MSR010C020.TabIndex = 22
        Me.cmb263MSR010C020.ValueMember = "NOT_CD"
        '
        'lbl262MSR010C020
        '
        Me.lbl262MSR010C020.AutoEllipsis = True
        Me.lbl262MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl262MSR010C020.Location = New System.Drawing.Point(218, 171)
        Me.lbl262MSR010C020.Name = "lbl262MSR010C020"
        Me.lbl262MSR010C020.Size = New System.Drawing.Size(135, 20)
        Me.lbl262MSR010C020.TabIndex = 21
        Me.lbl262MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb261MSR010C020
        '
        Me.cmb261MSR010C020.ColWidths = New String() {"2", "16"}
        Me.cmb261MSR010C020.DisplayMember = "DEPT_CD"
        Me.cmb261MSR010C020.DisplayMemberEx = "DEPT_NM"
        Me.cmb261MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb261MSR010C020.DropDownWidth = 177
        Me.cmb261MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb261MSR010C020.LinkControl = "lbl262MSR010C020"
        Me.cmb261MSR010C020.Location = New System.Drawing.Point(160, 170)
        Me.cmb261MSR010C020.MaxLength = 2
        Me.cmb261MSR010C020.Name = "cmb261MSR010C020"
        Me.cmb261MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb261MSR010C020.TabIndex = 20
        Me.cmb261MSR010C020.ValueMember = "DEPT_CD"
        '
        'chk260MSR010C020
        '
        Me.chk260MSR010C020.Comment = "診療科コード"
        Me.chk260MSR010C020.LinkControls = New String() {"cmb261MSR010C020", "cmb263MSR010C020"}
        Me.chk260MSR010C020.Location = New System.Drawing.Point(20, 172)
        Me.chk260MSR010C020.Name = "chk260MSR010C020"
        Me.chk260MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk260MSR010C020.TabIndex = 19
        Me.chk260MSR010C020.Text = "診療科"
        Me.chk260MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb259MSR010C020
        '
        Me.cmb259MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb259MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb259MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb259MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb259MSR010C020.DropDownWidth = 48
        Me.cmb259MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb259MSR010C020.Location = New System.Drawing.Point(312, 143)
        Me.cmb259MSR010C020.MaxLength = 3
        Me.cmb259MSR010C020.Name = "cmb259MSR010C020"
        Me.cmb259MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb259MSR010C020.TabIndex = 18
        Me.cmb259MSR010C020.ValueMember = "NOT_CD"
        '
        'lbl258MSR010C020
        '
        Me.lbl258MSR010C020.AutoEllipsis = True
        Me.lbl258MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl258MSR010C020.Location = New System.Drawing.Point(218, 144)
        Me.lbl258MSR010C020.Name = "lbl258MSR010C020"
        Me.lbl258MSR010C020.Size = New System.Drawing.Size(90, 20)
        Me.lbl258MSR010C020.TabIndex = 17
        Me.lbl258MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb257MSR010C020
        '
        Me.cmb257MSR010C020.ColWidths = New String() {"4", "16"}
        Me.cmb257MSR010C020.DisplayMember = "DEPT_GRP_CD"
        Me.cmb257MSR010C020.DisplayMemberEx = "DEPT_GRP_NM"
        Me.cmb257MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb257MSR010C020.DropDownWidth = 173
        Me.cmb257MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb257MSR010C020.LinkControl = "lbl258MSR010C020"
        Me.cmb257MSR010C020.Location = New System.Drawing.Point(160, 143)
        Me.cmb257MSR010C020.MaxLength = 4
        Me.cmb257MSR010C020.Name = "cmb257MSR010C020"
        Me.cmb257MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb257MSR010C020.TabIndex = 16
        Me.cmb257MSR010C020.ValueMember = "DEPT_GRP_CD"
        '
        'chk256MSR010C020
        '
        Me.chk256MSR010C020.Comment = "診療科グループコード"
        Me.chk256MSR010C020.LinkControls = New String() {"cmb257MSR010C020", "cmb259MSR010C020"}
        Me.chk256MSR010C020.Location = New System.Drawing.Point(20, 145)
        Me.chk256MSR010C020.Name = "chk256MSR010C020"
        Me.chk256MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk256MSR010C020.TabIndex = 15
        Me.chk256MSR010C020.Text = "診療科グループ"
        Me.chk256MSR010C020.UseVisualStyleBackColor = True
        '
        'msk255MSR010C020
        '
        Me.msk255MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk255MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk255MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk255MSR010C020.Location = New System.Drawing.Point(274, 116)
        Me.msk255MSR010C020.Mask = "CCCCCCCCCC"
        Me.msk255MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk255MSR010C020.Name = "msk255MSR010C020"
        Me.msk255MSR010C020.Size = New System.Drawing.Size(87, 22)
        Me.msk255MSR010C020.TabIndex = 14
        '
        'lbl254MSR010C020
        '
        Me.lbl254MSR010C020.Location = New System.Drawing.Point(248, 119)
        Me.lbl254MSR010C020.Name = "lbl254MSR010C020"
        Me.lbl254MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl254MSR010C020.TabIndex = 13
        Me.lbl254MSR010C020.Text = "～"
        '
        'msk253MSR010C020
        '
        Me.msk253MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk253MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk253MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk253MSR010C020.Location = New System.Drawing.Point(160, 116)
        Me.msk253MSR010C020.Mask = "CCCCCCCCCC"
        Me.msk253MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk253MSR010C020.Name = "msk253MSR010C020"
        Me.msk253MSR010C020.Size = New System.Drawing.Size(87, 22)
        Me.msk253MSR010C020.TabIndex = 12
        '
        'chk252MSR010C020
        '
        Me.chk252MSR010C020.Comment = "病歴番号"
        Me.chk252MSR010C020.LinkControls = New String() {"msk253MSR010C020", "msk255MSR010C020"}
        Me.chk252MSR010C020.Location = New System.Drawing.Point(20, 118)
        Me.chk252MSR010C020.Name = "chk252MSR010C020"
        Me.chk252MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk252MSR010C020.TabIndex = 11
        Me.chk252MSR010C020.Text = "病歴番号"
        Me.chk252MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb251MSR010C020
        '
        Me.cmb251MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb251MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb251MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb251MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb251MSR010C020.DropDownWidth = 55
        Me.cmb251MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb251MSR010C020.Location = New System.Drawing.Point(160, 89)
        Me.cmb251MSR010C020.MaxLength = 3
        Me.cmb251MSR010C020.Name = "cmb251MSR010C020"
        Me.cmb251MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb251MSR010C020.TabIndex = 10
        Me.cmb251MSR010C020.ValueMember = "CHK_CD"
        '
        'chk250MSR010C020
        '
        Me.chk250MSR010C020.Comment = "退院フラグ"
        Me.chk250MSR010C020.LinkControls = New String() {"cmb251MSR010C020"}
        Me.chk250MSR010C020.Location = New System.Drawing.Point(20, 91)
        Me.chk250MSR010C020.Name = "chk250MSR010C020"
        Me.chk250MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk250MSR010C020.TabIndex = 9
        Me.chk250MSR010C020.Text = "退院フラグ"
        Me.chk250MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb249MSR010C020
        '
        Me.cmb249MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb249MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb249MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb249MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb249MSR010C020.DropDownWidth = 55
        Me.cmb249MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb249MSR010C020.Location = New System.Drawing.Point(160, 62)
        Me.cmb249MSR010C020.MaxLength = 3
        Me.cmb249MSR010C020.Name = "cmb249MSR010C020"
        Me.cmb249MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb249MSR010C020.TabIndex = 8
        Me.cmb249MSR010C020.ValueMember = "CHK_CD"
        '
        'chk248MSR010C020
        '
        Me.chk248MSR010C020.Comment = "主科フラグ"
        Me.chk248MSR010C020.LinkControls = New String() {"cmb249MSR010C020"}
        Me.chk248MSR010C020.Location = New System.Drawing.Point(20, 64)
        Me.chk248MSR010C020.Name = "chk248MSR010C020"
        Me.chk248MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk248MSR010C020.TabIndex = 7
        Me.chk248MSR010C020.Text = "主科フラグ"
        Me.chk248MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb247MSR010C020
        '
        Me.cmb247MSR010C020.ColWidths = New String() {"0", "6"}
        Me.cmb247MSR010C020.DisplayMember = "CHK_NM"
        Me.cmb247MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb247MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb247MSR010C020.DropDownWidth = 55
        Me.cmb247MSR010C020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb247MSR010C020.Location = New System.Drawing.Point(160, 35)
        Me.cmb247MSR010C020.MaxLength = 3
        Me.cmb247MSR010C020.Name = "cmb247MSR010C020"
        Me.cmb247MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb247MSR010C020.TabIndex = 6
        Me.cmb247MSR010C020.ValueMember = "CHK_CD"
        '
        'chk246MSR010C020
        '
        Me.chk246MSR010C020.Comment = "入院フラグ"
        Me.chk246MSR010C020.LinkControls = New String() {"cmb247MSR010C020"}
        Me.chk246MSR010C020.Location = New System.Drawing.Point(20, 37)
        Me.chk246MSR010C020.Name = "chk246MSR010C020"
        Me.chk246MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk246MSR010C020.TabIndex = 5
        Me.chk246MSR010C020.Text = "入院フラグ"
        Me.chk246MSR010C020.UseVisualStyleBackColor = True
        '
        'num245MSR010C020
        '
        Me.num245MSR010C020.CommaFormat = True
        Me.num245MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num245MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num245MSR010C020.Location = New System.Drawing.Point(243, 8)
        Me.num245MSR010C020.Maximum = "999"
        Me.num245MSR010C020.MaxLength = 3
        Me.num245MSR010C020.Minimum = "0"
        Me.num245MSR010C020.Name = "num245MSR010C020"
        Me.num245MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num245MSR010C020.TabIndex = 4
        Me.num245MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl244MSR010C020
        '
        Me.lbl244MSR010C020.Location = New System.Drawing.Point(217, 12)
        Me.lbl244MSR010C020.Name = "lbl244MSR010C020"
        Me.lbl244MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl244MSR010C020.TabIndex = 3
        Me.lbl244MSR010C020.Text = "～"
        '
        'num243MSR010C020
        '
        Me.num243MSR010C020.CommaFormat = True
        Me.num243MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num243MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num243MSR010C020.Location = New System.Drawing.Point(160, 8)
        Me.num243MSR010C020.Maximum = "999"
        Me.num243MSR010C020.MaxLength = 3
        Me.num243MSR010C020.Minimum = "0"
        Me.num243MSR010C020.Name = "num243MSR010C020"
        Me.num243MSR010C020.Size = New System.Drawing.Size(55, 22)
        Me.num243MSR010C020.TabIndex = 2
        Me.num243MSR010C020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk242MSR010C020
        '
        Me.chk242MSR010C020.Comment = "科歴番号"
        Me.chk242MSR010C020.LinkControls = New String() {"num243MSR010C020", "num245MSR010C020"}
        Me.chk242MSR010C020.Location = New System.Drawing.Point(20, 10)
        Me.chk242MSR010C020.Name = "chk242MSR010C020"
        Me.chk242MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk242MSR010C020.TabIndex = 1
        Me.chk242MSR010C020.Text = "科歴番号"
        Me.chk242MSR010C020.UseVisualStyleBackColor = True
        '
        'tpg346MSR010C020
        '
        Me.tpg346MSR010C020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg346MSR010C020.Controls.Add(Me.cmb417MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk414MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb415MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl416MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb413MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk410MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb411MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl412MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.txt409MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.txt407MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl408MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk406MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.msk402MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.msk400MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl401MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk399MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.dte398MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.dte396MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl397MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk395MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk392MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb393MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl394MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk389MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb390MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl391MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk386MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb387MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl388MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk383MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb384MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl385MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk380MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb381MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl382MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb371MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk370MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.dte375MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.dte373MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl374MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk372MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb362MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk361MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk355MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb356MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl357MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk352MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb353MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl354MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb351MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk350MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk347MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb348MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl349MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lik405MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.txt404MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk403MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.num379MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl378MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.num377MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk376MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk363MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb364MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl365MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk358MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.cmb359MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl360MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.dte369MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.dte367MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.lbl368MSR010C020)
        Me.tpg346MSR010C020.Controls.Add(Me.chk366MSR010C020)
        Me.tpg346MSR010C020.Location = New System.Drawing.Point(4, 25)
        Me.tpg346MSR010C020.Name = "tpg346MSR010C020"
        Me.tpg346MSR010C020.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg346MSR010C020.Size = New System.Drawing.Size(1132, 411)
        Me.tpg346MSR010C020.TabIndex = 4
        Me.tpg346MSR010C020.Text = "科歴２"
        '
        'cmb417MSR010C020
        '
        Me.cmb417MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb417MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb417MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb417MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb417MSR010C020.DropDownWidth = 48
        Me.cmb417MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb417MSR010C020.Location = New System.Drawing.Point(1003, 305)
        Me.cmb417MSR010C020.MaxLength = 3
        Me.cmb417MSR010C020.Name = "cmb417MSR010C020"
        Me.cmb417MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb417MSR010C020.TabIndex = 71
        Me.cmb417MSR010C020.ValueMember = "NOT_CD"
        '
        'chk414MSR010C020
        '
        Me.chk414MSR010C020.Comment = "診療圏コード"
        Me.chk414MSR010C020.LinkControls = New String() {"cmb415MSR010C020", "cmb417MSR010C020"}
        Me.chk414MSR010C020.Location = New System.Drawing.Point(566, 307)
        Me.chk414MSR010C020.Name = "chk414MSR010C020"
        Me.chk414MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk414MSR010C020.TabIndex = 68
        Me.chk414MSR010C020.Text = "診療圏"
        Me.chk414MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb415MSR010C020
        '
        Me.cmb415MSR010C020.ColWidths = New String() {"11", "30"}
        Me.cmb415MSR010C020.DisplayMember = "AREA_CD"
        Me.cmb415MSR010C020.DisplayMemberEx = "AREA_NM"
        Me.cmb415MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb415MSR010C020.DropDownWidth = 335
        Me.cmb415MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb415MSR010C020.LinkControl = "lbl416MSR010C020"
        Me.cmb415MSR010C020.Location = New System.Drawing.Point(706, 305)
        Me.cmb415MSR010C020.MaxLength = 11
        Me.cmb415MSR010C020.Name = "cmb415MSR010C020"
        Me.cmb415MSR010C020.Size = New System.Drawing.Size(120, 23)
        Me.cmb415MSR010C020.TabIndex = 69
        Me.cmb415MSR010C020.ValueMember = "AREA_CD"
        '
        'lbl416MSR010C020
        '
        Me.lbl416MSR010C020.AutoEllipsis = True
        Me.lbl416MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl416MSR010C020.Location = New System.Drawing.Point(829, 306)
        Me.lbl416MSR010C020.Name = "lbl416MSR010C020"
        Me.lbl416MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl416MSR010C020.TabIndex = 70
        Me.lbl416MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb413MSR010C020
        '
        Me.cmb413MSR010C020.ColWidths = New String() {"0", "4"}
        Me.cmb413MSR010C020.DisplayMember = "NOT_NM"
        Me.cmb413MSR010C020.DisplayMemberEx = "NOT_NM"
        Me.cmb413MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb413MSR010C020.DropDownWidth = 48
        Me.cmb413MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb413MSR010C020.Location = New System.Drawing.Point(938, 278)
        Me.cmb413MSR010C020.MaxLength = 3
        Me.cmb413MSR010C020.Name = "cmb413MSR010C020"
        Me.cmb413MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb413MSR010C020.TabIndex = 67
        Me.cmb413MSR010C020.ValueMember = "NOT_CD"
        '
        'chk410MSR010C020
        '
        Me.chk410MSR010C020.Comment = "診療圏グループコード"
        Me.chk410MSR010C020.LinkControls = New String() {"cmb411MSR010C020", "cmb413MSR010C020"}
        Me.chk410MSR010C020.Location = New System.Drawing.Point(566, 280)
        Me.chk410MSR010C020.Name = "chk410MSR010C020"
        Me.chk410MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk410MSR010C020.TabIndex = 64
        Me.chk410MSR010C020.Text = "診療圏グループ"
        Me.chk410MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb411MSR010C020
        '
        Me.cmb411MSR010C020.ColWidths = New String() {"4", "20"}
        Me.cmb411MSR010C020.DisplayMember = "AREA_GRP_CD"
        Me.cmb411MSR010C020.DisplayMemberEx = "AREA_GRP_NM"
        Me.cmb411MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb411MSR010C020.DropDownWidth = 204
        Me.cmb411MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb411MSR010C020.LinkControl = "lbl412MSR010C020"
        Me.cmb411MSR010C020.Location = New System.Drawing.Point(706, 278)
        Me.cmb411MSR010C020.MaxLength = 4
        Me.cmb411MSR010C020.Name = "cmb411MSR010C020"
        Me.cmb411MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb411MSR010C020.TabIndex = 65
        Me.cmb411MSR010C020.ValueMember = "AREA_GRP_CD"
        '
        'lbl412MSR010C020
        '
        Me.lbl412MSR010C020.AutoEllipsis = True
        Me.lbl412MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl412MSR010C020.Location = New System.Drawing.Point(764, 279)
        Me.lbl412MSR010C020.Name = "lbl412MSR010C020"
        Me.lbl412MSR010C020.Size = New System.Drawing.Size(170, 20)
        Me.lbl412MSR010C020.TabIndex = 66
        Me.lbl412MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt409MSR010C020
        '
        Me.txt409MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt409MSR010C020.Location = New System.Drawing.Point(864, 251)
        Me.txt409MSR010C020.MaxLength = 15
        Me.txt409MSR010C020.Name = "txt409MSR010C020"
        Me.txt409MSR010C020.Size = New System.Drawing.Size(130, 22)
        Me.txt409MSR010C020.TabIndex = 63
        Me.txt409MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'txt407MSR010C020
        '
        Me.txt407MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt407MSR010C020.Location = New System.Drawing.Point(706, 251)
        Me.txt407MSR010C020.MaxLength = 15
        Me.txt407MSR010C020.Name = "txt407MSR010C020"
        Me.txt407MSR010C020.Size = New System.Drawing.Size(130, 22)
        Me.txt407MSR010C020.TabIndex = 61
        Me.txt407MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'lbl408MSR010C020
        '
        Me.lbl408MSR010C020.Location = New System.Drawing.Point(838, 255)
        Me.lbl408MSR010C020.Name = "lbl408MSR010C020"
        Me.lbl408MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl408MSR010C020.TabIndex = 62
        Me.lbl408MSR010C020.Text = "～"
        '
        'chk406MSR010C020
        '
        Me.chk406MSR010C020.LinkControls = New String() {"txt407MSR010C020", "txt409MSR010C020"}
        Me.chk406MSR010C020.Location = New System.Drawing.Point(566, 253)
        Me.chk406MSR010C020.Name = "chk406MSR010C020"
        Me.chk406MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk406MSR010C020.TabIndex = 60
        Me.chk406MSR010C020.Text = "電話番号"
        Me.chk406MSR010C020.UseVisualStyleBackColor = True
        '
        'msk402MSR010C020
        '
        Me.msk402MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk402MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk402MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk402MSR010C020.Location = New System.Drawing.Point(805, 170)
        Me.msk402MSR010C020.Mask = "000-0000"
        Me.msk402MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.POST
        Me.msk402MSR010C020.Name = "msk402MSR010C020"
        Me.msk402MSR010C020.ResetOnSpace = False
        Me.msk402MSR010C020.Size = New System.Drawing.Size(72, 22)
        Me.msk402MSR010C020.TabIndex = 56
        '
        'msk400MSR010C020
        '
        Me.msk400MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk400MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk400MSR010C020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk400MSR010C020.Location = New System.Drawing.Point(706, 170)
        Me.msk400MSR010C020.Mask = "000-0000"
        Me.msk400MSR010C020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.POST
        Me.msk400MSR010C020.Name = "msk400MSR010C020"
        Me.msk400MSR010C020.ResetOnSpace = False
        Me.msk400MSR010C020.Size = New System.Drawing.Size(72, 22)
        Me.msk400MSR010C020.TabIndex = 54
        '
        'lbl401MSR010C020
        '
        Me.lbl401MSR010C020.Location = New System.Drawing.Point(779, 174)
        Me.lbl401MSR010C020.Name = "lbl401MSR010C020"
        Me.lbl401MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl401MSR010C020.TabIndex = 55
        Me.lbl401MSR010C020.Text = "～"
        '
        'chk399MSR010C020
        '
        Me.chk399MSR010C020.LinkControls = New String() {"msk400MSR010C020", "msk402MSR010C020"}
        Me.chk399MSR010C020.Location = New System.Drawing.Point(566, 172)
        Me.chk399MSR010C020.Name = "chk399MSR010C020"
        Me.chk399MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk399MSR010C020.TabIndex = 53
        Me.chk399MSR010C020.Text = "郵便番号"
        Me.chk399MSR010C020.UseVisualStyleBackColor = True
        '
        'dte398MSR010C020
        '
        Me.dte398MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte398MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte398MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte398MSR010C020.Location = New System.Drawing.Point(844, 143)
        Me.dte398MSR010C020.Name = "dte398MSR010C020"
        Me.dte398MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte398MSR010C020.TabIndex = 52
        '
        'dte396MSR010C020
        '
        Me.dte396MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte396MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte396MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte396MSR010C020.Location = New System.Drawing.Point(706, 143)
        Me.dte396MSR010C020.Name = "dte396MSR010C020"
        Me.dte396MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte396MSR010C020.TabIndex = 50
        Me.dte396MSR010C020.ToDateLinkControl = "dte398MSR010C020"
        '
        'lbl397MSR010C020
        '
        Me.lbl397MSR010C020.Location = New System.Drawing.Point(818, 148)
        Me.lbl397MSR010C020.Name = "lbl397MSR010C020"
        Me.lbl397MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl397MSR010C020.TabIndex = 51
        Me.lbl397MSR010C020.Text = "～"
        '
        'chk395MSR010C020
        '
        Me.chk395MSR010C020.Comment = "初診日"
        Me.chk395MSR010C020.LinkControls = New String() {"dte396MSR010C020", "dte398MSR010C020"}
        Me.chk395MSR010C020.Location = New System.Drawing.Point(566, 145)
        Me.chk395MSR010C020.Name = "chk395MSR010C020"
        Me.chk395MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk395MSR010C020.TabIndex = 49
        Me.chk395MSR010C020.Text = "初診日"
        Me.chk395MSR010C020.UseVisualStyleBackColor = True
        '
        'chk392MSR010C020
        '
        Me.chk392MSR010C020.Comment = "対診有無"
        Me.chk392MSR010C020.LinkControls = New String() {"cmb393MSR010C020"}
        Me.chk392MSR010C020.Location = New System.Drawing.Point(566, 118)
        Me.chk392MSR010C020.Name = "chk392MSR010C020"
        Me.chk392MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk392MSR010C020.TabIndex = 46
        Me.chk392MSR010C020.Text = "対診有無"
        Me.chk392MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb393MSR010C020
        '
        Me.cmb393MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb393MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb393MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb393MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb393MSR010C020.DropDownWidth = 57
        Me.cmb393MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb393MSR010C020.LinkControl = "lbl394MSR010C020"
        Me.cmb393MSR010C020.Location = New System.Drawing.Point(706, 116)
        Me.cmb393MSR010C020.MaxLength = 1
        Me.cmb393MSR010C020.Name = "cmb393MSR010C020"
        Me.cmb393MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb393MSR010C020.TabIndex = 47
        Me.cmb393MSR010C020.ValueMember = "CHK_CD"
        '
        'lbl394MSR010C020
        '
        Me.lbl394MSR010C020.AutoEllipsis = True
        Me.lbl394MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl394MSR010C020.Location = New System.Drawing.Point(764, 117)
        Me.lbl394MSR010C020.Name = "lbl394MSR010C020"
        Me.lbl394MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl394MSR010C020.TabIndex = 48
        Me.lbl394MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk389MSR010C020
        '
        Me.chk389MSR010C020.Comment = "院内感染"
        Me.chk389MSR010C020.LinkControls = New String() {"cmb390MSR010C020"}
        Me.chk389MSR010C020.Location = New System.Drawing.Point(566, 91)
        Me.chk389MSR010C020.Name = "chk389MSR010C020"
        Me.chk389MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk389MSR010C020.TabIndex = 43
        Me.chk389MSR010C020.Text = "院内感染"
        Me.chk389MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb390MSR010C020
        '
        Me.cmb390MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb390MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb390MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb390MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb390MSR010C020.DropDownWidth = 57
        Me.cmb390MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb390MSR010C020.LinkControl = "lbl391MSR010C020"
        Me.cmb390MSR010C020.Location = New System.Drawing.Point(706, 89)
        Me.cmb390MSR010C020.MaxLength = 1
        Me.cmb390MSR010C020.Name = "cmb390MSR010C020"
        Me.cmb390MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb390MSR010C020.TabIndex = 44
        Me.cmb390MSR010C020.ValueMember = "CHK_CD"
        '
        'lbl391MSR010C020
        '
        Me.lbl391MSR010C020.AutoEllipsis = True
        Me.lbl391MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl391MSR010C020.Location = New System.Drawing.Point(764, 90)
        Me.lbl391MSR010C020.Name = "lbl391MSR010C020"
        Me.lbl391MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl391MSR010C020.TabIndex = 45
        Me.lbl391MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk386MSR010C020
        '
        Me.chk386MSR010C020.Comment = "治験実施"
        Me.chk386MSR010C020.LinkControls = New String() {"cmb387MSR010C020"}
        Me.chk386MSR010C020.Location = New System.Drawing.Point(566, 64)
        Me.chk386MSR010C020.Name = "chk386MSR010C020"
        Me.chk386MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk386MSR010C020.TabIndex = 40
        Me.chk386MSR010C020.Text = "治験実施"
        Me.chk386MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb387MSR010C020
        '
        Me.cmb387MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb387MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb387MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb387MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb387MSR010C020.DropDownWidth = 57
        Me.cmb387MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb387MSR010C020.LinkControl = "lbl388MSR010C020"
        Me.cmb387MSR010C020.Location = New System.Drawing.Point(706, 62)
        Me.cmb387MSR010C020.MaxLength = 1
        Me.cmb387MSR010C020.Name = "cmb387MSR010C020"
        Me.cmb387MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb387MSR010C020.TabIndex = 41
        Me.cmb387MSR010C020.ValueMember = "CHK_CD"
        '
        'lbl388MSR010C020
        '
        Me.lbl388MSR010C020.AutoEllipsis = True
        Me.lbl388MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl388MSR010C020.Location = New System.Drawing.Point(764, 63)
        Me.lbl388MSR010C020.Name = "lbl388MSR010C020"
        Me.lbl388MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl388MSR010C020.TabIndex = 42
        Me.lbl388MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk383MSR010C020
        '
        Me.chk383MSR010C020.Comment = "手術有無"
        Me.chk383MSR010C020.LinkControls = New String() {"cmb384MSR010C020"}
        Me.chk383MSR010C020.Location = New System.Drawing.Point(566, 37)
        Me.chk383MSR010C020.Name = "chk383MSR010C020"
        Me.chk383MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk383MSR010C020.TabIndex = 37
        Me.chk383MSR010C020.Text = "手術有無"
        Me.chk383MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb384MSR010C020
        '
        Me.cmb384MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb384MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb384MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb384MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb384MSR010C020.DropDownWidth = 57
        Me.cmb384MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb384MSR010C020.LinkControl = "lbl385MSR010C020"
        Me.cmb384MSR010C020.Location = New System.Drawing.Point(706, 35)
        Me.cmb384MSR010C020.MaxLength = 1
        Me.cmb384MSR010C020.Name = "cmb384MSR010C020"
        Me.cmb384MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb384MSR010C020.TabIndex = 38
        Me.cmb384MSR010C020.ValueMember = "CHK_CD"
        '
        'lbl385MSR010C020
        '
        Me.lbl385MSR010C020.AutoEllipsis = True
        Me.lbl385MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl385MSR010C020.Location = New System.Drawing.Point(764, 36)
        Me.lbl385MSR010C020.Name = "lbl385MSR010C020"
        Me.lbl385MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl385MSR010C020.TabIndex = 39

    End Sub

End Class
