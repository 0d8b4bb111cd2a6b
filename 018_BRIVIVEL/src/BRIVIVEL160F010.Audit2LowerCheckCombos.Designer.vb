Partial Class BRIVIVEL160F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        Me.cmb562BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb562BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb562BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb562BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb562BRIVIVEL160F010.LinkControl = "lbl563BRIVIVEL160F010"
        Me.cmb562BRIVIVEL160F010.Location = New System.Drawing.Point(504, 437)
        Me.cmb562BRIVIVEL160F010.MaxLength = 1
        Me.cmb562BRIVIVEL160F010.Name = "cmb562BRIVIVEL160F010"
        Me.cmb562BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb562BRIVIVEL160F010.TabIndex = 59
        Me.cmb562BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl563BRIVIVEL160F010
        '
        Me.lbl563BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl563BRIVIVEL160F010.Location = New System.Drawing.Point(539, 440)
        Me.lbl563BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl563BRIVIVEL160F010.Name = "lbl563BRIVIVEL160F010"
        Me.lbl563BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl563BRIVIVEL160F010.TabIndex = 218
        Me.lbl563BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb560BRIVIVEL160F010
        '
        Me.cmb560BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb560BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb560BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb560BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb560BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb560BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb560BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb560BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb560BRIVIVEL160F010.LinkControl = "lbl561BRIVIVEL160F010"
        Me.cmb560BRIVIVEL160F010.Location = New System.Drawing.Point(437, 437)
        Me.cmb560BRIVIVEL160F010.MaxLength = 1
        Me.cmb560BRIVIVEL160F010.Name = "cmb560BRIVIVEL160F010"
        Me.cmb560BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb560BRIVIVEL160F010.TabIndex = 39
        Me.cmb560BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl561BRIVIVEL160F010
        '
        Me.lbl561BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl561BRIVIVEL160F010.Location = New System.Drawing.Point(472, 440)
        Me.lbl561BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl561BRIVIVEL160F010.Name = "lbl561BRIVIVEL160F010"
        Me.lbl561BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl561BRIVIVEL160F010.TabIndex = 216
        Me.lbl561BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb558BRIVIVEL160F010
        '
        Me.cmb558BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb558BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb558BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb558BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb558BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb558BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb558BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb558BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb558BRIVIVEL160F010.LinkControl = "lbl559BRIVIVEL160F010"
        Me.cmb558BRIVIVEL160F010.Location = New System.Drawing.Point(370, 437)
        Me.cmb558BRIVIVEL160F010.MaxLength = 1
        Me.cmb558BRIVIVEL160F010.Name = "cmb558BRIVIVEL160F010"
        Me.cmb558BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb558BRIVIVEL160F010.TabIndex = 19
        Me.cmb558BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl559BRIVIVEL160F010
        '
        Me.lbl559BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl559BRIVIVEL160F010.Location = New System.Drawing.Point(405, 440)
        Me.lbl559BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl559BRIVIVEL160F010.Name = "lbl559BRIVIVEL160F010"
        Me.lbl559BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl559BRIVIVEL160F010.TabIndex = 214
        Me.lbl559BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb551BRIVIVEL160F010
        '
        Me.cmb551BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb551BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb551BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb551BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb551BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb551BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb551BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb551BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb551BRIVIVEL160F010.LinkControl = "lbl552BRIVIVEL160F010"
        Me.cmb551BRIVIVEL160F010.Location = New System.Drawing.Point(504, 414)
        Me.cmb551BRIVIVEL160F010.MaxLength = 1
        Me.cmb551BRIVIVEL160F010.Name = "cmb551BRIVIVEL160F010"
        Me.cmb551BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb551BRIVIVEL160F010.TabIndex = 58
        Me.cmb551BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl552BRIVIVEL160F010
        '
        Me.lbl552BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl552BRIVIVEL160F010.Location = New System.Drawing.Point(539, 417)
        Me.lbl552BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl552BRIVIVEL160F010.Name = "lbl552BRIVIVEL160F010"
        Me.lbl552BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl552BRIVIVEL160F010.TabIndex = 207
        Me.lbl552BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb549BRIVIVEL160F010
        '
        Me.cmb549BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb549BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb549BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb549BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb549BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb549BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb549BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb549BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb549BRIVIVEL160F010.LinkControl = "lbl550BRIVIVEL160F010"
        Me.cmb549BRIVIVEL160F010.Location = New System.Drawing.Point(437, 414)
        Me.cmb549BRIVIVEL160F010.MaxLength = 1
        Me.cmb549BRIVIVEL160F010.Name = "cmb549BRIVIVEL160F010"
        Me.cmb549BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb549BRIVIVEL160F010.TabIndex = 38
        Me.cmb549BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl550BRIVIVEL160F010
        '
        Me.lbl550BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl550BRIVIVEL160F010.Location = New System.Drawing.Point(472, 417)
        Me.lbl550BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl550BRIVIVEL160F010.Name = "lbl550BRIVIVEL160F010"
        Me.lbl550BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl550BRIVIVEL160F010.TabIndex = 205
        Me.lbl550BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb547BRIVIVEL160F010
        '
        Me.cmb547BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb547BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb547BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb547BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb547BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb547BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb547BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb547BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb547BRIVIVEL160F010.LinkControl = "lbl548BRIVIVEL160F010"
        Me.cmb547BRIVIVEL160F010.Location = New System.Drawing.Point(370, 414)
        Me.cmb547BRIVIVEL160F010.MaxLength = 1
        Me.cmb547BRIVIVEL160F010.Name = "cmb547BRIVIVEL160F010"
        Me.cmb547BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb547BRIVIVEL160F010.TabIndex = 18
        Me.cmb547BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl548BRIVIVEL160F010
        '
        Me.lbl548BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl548BRIVIVEL160F010.Location = New System.Drawing.Point(405, 417)
        Me.lbl548BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl548BRIVIVEL160F010.Name = "lbl548BRIVIVEL160F010"
        Me.lbl548BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl548BRIVIVEL160F010.TabIndex = 203
        Me.lbl548BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb540BRIVIVEL160F010
        '
        Me.cmb540BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb540BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb540BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb540BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb540BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb540BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb540BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb540BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb540BRIVIVEL160F010.LinkControl = "lbl541BRIVIVEL160F010"
        Me.cmb540BRIVIVEL160F010.Location = New System.Drawing.Point(504, 391)
        Me.cmb540BRIVIVEL160F010.MaxLength = 1
        Me.cmb540BRIVIVEL160F010.Name = "cmb540BRIVIVEL160F010"
        Me.cmb540BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb540BRIVIVEL160F010.TabIndex = 57
        Me.cmb540BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl541BRIVIVEL160F010
        '
        Me.lbl541BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl541BRIVIVEL160F010.Location = New System.Drawing.Point(539, 394)
        Me.lbl541BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl541BRIVIVEL160F010.Name = "lbl541BRIVIVEL160F010"
        Me.lbl541BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl541BRIVIVEL160F010.TabIndex = 196
        Me.lbl541BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb538BRIVIVEL160F010
        '
        Me.cmb538BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb538BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb538BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb538BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb538BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb538BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb538BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb538BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb538BRIVIVEL160F010.LinkControl = "lbl539BRIVIVEL160F010"
        Me.cmb538BRIVIVEL160F010.Location = New System.Drawing.Point(437, 391)
        Me.cmb538BRIVIVEL160F010.MaxLength = 1
        Me.cmb538BRIVIVEL160F010.Name = "cmb538BRIVIVEL160F010"
        Me.cmb538BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb538BRIVIVEL160F010.TabIndex = 37
        Me.cmb538BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl539BRIVIVEL160F010
        '
        Me.lbl539BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl539BRIVIVEL160F010.Location = New System.Drawing.Point(472, 394)
        Me.lbl539BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl539BRIVIVEL160F010.Name = "lbl539BRIVIVEL160F010"
        Me.lbl539BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl539BRIVIVEL160F010.TabIndex = 194
        Me.lbl539BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb536BRIVIVEL160F010
        '
        Me.cmb536BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb536BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb536BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb536BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb536BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb536BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb536BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb536BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb536BRIVIVEL160F010.LinkControl = "lbl537BRIVIVEL160F010"
        Me.cmb536BRIVIVEL160F010.Location = New System.Drawing.Point(370, 391)
        Me.cmb536BRIVIVEL160F010.MaxLength = 1
        Me.cmb536BRIVIVEL160F010.Name = "cmb536BRIVIVEL160F010"
        Me.cmb536BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb536BRIVIVEL160F010.TabIndex = 17
        Me.cmb536BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl537BRIVIVEL160F010
        '
        Me.lbl537BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl537BRIVIVEL160F010.Location = New System.Drawing.Point(405, 394)
        Me.lbl537BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl537BRIVIVEL160F010.Name = "lbl537BRIVIVEL160F010"
        Me.lbl537BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl537BRIVIVEL160F010.TabIndex = 192
        Me.lbl537BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb529BRIVIVEL160F010
        '
        Me.cmb529BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb529BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb529BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb529BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb529BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb529BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb529BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb529BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb529BRIVIVEL160F010.LinkControl = "lbl530BRIVIVEL160F010"
        Me.cmb529BRIVIVEL160F010.Location = New System.Drawing.Point(504, 368)
        Me.cmb529BRIVIVEL160F010.MaxLength = 1
        Me.cmb529BRIVIVEL160F010.Name = "cmb529BRIVIVEL160F010"
        Me.cmb529BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb529BRIVIVEL160F010.TabIndex = 56
        Me.cmb529BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl530BRIVIVEL160F010
        '
        Me.lbl530BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl530BRIVIVEL160F010.Location = New System.Drawing.Point(539, 371)
        Me.lbl530BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl530BRIVIVEL160F010.Name = "lbl530BRIVIVEL160F010"
        Me.lbl530BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl530BRIVIVEL160F010.TabIndex = 185
        Me.lbl530BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb527BRIVIVEL160F010
        '
        Me.cmb527BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb527BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb527BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb527BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb527BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb527BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb527BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb527BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb527BRIVIVEL160F010.LinkControl = "lbl528BRIVIVEL160F010"
        Me.cmb527BRIVIVEL160F010.Location = New System.Drawing.Point(437, 368)
        Me.cmb527BRIVIVEL160F010.MaxLength = 1
        Me.cmb527BRIVIVEL160F010.Name = "cmb527BRIVIVEL160F010"
        Me.cmb527BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb527BRIVIVEL160F010.TabIndex = 36
        Me.cmb527BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl528BRIVIVEL160F010
        '
        Me.lbl528BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl528BRIVIVEL160F010.Location = New System.Drawing.Point(472, 371)
        Me.lbl528BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl528BRIVIVEL160F010.Name = "lbl528BRIVIVEL160F010"
        Me.lbl528BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl528BRIVIVEL160F010.TabIndex = 183
        Me.lbl528BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb525BRIVIVEL160F010
        '
        Me.cmb525BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb525BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb525BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb525BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb525BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb525BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb525BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb525BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb525BRIVIVEL160F010.LinkControl = "lbl526BRIVIVEL160F010"
        Me.cmb525BRIVIVEL160F010.Location = New System.Drawing.Point(370, 368)
        Me.cmb525BRIVIVEL160F010.MaxLength = 1
        Me.cmb525BRIVIVEL160F010.Name = "cmb525BRIVIVEL160F010"
        Me.cmb525BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb525BRIVIVEL160F010.TabIndex = 16
        Me.cmb525BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl526BRIVIVEL160F010
        '
        Me.lbl526BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl526BRIVIVEL160F010.Location = New System.Drawing.Point(405, 371)
        Me.lbl526BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl526BRIVIVEL160F010.Name = "lbl526BRIVIVEL160F010"
        Me.lbl526BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl526BRIVIVEL160F010.TabIndex = 181
        Me.lbl526BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb518BRIVIVEL160F010
        '
        Me.cmb518BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb518BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb518BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb518BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb518BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb518BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb518BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb518BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb518BRIVIVEL160F010.LinkControl = "lbl519BRIVIVEL160F010"
        Me.cmb518BRIVIVEL160F010.Location = New System.Drawing.Point(504, 345)
        Me.cmb518BRIVIVEL160F010.MaxLength = 1
        Me.cmb518BRIVIVEL160F010.Name = "cmb518BRIVIVEL160F010"
        Me.cmb518BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb518BRIVIVEL160F010.TabIndex = 55
        Me.cmb518BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl519BRIVIVEL160F010
        '
        Me.lbl519BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl519BRIVIVEL160F010.Location = New System.Drawing.Point(539, 348)
        Me.lbl519BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl519BRIVIVEL160F010.Name = "lbl519BRIVIVEL160F010"
        Me.lbl519BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl519BRIVIVEL160F010.TabIndex = 174
        Me.lbl519BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb516BRIVIVEL160F010
        '
        Me.cmb516BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb516BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb516BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb516BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb516BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb516BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb516BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb516BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb516BRIVIVEL160F010.LinkControl = "lbl517BRIVIVEL160F010"
        Me.cmb516BRIVIVEL160F010.Location = New System.Drawing.Point(437, 345)
        Me.cmb516BRIVIVEL160F010.MaxLength = 1
        Me.cmb516BRIVIVEL160F010.Name = "cmb516BRIVIVEL160F010"
        Me.cmb516BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb516BRIVIVEL160F010.TabIndex = 35
        Me.cmb516BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl517BRIVIVEL160F010
        '
        Me.lbl517BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl517BRIVIVEL160F010.Location = New System.Drawing.Point(472, 348)
        Me.lbl517BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl517BRIVIVEL160F010.Name = "lbl517BRIVIVEL160F010"
        Me.lbl517BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl517BRIVIVEL160F010.TabIndex = 172
        Me.lbl517BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb514BRIVIVEL160F010
        '
        Me.cmb514BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb514BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb514BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb514BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb514BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb514BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb514BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb514BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb514BRIVIVEL160F010.LinkControl = "lbl515BRIVIVEL160F010"
        Me.cmb514BRIVIVEL160F010.Location = New System.Drawing.Point(370, 345)
        Me.cmb514BRIVIVEL160F010.MaxLength = 1
        Me.cmb514BRIVIVEL160F010.Name = "cmb514BRIVIVEL160F010"
        Me.cmb514BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb514BRIVIVEL160F010.TabIndex = 15
        Me.cmb514BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl515BRIVIVEL160F010
        '
        Me.lbl515BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl515BRIVIVEL160F010.Location = New System.Drawing.Point(405, 348)
        Me.lbl515BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl515BRIVIVEL160F010.Name = "lbl515BRIVIVEL160F010"
        Me.lbl515BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl515BRIVIVEL160F010.TabIndex = 170
        Me.lbl515BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb507BRIVIVEL160F010
        '
        Me.cmb507BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb507BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb507BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb507BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb507BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb507BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb507BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb507BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb507BRIVIVEL160F010.LinkControl = "lbl508BRIVIVEL160F010"
        Me.cmb507BRIVIVEL160F010.Location = New System.Drawing.Point(504, 322)
        Me.cmb507BRIVIVEL160F010.MaxLength = 1
        Me.cmb507BRIVIVEL160F010.Name = "cmb507BRIVIVEL160F010"
        Me.cmb507BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb507BRIVIVEL160F010.TabIndex = 54
        Me.cmb507BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl508BRIVIVEL160F010
        '
        Me.lbl508BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl508BRIVIVEL160F010.Location = New System.Drawing.Point(539, 325)
        Me.lbl508BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl508BRIVIVEL160F010.Name = "lbl508BRIVIVEL160F010"
        Me.lbl508BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl508BRIVIVEL160F010.TabIndex = 163
        Me.lbl508BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb505BRIVIVEL160F010
        '
        Me.cmb505BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb505BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb505BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb505BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb505BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb505BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb505BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb505BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb505BRIVIVEL160F010.LinkControl = "lbl506BRIVIVEL160F010"
        Me.cmb505BRIVIVEL160F010.Location = New System.Drawing.Point(437, 322)
        Me.cmb505BRIVIVEL160F010.MaxLength = 1
        Me.cmb505BRIVIVEL160F010.Name = "cmb505BRIVIVEL160F010"
        Me.cmb505BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb505BRIVIVEL160F010.TabIndex = 34
        Me.cmb505BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl506BRIVIVEL160F010
        '
        Me.lbl506BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl506BRIVIVEL160F010.Location = New System.Drawing.Point(472, 325)
        Me.lbl506BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl506BRIVIVEL160F010.Name = "lbl506BRIVIVEL160F010"
        Me.lbl506BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl506BRIVIVEL160F010.TabIndex = 161
        Me.lbl506BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb503BRIVIVEL160F010
        '
        Me.cmb503BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb503BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb503BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb503BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb503BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb503BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb503BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb503BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb503BRIVIVEL160F010.LinkControl = "lbl504BRIVIVEL160F010"
        Me.cmb503BRIVIVEL160F010.Location = New System.Drawing.Point(370, 322)
        Me.cmb503BRIVIVEL160F010.MaxLength = 1
        Me.cmb503BRIVIVEL160F010.Name = "cmb503BRIVIVEL160F010"
        Me.cmb503BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb503BRIVIVEL160F010.TabIndex = 14
        Me.cmb503BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl504BRIVIVEL160F010
        '
        Me.lbl504BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl504BRIVIVEL160F010.Location = New System.Drawing.Point(405, 325)
        Me.lbl504BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl504BRIVIVEL160F010.Name = "lbl504BRIVIVEL160F010"
        Me.lbl504BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl504BRIVIVEL160F010.TabIndex = 159
        Me.lbl504BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb496BRIVIVEL160F010
        '
        Me.cmb496BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb496BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb496BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb496BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb496BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb496BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb496BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb496BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb496BRIVIVEL160F010.LinkControl = "lbl497BRIVIVEL160F010"
        Me.cmb496BRIVIVEL160F010.Location = New System.Drawing.Point(504, 299)
        Me.cmb496BRIVIVEL160F010.MaxLength = 1
        Me.cmb496BRIVIVEL160F010.Name = "cmb496BRIVIVEL160F010"
        Me.cmb496BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb496BRIVIVEL160F010.TabIndex = 53
        Me.cmb496BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl497BRIVIVEL160F010
        '
        Me.lbl497BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl497BRIVIVEL160F010.Location = New System.Drawing.Point(539, 302)
        Me.lbl497BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl497BRIVIVEL160F010.Name = "lbl497BRIVIVEL160F010"
        Me.lbl497BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl497BRIVIVEL160F010.TabIndex = 152
        Me.lbl497BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb494BRIVIVEL160F010
        '
        Me.cmb494BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb494BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb494BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb494BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb494BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb494BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb494BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb494BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb494BRIVIVEL160F010.LinkControl = "lbl495BRIVIVEL160F010"
        Me.cmb494BRIVIVEL160F010.Location = New System.Drawing.Point(437, 299)
        Me.cmb494BRIVIVEL160F010.MaxLength = 1
        Me.cmb494BRIVIVEL160F010.Name = "cmb494BRIVIVEL160F010"
        Me.cmb494BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb494BRIVIVEL160F010.TabIndex = 33
        Me.cmb494BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl495BRIVIVEL160F010
        '
        Me.lbl495BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl495BRIVIVEL160F010.Location = New System.Drawing.Point(472, 302)
        Me.lbl495BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl495BRIVIVEL160F010.Name = "lbl495BRIVIVEL160F010"
        Me.lbl495BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl495BRIVIVEL160F010.TabIndex = 150
        Me.lbl495BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb492BRIVIVEL160F010
        '
        Me.cmb492BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb492BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb492BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb492BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb492BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb492BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb492BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb492BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb492BRIVIVEL160F010.LinkControl = "lbl493BRIVIVEL160F010"
        Me.cmb492BRIVIVEL160F010.Location = New System.Drawing.Point(370, 299)
        Me.cmb492BRIVIVEL160F010.MaxLength = 1
        Me.cmb492BRIVIVEL160F010.Name = "cmb492BRIVIVEL160F010"
        Me.cmb492BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb492BRIVIVEL160F010.TabIndex = 13
        Me.cmb492BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl493BRIVIVEL160F010
        '
        Me.lbl493BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl493BRIVIVEL160F010.Location = New System.Drawing.Point(405, 302)
        Me.lbl493BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl493BRIVIVEL160F010.Name = "lbl493BRIVIVEL160F010"
        Me.lbl493BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl493BRIVIVEL160F010.TabIndex = 148
        Me.lbl493BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb485BRIVIVEL160F010
        '
        Me.cmb485BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb485BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb485BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb485BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb485BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb485BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb485BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb485BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb485BRIVIVEL160F010.LinkControl = "lbl486BRIVIVEL160F010"
        Me.cmb485BRIVIVEL160F010.Location = New System.Drawing.Point(504, 276)
        Me.cmb485BRIVIVEL160F010.MaxLength = 1
        Me.cmb485BRIVIVEL160F010.Name = "cmb485BRIVIVEL160F010"
        Me.cmb485BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb485BRIVIVEL160F010.TabIndex = 52
        Me.cmb485BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl486BRIVIVEL160F010
        '
        Me.lbl486BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl486BRIVIVEL160F010.Location = New System.Drawing.Point(539, 279)
        Me.lbl486BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl486BRIVIVEL160F010.Name = "lbl486BRIVIVEL160F010"
        Me.lbl486BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl486BRIVIVEL160F010.TabIndex = 141
        Me.lbl486BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb483BRIVIVEL160F010
        '
        Me.cmb483BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb483BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb483BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb483BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb483BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb483BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb483BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb483BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb483BRIVIVEL160F010.LinkControl = "lbl484BRIVIVEL160F010"
        Me.cmb483BRIVIVEL160F010.Location = New System.Drawing.Point(437, 276)
        Me.cmb483BRIVIVEL160F010.MaxLength = 1
        Me.cmb483BRIVIVEL160F010.Name = "cmb483BRIVIVEL160F010"
        Me.cmb483BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb483BRIVIVEL160F010.TabIndex = 32
        Me.cmb483BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl484BRIVIVEL160F010
        '
        Me.lbl484BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl484BRIVIVEL160F010.Location = New System.Drawing.Point(472, 279)
        Me.lbl484BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl484BRIVIVEL160F010.Name = "lbl484BRIVIVEL160F010"
        Me.lbl484BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl484BRIVIVEL160F010.TabIndex = 139
        Me.lbl484BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb481BRIVIVEL160F010
        '
        Me.cmb481BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb481BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb481BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb481BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb481BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb481BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb481BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb481BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb481BRIVIVEL160F010.LinkControl = "lbl482BRIVIVEL160F010"
        Me.cmb481BRIVIVEL160F010.Location = New System.Drawing.Point(370, 276)
        Me.cmb481BRIVIVEL160F010.MaxLength = 1
        Me.cmb481BRIVIVEL160F010.Name = "cmb481BRIVIVEL160F010"
        Me.cmb481BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb481BRIVIVEL160F010.TabIndex = 12
        Me.cmb481BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl482BRIVIVEL160F010
        '
        Me.lbl482BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl482BRIVIVEL160F010.Location = New System.Drawing.Point(405, 279)
        Me.lbl482BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl482BRIVIVEL160F010.Name = "lbl482BRIVIVEL160F010"
        Me.lbl482BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl482BRIVIVEL160F010.TabIndex = 137
        Me.lbl482BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb474BRIVIVEL160F010
        '
        Me.cmb474BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb474BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb474BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb474BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb474BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb474BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb474BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb474BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb474BRIVIVEL160F010.LinkControl = "lbl475BRIVIVEL160F010"
        Me.cmb474BRIVIVEL160F010.Location = New System.Drawing.Point(504, 253)
        Me.cmb474BRIVIVEL160F010.MaxLength = 1
        Me.cmb474BRIVIVEL160F010.Name = "cmb474BRIVIVEL160F010"
        Me.cmb474BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb474BRIVIVEL160F010.TabIndex = 51
        Me.cmb474BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl475BRIVIVEL160F010
        '
        Me.lbl475BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl475BRIVIVEL160F010.Location = New System.Drawing.Point(539, 256)
        Me.lbl475BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl475BRIVIVEL160F010.Name = "lbl475BRIVIVEL160F010"
        Me.lbl475BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl475BRIVIVEL160F010.TabIndex = 130
        Me.lbl475BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb472BRIVIVEL160F010
        '
        Me.cmb472BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb472BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb472BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb472BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb472BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb472BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb472BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb472BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb472BRIVIVEL160F010.LinkControl = "lbl473BRIVIVEL160F010"
        Me.cmb472BRIVIVEL160F010.Location = New System.Drawing.Point(437, 253)
        Me.cmb472BRIVIVEL160F010.MaxLength = 1
        Me.cmb472BRIVIVEL160F010.Name = "cmb472BRIVIVEL160F010"
        Me.cmb472BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb472BRIVIVEL160F010.TabIndex = 31
        Me.cmb472BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl473BRIVIVEL160F010
        '
        Me.lbl473BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl473BRIVIVEL160F010.Location = New System.Drawing.Point(472, 256)
        Me.lbl473BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl473BRIVIVEL160F010.Name = "lbl473BRIVIVEL160F010"
        Me.lbl473BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl473BRIVIVEL160F010.TabIndex = 128
        Me.lbl473BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb470BRIVIVEL160F010
        '
        Me.cmb470BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb470BRIVIVEL160F010.DisplayMember = "CHK_CD"
    End Sub

End Class
