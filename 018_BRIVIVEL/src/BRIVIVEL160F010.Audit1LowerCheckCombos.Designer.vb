Partial Class BRIVIVEL160F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'cmb278BRIVIVEL160F010
        '
        Me.cmb278BRIVIVEL160F010.TabIndex = 17
        Me.cmb278BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl279BRIVIVEL160F010
        '
        Me.lbl279BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl279BRIVIVEL160F010.Location = New System.Drawing.Point(405, 394)
        Me.lbl279BRIVIVEL160F010.Name = "lbl279BRIVIVEL160F010"
        Me.lbl279BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl279BRIVIVEL160F010.TabIndex = 192
        Me.lbl279BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb271BRIVIVEL160F010
        '
        Me.cmb271BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb271BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb271BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb271BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb271BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb271BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb271BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb271BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb271BRIVIVEL160F010.LinkControl = "lbl272BRIVIVEL160F010"
        Me.cmb271BRIVIVEL160F010.Location = New System.Drawing.Point(504, 368)
        Me.cmb271BRIVIVEL160F010.MaxLength = 1
        Me.cmb271BRIVIVEL160F010.Name = "cmb271BRIVIVEL160F010"
        Me.cmb271BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb271BRIVIVEL160F010.TabIndex = 56
        Me.cmb271BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl272BRIVIVEL160F010
        '
        Me.lbl272BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl272BRIVIVEL160F010.Location = New System.Drawing.Point(539, 370)
        Me.lbl272BRIVIVEL160F010.Name = "lbl272BRIVIVEL160F010"
        Me.lbl272BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl272BRIVIVEL160F010.TabIndex = 185
        Me.lbl272BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb269BRIVIVEL160F010
        '
        Me.cmb269BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb269BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb269BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb269BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb269BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb269BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb269BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb269BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb269BRIVIVEL160F010.LinkControl = "lbl270BRIVIVEL160F010"
        Me.cmb269BRIVIVEL160F010.Location = New System.Drawing.Point(437, 368)
        Me.cmb269BRIVIVEL160F010.MaxLength = 1
        Me.cmb269BRIVIVEL160F010.Name = "cmb269BRIVIVEL160F010"
        Me.cmb269BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb269BRIVIVEL160F010.TabIndex = 36
        Me.cmb269BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl270BRIVIVEL160F010
        '
        Me.lbl270BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl270BRIVIVEL160F010.Location = New System.Drawing.Point(472, 370)
        Me.lbl270BRIVIVEL160F010.Name = "lbl270BRIVIVEL160F010"
        Me.lbl270BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl270BRIVIVEL160F010.TabIndex = 183
        Me.lbl270BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb267BRIVIVEL160F010
        '
        Me.cmb267BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb267BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb267BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb267BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb267BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb267BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb267BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb267BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb267BRIVIVEL160F010.LinkControl = "lbl268BRIVIVEL160F010"
        Me.cmb267BRIVIVEL160F010.Location = New System.Drawing.Point(370, 368)
        Me.cmb267BRIVIVEL160F010.MaxLength = 1
        Me.cmb267BRIVIVEL160F010.Name = "cmb267BRIVIVEL160F010"
        Me.cmb267BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb267BRIVIVEL160F010.TabIndex = 16
        Me.cmb267BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl268BRIVIVEL160F010
        '
        Me.lbl268BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl268BRIVIVEL160F010.Location = New System.Drawing.Point(405, 371)
        Me.lbl268BRIVIVEL160F010.Name = "lbl268BRIVIVEL160F010"
        Me.lbl268BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl268BRIVIVEL160F010.TabIndex = 181
        Me.lbl268BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb260BRIVIVEL160F010
        '
        Me.cmb260BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb260BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb260BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb260BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb260BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb260BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb260BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb260BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb260BRIVIVEL160F010.LinkControl = "lbl261BRIVIVEL160F010"
        Me.cmb260BRIVIVEL160F010.Location = New System.Drawing.Point(504, 345)
        Me.cmb260BRIVIVEL160F010.MaxLength = 1
        Me.cmb260BRIVIVEL160F010.Name = "cmb260BRIVIVEL160F010"
        Me.cmb260BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb260BRIVIVEL160F010.TabIndex = 55
        Me.cmb260BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl261BRIVIVEL160F010
        '
        Me.lbl261BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl261BRIVIVEL160F010.Location = New System.Drawing.Point(539, 347)
        Me.lbl261BRIVIVEL160F010.Name = "lbl261BRIVIVEL160F010"
        Me.lbl261BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl261BRIVIVEL160F010.TabIndex = 174
        Me.lbl261BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb258BRIVIVEL160F010
        '
        Me.cmb258BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb258BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb258BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb258BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb258BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb258BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb258BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb258BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb258BRIVIVEL160F010.LinkControl = "lbl259BRIVIVEL160F010"
        Me.cmb258BRIVIVEL160F010.Location = New System.Drawing.Point(437, 345)
        Me.cmb258BRIVIVEL160F010.MaxLength = 1
        Me.cmb258BRIVIVEL160F010.Name = "cmb258BRIVIVEL160F010"
        Me.cmb258BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb258BRIVIVEL160F010.TabIndex = 35
        Me.cmb258BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl259BRIVIVEL160F010
        '
        Me.lbl259BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl259BRIVIVEL160F010.Location = New System.Drawing.Point(472, 347)
        Me.lbl259BRIVIVEL160F010.Name = "lbl259BRIVIVEL160F010"
        Me.lbl259BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl259BRIVIVEL160F010.TabIndex = 172
        Me.lbl259BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb256BRIVIVEL160F010
        '
        Me.cmb256BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb256BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb256BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb256BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb256BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb256BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb256BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb256BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb256BRIVIVEL160F010.LinkControl = "lbl257BRIVIVEL160F010"
        Me.cmb256BRIVIVEL160F010.Location = New System.Drawing.Point(370, 345)
        Me.cmb256BRIVIVEL160F010.MaxLength = 1
        Me.cmb256BRIVIVEL160F010.Name = "cmb256BRIVIVEL160F010"
        Me.cmb256BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb256BRIVIVEL160F010.TabIndex = 15
        Me.cmb256BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl257BRIVIVEL160F010
        '
        Me.lbl257BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl257BRIVIVEL160F010.Location = New System.Drawing.Point(405, 348)
        Me.lbl257BRIVIVEL160F010.Name = "lbl257BRIVIVEL160F010"
        Me.lbl257BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl257BRIVIVEL160F010.TabIndex = 170
        Me.lbl257BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb249BRIVIVEL160F010
        '
        Me.cmb249BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb249BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb249BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb249BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb249BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb249BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb249BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb249BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb249BRIVIVEL160F010.LinkControl = "lbl250BRIVIVEL160F010"
        Me.cmb249BRIVIVEL160F010.Location = New System.Drawing.Point(504, 322)
        Me.cmb249BRIVIVEL160F010.MaxLength = 1
        Me.cmb249BRIVIVEL160F010.Name = "cmb249BRIVIVEL160F010"
        Me.cmb249BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb249BRIVIVEL160F010.TabIndex = 54
        Me.cmb249BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl250BRIVIVEL160F010
        '
        Me.lbl250BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl250BRIVIVEL160F010.Location = New System.Drawing.Point(539, 324)
        Me.lbl250BRIVIVEL160F010.Name = "lbl250BRIVIVEL160F010"
        Me.lbl250BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl250BRIVIVEL160F010.TabIndex = 163
        Me.lbl250BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb247BRIVIVEL160F010
        '
        Me.cmb247BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb247BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb247BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb247BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb247BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb247BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb247BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb247BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb247BRIVIVEL160F010.LinkControl = "lbl248BRIVIVEL160F010"
        Me.cmb247BRIVIVEL160F010.Location = New System.Drawing.Point(437, 322)
        Me.cmb247BRIVIVEL160F010.MaxLength = 1
        Me.cmb247BRIVIVEL160F010.Name = "cmb247BRIVIVEL160F010"
        Me.cmb247BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb247BRIVIVEL160F010.TabIndex = 34
        Me.cmb247BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl248BRIVIVEL160F010
        '
        Me.lbl248BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl248BRIVIVEL160F010.Location = New System.Drawing.Point(472, 324)
        Me.lbl248BRIVIVEL160F010.Name = "lbl248BRIVIVEL160F010"
        Me.lbl248BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl248BRIVIVEL160F010.TabIndex = 161
        Me.lbl248BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb245BRIVIVEL160F010
        '
        Me.cmb245BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb245BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb245BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb245BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb245BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb245BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb245BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb245BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb245BRIVIVEL160F010.LinkControl = "lbl246BRIVIVEL160F010"
        Me.cmb245BRIVIVEL160F010.Location = New System.Drawing.Point(370, 322)
        Me.cmb245BRIVIVEL160F010.MaxLength = 1
        Me.cmb245BRIVIVEL160F010.Name = "cmb245BRIVIVEL160F010"
        Me.cmb245BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb245BRIVIVEL160F010.TabIndex = 14
        Me.cmb245BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl246BRIVIVEL160F010
        '
        Me.lbl246BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl246BRIVIVEL160F010.Location = New System.Drawing.Point(405, 325)
        Me.lbl246BRIVIVEL160F010.Name = "lbl246BRIVIVEL160F010"
        Me.lbl246BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl246BRIVIVEL160F010.TabIndex = 159
        Me.lbl246BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb238BRIVIVEL160F010
        '
        Me.cmb238BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb238BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb238BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb238BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb238BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb238BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb238BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb238BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb238BRIVIVEL160F010.LinkControl = "lbl239BRIVIVEL160F010"
        Me.cmb238BRIVIVEL160F010.Location = New System.Drawing.Point(504, 299)
        Me.cmb238BRIVIVEL160F010.MaxLength = 1
        Me.cmb238BRIVIVEL160F010.Name = "cmb238BRIVIVEL160F010"
        Me.cmb238BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb238BRIVIVEL160F010.TabIndex = 53
        Me.cmb238BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl239BRIVIVEL160F010
        '
        Me.lbl239BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl239BRIVIVEL160F010.Location = New System.Drawing.Point(539, 301)
        Me.lbl239BRIVIVEL160F010.Name = "lbl239BRIVIVEL160F010"
        Me.lbl239BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl239BRIVIVEL160F010.TabIndex = 152
        Me.lbl239BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb236BRIVIVEL160F010
        '
        Me.cmb236BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb236BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb236BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb236BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb236BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb236BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb236BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb236BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb236BRIVIVEL160F010.LinkControl = "lbl237BRIVIVEL160F010"
        Me.cmb236BRIVIVEL160F010.Location = New System.Drawing.Point(437, 299)
        Me.cmb236BRIVIVEL160F010.MaxLength = 1
        Me.cmb236BRIVIVEL160F010.Name = "cmb236BRIVIVEL160F010"
        Me.cmb236BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb236BRIVIVEL160F010.TabIndex = 33
        Me.cmb236BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl237BRIVIVEL160F010
        '
        Me.lbl237BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl237BRIVIVEL160F010.Location = New System.Drawing.Point(472, 301)
        Me.lbl237BRIVIVEL160F010.Name = "lbl237BRIVIVEL160F010"
        Me.lbl237BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl237BRIVIVEL160F010.TabIndex = 150
        Me.lbl237BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb234BRIVIVEL160F010
        '
        Me.cmb234BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb234BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb234BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb234BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb234BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb234BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb234BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb234BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb234BRIVIVEL160F010.LinkControl = "lbl235BRIVIVEL160F010"
        Me.cmb234BRIVIVEL160F010.Location = New System.Drawing.Point(370, 299)
        Me.cmb234BRIVIVEL160F010.MaxLength = 1
        Me.cmb234BRIVIVEL160F010.Name = "cmb234BRIVIVEL160F010"
        Me.cmb234BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb234BRIVIVEL160F010.TabIndex = 13
        Me.cmb234BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl235BRIVIVEL160F010
        '
        Me.lbl235BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl235BRIVIVEL160F010.Location = New System.Drawing.Point(405, 302)
        Me.lbl235BRIVIVEL160F010.Name = "lbl235BRIVIVEL160F010"
        Me.lbl235BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl235BRIVIVEL160F010.TabIndex = 148
        Me.lbl235BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb227BRIVIVEL160F010
        '
        Me.cmb227BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb227BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb227BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb227BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb227BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb227BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb227BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb227BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb227BRIVIVEL160F010.LinkControl = "lbl228BRIVIVEL160F010"
        Me.cmb227BRIVIVEL160F010.Location = New System.Drawing.Point(504, 276)
        Me.cmb227BRIVIVEL160F010.MaxLength = 1
        Me.cmb227BRIVIVEL160F010.Name = "cmb227BRIVIVEL160F010"
        Me.cmb227BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb227BRIVIVEL160F010.TabIndex = 52
        Me.cmb227BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl228BRIVIVEL160F010
        '
        Me.lbl228BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl228BRIVIVEL160F010.Location = New System.Drawing.Point(539, 278)
        Me.lbl228BRIVIVEL160F010.Name = "lbl228BRIVIVEL160F010"
        Me.lbl228BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl228BRIVIVEL160F010.TabIndex = 141
        Me.lbl228BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb225BRIVIVEL160F010
        '
        Me.cmb225BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb225BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb225BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb225BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb225BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb225BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb225BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb225BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb225BRIVIVEL160F010.LinkControl = "lbl226BRIVIVEL160F010"
        Me.cmb225BRIVIVEL160F010.Location = New System.Drawing.Point(437, 276)
        Me.cmb225BRIVIVEL160F010.MaxLength = 1
        Me.cmb225BRIVIVEL160F010.Name = "cmb225BRIVIVEL160F010"
        Me.cmb225BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb225BRIVIVEL160F010.TabIndex = 32
        Me.cmb225BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl226BRIVIVEL160F010
        '
        Me.lbl226BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl226BRIVIVEL160F010.Location = New System.Drawing.Point(472, 278)
        Me.lbl226BRIVIVEL160F010.Name = "lbl226BRIVIVEL160F010"
        Me.lbl226BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl226BRIVIVEL160F010.TabIndex = 139
        Me.lbl226BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb223BRIVIVEL160F010
        '
        Me.cmb223BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb223BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb223BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb223BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb223BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb223BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb223BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb223BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb223BRIVIVEL160F010.LinkControl = "lbl224BRIVIVEL160F010"
        Me.cmb223BRIVIVEL160F010.Location = New System.Drawing.Point(370, 276)
        Me.cmb223BRIVIVEL160F010.MaxLength = 1
        Me.cmb223BRIVIVEL160F010.Name = "cmb223BRIVIVEL160F010"
        Me.cmb223BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb223BRIVIVEL160F010.TabIndex = 12
        Me.cmb223BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl224BRIVIVEL160F010
        '
        Me.lbl224BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl224BRIVIVEL160F010.Location = New System.Drawing.Point(405, 279)
        Me.lbl224BRIVIVEL160F010.Name = "lbl224BRIVIVEL160F010"
        Me.lbl224BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl224BRIVIVEL160F010.TabIndex = 137
        Me.lbl224BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb216BRIVIVEL160F010
        '
        Me.cmb216BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb216BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb216BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb216BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb216BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb216BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb216BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb216BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb216BRIVIVEL160F010.LinkControl = "lbl217BRIVIVEL160F010"
        Me.cmb216BRIVIVEL160F010.Location = New System.Drawing.Point(504, 253)
        Me.cmb216BRIVIVEL160F010.MaxLength = 1
        Me.cmb216BRIVIVEL160F010.Name = "cmb216BRIVIVEL160F010"
        Me.cmb216BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb216BRIVIVEL160F010.TabIndex = 51
        Me.cmb216BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl217BRIVIVEL160F010
        '
        Me.lbl217BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl217BRIVIVEL160F010.Location = New System.Drawing.Point(539, 255)
        Me.lbl217BRIVIVEL160F010.Name = "lbl217BRIVIVEL160F010"
        Me.lbl217BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl217BRIVIVEL160F010.TabIndex = 130
        Me.lbl217BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb214BRIVIVEL160F010
        '
        Me.cmb214BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb214BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb214BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb214BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb214BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb214BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb214BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb214BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb214BRIVIVEL160F010.LinkControl = "lbl215BRIVIVEL160F010"
        Me.cmb214BRIVIVEL160F010.Location = New System.Drawing.Point(437, 253)
        Me.cmb214BRIVIVEL160F010.MaxLength = 1
        Me.cmb214BRIVIVEL160F010.Name = "cmb214BRIVIVEL160F010"
        Me.cmb214BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb214BRIVIVEL160F010.TabIndex = 31
        Me.cmb214BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl215BRIVIVEL160F010
        '
        Me.lbl215BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl215BRIVIVEL160F010.Location = New System.Drawing.Point(472, 255)
        Me.lbl215BRIVIVEL160F010.Name = "lbl215BRIVIVEL160F010"
        Me.lbl215BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl215BRIVIVEL160F010.TabIndex = 128
        Me.lbl215BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb212BRIVIVEL160F010
        '
        Me.cmb212BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb212BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb212BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb212BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb212BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb212BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb212BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb212BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb212BRIVIVEL160F010.LinkControl = "lbl213BRIVIVEL160F010"
        Me.cmb212BRIVIVEL160F010.Location = New System.Drawing.Point(370, 253)
        Me.cmb212BRIVIVEL160F010.MaxLength = 1
        Me.cmb212BRIVIVEL160F010.Name = "cmb212BRIVIVEL160F010"
        Me.cmb212BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb212BRIVIVEL160F010.TabIndex = 11
        Me.cmb212BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl213BRIVIVEL160F010
        '
        Me.lbl213BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl213BRIVIVEL160F010.Location = New System.Drawing.Point(405, 256)
        Me.lbl213BRIVIVEL160F010.Name = "lbl213BRIVIVEL160F010"
        Me.lbl213BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl213BRIVIVEL160F010.TabIndex = 126
        Me.lbl213BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb205BRIVIVEL160F010
        '
        Me.cmb205BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb205BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb205BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb205BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb205BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb205BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb205BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb205BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb205BRIVIVEL160F010.LinkControl = "lbl206BRIVIVEL160F010"
        Me.cmb205BRIVIVEL160F010.Location = New System.Drawing.Point(504, 230)
        Me.cmb205BRIVIVEL160F010.MaxLength = 1
        Me.cmb205BRIVIVEL160F010.Name = "cmb205BRIVIVEL160F010"
        Me.cmb205BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb205BRIVIVEL160F010.TabIndex = 50
        Me.cmb205BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl206BRIVIVEL160F010
        '
        Me.lbl206BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl206BRIVIVEL160F010.Location = New System.Drawing.Point(539, 232)
        Me.lbl206BRIVIVEL160F010.Name = "lbl206BRIVIVEL160F010"
        Me.lbl206BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl206BRIVIVEL160F010.TabIndex = 119
        Me.lbl206BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb203BRIVIVEL160F010
        '
        Me.cmb203BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb203BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb203BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb203BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb203BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb203BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb203BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb203BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb203BRIVIVEL160F010.LinkControl = "lbl204BRIVIVEL160F010"
        Me.cmb203BRIVIVEL160F010.Location = New System.Drawing.Point(437, 230)
        Me.cmb203BRIVIVEL160F010.MaxLength = 1
        Me.cmb203BRIVIVEL160F010.Name = "cmb203BRIVIVEL160F010"
        Me.cmb203BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb203BRIVIVEL160F010.TabIndex = 30
        Me.cmb203BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl204BRIVIVEL160F010
        '
        Me.lbl204BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl204BRIVIVEL160F010.Location = New System.Drawing.Point(472, 232)
        Me.lbl204BRIVIVEL160F010.Name = "lbl204BRIVIVEL160F010"
        Me.lbl204BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl204BRIVIVEL160F010.TabIndex = 117
        Me.lbl204BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb201BRIVIVEL160F010
        '
        Me.cmb201BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb201BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb201BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb201BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb201BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb201BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb201BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb201BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb201BRIVIVEL160F010.LinkControl = "lbl202BRIVIVEL160F010"
        Me.cmb201BRIVIVEL160F010.Location = New System.Drawing.Point(370, 230)
        Me.cmb201BRIVIVEL160F010.MaxLength = 1
        Me.cmb201BRIVIVEL160F010.Name = "cmb201BRIVIVEL160F010"
        Me.cmb201BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb201BRIVIVEL160F010.TabIndex = 10
        Me.cmb201BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl202BRIVIVEL160F010
        '
        Me.lbl202BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl202BRIVIVEL160F010.Location = New System.Drawing.Point(405, 233)
        Me.lbl202BRIVIVEL160F010.Name = "lbl202BRIVIVEL160F010"
        Me.lbl202BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl202BRIVIVEL160F010.TabIndex = 115
        Me.lbl202BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb194BRIVIVEL160F010
        '
        Me.cmb194BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb194BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb194BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb194BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb194BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb194BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb194BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb194BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb194BRIVIVEL160F010.LinkControl = "lbl195BRIVIVEL160F010"
        Me.cmb194BRIVIVEL160F010.Location = New System.Drawing.Point(504, 207)
        Me.cmb194BRIVIVEL160F010.MaxLength = 1
        Me.cmb194BRIVIVEL160F010.Name = "cmb194BRIVIVEL160F010"
        Me.cmb194BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb194BRIVIVEL160F010.TabIndex = 49
        Me.cmb194BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl195BRIVIVEL160F010
        '
        Me.lbl195BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl195BRIVIVEL160F010.Location = New System.Drawing.Point(539, 209)
        Me.lbl195BRIVIVEL160F010.Name = "lbl195BRIVIVEL160F010"
        Me.lbl195BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl195BRIVIVEL160F010.TabIndex = 108
        Me.lbl195BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb192BRIVIVEL160F010
        '
        Me.cmb192BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb192BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb192BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb192BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb192BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb192BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb192BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb192BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb192BRIVIVEL160F010.LinkControl = "lbl193BRIVIVEL160F010"
        Me.cmb192BRIVIVEL160F010.Location = New System.Drawing.Point(437, 207)
        Me.cmb192BRIVIVEL160F010.MaxLength = 1
        Me.cmb192BRIVIVEL160F010.Name = "cmb192BRIVIVEL160F010"
        Me.cmb192BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb192BRIVIVEL160F010.TabIndex = 29
        Me.cmb192BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl193BRIVIVEL160F010
        '
        Me.lbl193BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl193BRIVIVEL160F010.Location = New System.Drawing.Point(472, 209)
        Me.lbl193BRIVIVEL160F010.Name = "lbl193BRIVIVEL160F010"
        Me.lbl193BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl193BRIVIVEL160F010.TabIndex = 106
        Me.lbl193BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb190BRIVIVEL160F010
        '
        Me.cmb190BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb190BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb190BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb190BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb190BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb190BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb190BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb190BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb190BRIVIVEL160F010.LinkControl = "lbl191BRIVIVEL160F010"
        Me.cmb190BRIVIVEL160F010.Location = New System.Drawing.Point(370, 207)
        Me.cmb190BRIVIVEL160F010.MaxLength = 1
        Me.cmb190BRIVIVEL160F010.Name = "cmb190BRIVIVEL160F010"
        Me.cmb190BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb190BRIVIVEL160F010.TabIndex = 9
        Me.cmb190BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl191BRIVIVEL160F010
        '
        Me.lbl191BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl191BRIVIVEL160F010.Location = New System.Drawing.Point(405, 210)
        Me.lbl191BRIVIVEL160F010.Name = "lbl191BRIVIVEL160F010"
        Me.lbl191BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl191BRIVIVEL160F010.TabIndex = 104
        Me.lbl191BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb183BRIVIVEL160F010
        '
        Me.cmb183BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb183BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb183BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb183BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb183BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb183BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb183BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb183BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb183BRIVIVEL160F010.LinkControl = "lbl184BRIVIVEL160F010"
        Me.cmb183BRIVIVEL160F010.Location = New System.Drawing.Point(504, 184)
        Me.cmb183BRIVIVEL160F010.MaxLength = 1
        Me.cmb183BRIVIVEL160F010.Name = "cmb183BRIVIVEL160F010"
        Me.cmb183BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb183BRIVIVEL160F010.TabIndex = 48
        Me.cmb183BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl184BRIVIVEL160F010
        '
        Me.lbl184BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl184BRIVIVEL160F010.Location = New System.Drawing.Point(539, 186)
        Me.lbl184BRIVIVEL160F010.Name = "lbl184BRIVIVEL160F010"
        Me.lbl184BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl184BRIVIVEL160F010.TabIndex = 97
        Me.lbl184BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb181BRIVIVEL160F010
        '
        Me.cmb181BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb181BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb181BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb181BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb181BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb181BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb181BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb181BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb181BRIVIVEL160F010.LinkControl = "lbl182BRIVIVEL160F010"
        Me.cmb181BRIVIVEL160F010.Location = New System.Drawing.Point(437, 184)
        Me.cmb181BRIVIVEL160F010.MaxLength = 1
        Me.cmb181BRIVIVEL160F010.Name = "cmb181BRIVIVEL160F010"
        Me.cmb181BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb181BRIVIVEL160F010.TabIndex = 28
        Me.cmb181BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl182BRIVIVEL160F010
        '
        Me.lbl182BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl182BRIVIVEL160F010.Location = New System.Drawing.Point(472, 186)
        Me.lbl182BRIVIVEL160F010.Name = "lbl182BRIVIVEL160F010"
        Me.lbl182BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl182BRIVIVEL160F010.TabIndex = 95
        Me.lbl182BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb179BRIVIVEL160F010
        '
        Me.cmb179BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb179BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb179BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb179BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb179BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb179BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb179BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb179BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb179BRIVIVEL160F010.LinkControl = "lbl180BRIVIVEL160F010"
        Me.cmb179BRIVIVEL160F010.Location = New System.Drawing.Point(370, 184)
        Me.cmb179BRIVIVEL160F010.MaxLength = 1
        Me.cmb179BRIVIVEL160F010.Name = "cmb179BRIVIVEL160F010"
        Me.cmb179BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb179BRIVIVEL160F010.TabIndex = 8
        Me.cmb179BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl180BRIVIVEL160F010
        '
        Me.lbl180BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl180BRIVIVEL160F010.Location = New System.Drawing.Point(405, 187)
        Me.lbl180BRIVIVEL160F010.Name = "lbl180BRIVIVEL160F010"
        Me.lbl180BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl180BRIVIVEL160F010.TabIndex = 93
        Me.lbl180BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb172BRIVIVEL160F010
        '
        Me.cmb172BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb172BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb172BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb172BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb172BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb172BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb172BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb172BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb172BRIVIVEL160F010.LinkControl = "lbl173BRIVIVEL160F010"
        Me.cmb172BRIVIVEL160F010.Location = New System.Drawing.Point(504, 161)
        Me.cmb172BRIVIVEL160F010.MaxLength = 1
        Me.cmb172BRIVIVEL160F010.Name = "cmb172BRIVIVEL160F010"
    End Sub
End Class
