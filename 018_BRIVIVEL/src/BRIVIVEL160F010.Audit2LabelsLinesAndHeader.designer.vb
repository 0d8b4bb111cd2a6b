Partial Class BRIVIVEL160F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        '
        'cmb373BRIVIVEL160F010
        '
        Me.cmb373BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb373BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb373BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb373BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb373BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb373BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb373BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb373BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb373BRIVIVEL160F010.LinkControl = "lbl374BRIVIVEL160F010"
        Me.cmb373BRIVIVEL160F010.Location = New System.Drawing.Point(437, 46)
        Me.cmb373BRIVIVEL160F010.MaxLength = 1
        Me.cmb373BRIVIVEL160F010.Name = "cmb373BRIVIVEL160F010"
        Me.cmb373BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb373BRIVIVEL160F010.TabIndex = 22
        Me.cmb373BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl374BRIVIVEL160F010
        '
        Me.lbl374BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl374BRIVIVEL160F010.Location = New System.Drawing.Point(472, 49)
        Me.lbl374BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl374BRIVIVEL160F010.Name = "lbl374BRIVIVEL160F010"
        Me.lbl374BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl374BRIVIVEL160F010.TabIndex = 29
        Me.lbl374BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb371BRIVIVEL160F010
        '
        Me.cmb371BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb371BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb371BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb371BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb371BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb371BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb371BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb371BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb371BRIVIVEL160F010.LinkControl = "lbl372BRIVIVEL160F010"
        Me.cmb371BRIVIVEL160F010.Location = New System.Drawing.Point(370, 46)
        Me.cmb371BRIVIVEL160F010.MaxLength = 1
        Me.cmb371BRIVIVEL160F010.Name = "cmb371BRIVIVEL160F010"
        Me.cmb371BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb371BRIVIVEL160F010.TabIndex = 2
        Me.cmb371BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl372BRIVIVEL160F010
        '
        Me.lbl372BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl372BRIVIVEL160F010.Location = New System.Drawing.Point(405, 49)
        Me.lbl372BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl372BRIVIVEL160F010.Name = "lbl372BRIVIVEL160F010"
        Me.lbl372BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl372BRIVIVEL160F010.TabIndex = 27
        Me.lbl372BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb364BRIVIVEL160F010
        '
        Me.cmb364BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb364BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb364BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb364BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb364BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb364BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb364BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb364BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb364BRIVIVEL160F010.LinkControl = "lbl365BRIVIVEL160F010"
        Me.cmb364BRIVIVEL160F010.Location = New System.Drawing.Point(504, 23)
        Me.cmb364BRIVIVEL160F010.MaxLength = 1
        Me.cmb364BRIVIVEL160F010.Name = "cmb364BRIVIVEL160F010"
        Me.cmb364BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb364BRIVIVEL160F010.TabIndex = 41
        Me.cmb364BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl365BRIVIVEL160F010
        '
        Me.lbl365BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl365BRIVIVEL160F010.Location = New System.Drawing.Point(539, 26)
        Me.lbl365BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl365BRIVIVEL160F010.Name = "lbl365BRIVIVEL160F010"
        Me.lbl365BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl365BRIVIVEL160F010.TabIndex = 19
        Me.lbl365BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb362BRIVIVEL160F010
        '
        Me.cmb362BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb362BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb362BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb362BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb362BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb362BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb362BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb362BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb362BRIVIVEL160F010.LinkControl = "lbl363BRIVIVEL160F010"
        Me.cmb362BRIVIVEL160F010.Location = New System.Drawing.Point(437, 23)
        Me.cmb362BRIVIVEL160F010.MaxLength = 1
        Me.cmb362BRIVIVEL160F010.Name = "cmb362BRIVIVEL160F010"
        Me.cmb362BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb362BRIVIVEL160F010.TabIndex = 21
        Me.cmb362BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl363BRIVIVEL160F010
        '
        Me.lbl363BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl363BRIVIVEL160F010.Location = New System.Drawing.Point(472, 26)
        Me.lbl363BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl363BRIVIVEL160F010.Name = "lbl363BRIVIVEL160F010"
        Me.lbl363BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl363BRIVIVEL160F010.TabIndex = 17
        Me.lbl363BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb360BRIVIVEL160F010
        '
        Me.cmb360BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb360BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb360BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb360BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb360BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb360BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb360BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb360BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb360BRIVIVEL160F010.LinkControl = "lbl361BRIVIVEL160F010"
        Me.cmb360BRIVIVEL160F010.Location = New System.Drawing.Point(370, 23)
        Me.cmb360BRIVIVEL160F010.MaxLength = 1
        Me.cmb360BRIVIVEL160F010.Name = "cmb360BRIVIVEL160F010"
        Me.cmb360BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb360BRIVIVEL160F010.TabIndex = 1
        Me.cmb360BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl361BRIVIVEL160F010
        '
        Me.lbl361BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl361BRIVIVEL160F010.Location = New System.Drawing.Point(405, 26)
        Me.lbl361BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl361BRIVIVEL160F010.Name = "lbl361BRIVIVEL160F010"
        Me.lbl361BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl361BRIVIVEL160F010.TabIndex = 15
        Me.lbl361BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb353BRIVIVEL160F010
        '
        Me.cmb353BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb353BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb353BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb353BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb353BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb353BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb353BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb353BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb353BRIVIVEL160F010.LinkControl = "lbl354BRIVIVEL160F010"
        Me.cmb353BRIVIVEL160F010.Location = New System.Drawing.Point(504, 0)
        Me.cmb353BRIVIVEL160F010.MaxLength = 1
        Me.cmb353BRIVIVEL160F010.Name = "cmb353BRIVIVEL160F010"
        Me.cmb353BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb353BRIVIVEL160F010.TabIndex = 40
        Me.cmb353BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl354BRIVIVEL160F010
        '
        Me.lbl354BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl354BRIVIVEL160F010.Location = New System.Drawing.Point(539, 2)
        Me.lbl354BRIVIVEL160F010.Name = "lbl354BRIVIVEL160F010"
        Me.lbl354BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl354BRIVIVEL160F010.TabIndex = 8
        Me.lbl354BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb351BRIVIVEL160F010
        '
        Me.cmb351BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb351BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb351BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb351BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb351BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb351BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb351BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb351BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb351BRIVIVEL160F010.LinkControl = "lbl352BRIVIVEL160F010"
        Me.cmb351BRIVIVEL160F010.Location = New System.Drawing.Point(437, 0)
        Me.cmb351BRIVIVEL160F010.MaxLength = 1
        Me.cmb351BRIVIVEL160F010.Name = "cmb351BRIVIVEL160F010"
        Me.cmb351BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb351BRIVIVEL160F010.TabIndex = 20
        Me.cmb351BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl352BRIVIVEL160F010
        '
        Me.lbl352BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl352BRIVIVEL160F010.Location = New System.Drawing.Point(472, 2)
        Me.lbl352BRIVIVEL160F010.Name = "lbl352BRIVIVEL160F010"
        Me.lbl352BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl352BRIVIVEL160F010.TabIndex = 6
        Me.lbl352BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb349BRIVIVEL160F010
        '
        Me.cmb349BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb349BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb349BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb349BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb349BRIVIVEL160F010.DropDownWidth = 30
        Me.cmb349BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb349BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb349BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb349BRIVIVEL160F010.LinkControl = "lbl350BRIVIVEL160F010"
        Me.cmb349BRIVIVEL160F010.Location = New System.Drawing.Point(370, 0)
        Me.cmb349BRIVIVEL160F010.MaxLength = 1
        Me.cmb349BRIVIVEL160F010.Name = "cmb349BRIVIVEL160F010"
        Me.cmb349BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb349BRIVIVEL160F010.TabIndex = 0
        Me.cmb349BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl350BRIVIVEL160F010
        '
        Me.lbl350BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl350BRIVIVEL160F010.Location = New System.Drawing.Point(405, 2)
        Me.lbl350BRIVIVEL160F010.Name = "lbl350BRIVIVEL160F010"
        Me.lbl350BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl350BRIVIVEL160F010.TabIndex = 4
        Me.lbl350BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl557BRIVIVEL160F010
        '
        Me.lbl557BRIVIVEL160F010.Location = New System.Drawing.Point(186, 442)
        Me.lbl557BRIVIVEL160F010.Name = "lbl557BRIVIVEL160F010"
        Me.lbl557BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl557BRIVIVEL160F010.TabIndex = 212
        Me.lbl557BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl546BRIVIVEL160F010
        '
        Me.lbl546BRIVIVEL160F010.Location = New System.Drawing.Point(186, 419)
        Me.lbl546BRIVIVEL160F010.Name = "lbl546BRIVIVEL160F010"
        Me.lbl546BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl546BRIVIVEL160F010.TabIndex = 201
        Me.lbl546BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl535BRIVIVEL160F010
        '
        Me.lbl535BRIVIVEL160F010.Location = New System.Drawing.Point(186, 396)
        Me.lbl535BRIVIVEL160F010.Name = "lbl535BRIVIVEL160F010"
        Me.lbl535BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl535BRIVIVEL160F010.TabIndex = 190
        Me.lbl535BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl524BRIVIVEL160F010
        '
        Me.lbl524BRIVIVEL160F010.Location = New System.Drawing.Point(186, 373)
        Me.lbl524BRIVIVEL160F010.Name = "lbl524BRIVIVEL160F010"
        Me.lbl524BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl524BRIVIVEL160F010.TabIndex = 179
        Me.lbl524BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl513BRIVIVEL160F010
        '
        Me.lbl513BRIVIVEL160F010.Location = New System.Drawing.Point(186, 350)
        Me.lbl513BRIVIVEL160F010.Name = "lbl513BRIVIVEL160F010"
        Me.lbl513BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl513BRIVIVEL160F010.TabIndex = 168
        Me.lbl513BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl502BRIVIVEL160F010
        '
        Me.lbl502BRIVIVEL160F010.Location = New System.Drawing.Point(186, 327)
        Me.lbl502BRIVIVEL160F010.Name = "lbl502BRIVIVEL160F010"
        Me.lbl502BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl502BRIVIVEL160F010.TabIndex = 157
        Me.lbl502BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl491BRIVIVEL160F010
        '
        Me.lbl491BRIVIVEL160F010.Location = New System.Drawing.Point(186, 304)
        Me.lbl491BRIVIVEL160F010.Name = "lbl491BRIVIVEL160F010"
        Me.lbl491BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl491BRIVIVEL160F010.TabIndex = 146
        Me.lbl491BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl480BRIVIVEL160F010
        '
        Me.lbl480BRIVIVEL160F010.Location = New System.Drawing.Point(186, 281)
        Me.lbl480BRIVIVEL160F010.Name = "lbl480BRIVIVEL160F010"
        Me.lbl480BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl480BRIVIVEL160F010.TabIndex = 135
        Me.lbl480BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl469BRIVIVEL160F010
        '
        Me.lbl469BRIVIVEL160F010.Location = New System.Drawing.Point(186, 258)
        Me.lbl469BRIVIVEL160F010.Name = "lbl469BRIVIVEL160F010"
        Me.lbl469BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl469BRIVIVEL160F010.TabIndex = 124
        Me.lbl469BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl458BRIVIVEL160F010
        '
        Me.lbl458BRIVIVEL160F010.Location = New System.Drawing.Point(186, 235)
        Me.lbl458BRIVIVEL160F010.Name = "lbl458BRIVIVEL160F010"
        Me.lbl458BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl458BRIVIVEL160F010.TabIndex = 113
        Me.lbl458BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl447BRIVIVEL160F010
        '
        Me.lbl447BRIVIVEL160F010.Location = New System.Drawing.Point(186, 212)
        Me.lbl447BRIVIVEL160F010.Name = "lbl447BRIVIVEL160F010"
        Me.lbl447BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl447BRIVIVEL160F010.TabIndex = 102
        Me.lbl447BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl436BRIVIVEL160F010
        '
        Me.lbl436BRIVIVEL160F010.Location = New System.Drawing.Point(186, 189)
        Me.lbl436BRIVIVEL160F010.Name = "lbl436BRIVIVEL160F010"
        Me.lbl436BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl436BRIVIVEL160F010.TabIndex = 91
        Me.lbl436BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl425BRIVIVEL160F010
        '
        Me.lbl425BRIVIVEL160F010.Location = New System.Drawing.Point(186, 166)
        Me.lbl425BRIVIVEL160F010.Name = "lbl425BRIVIVEL160F010"
        Me.lbl425BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl425BRIVIVEL160F010.TabIndex = 80
        Me.lbl425BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl414BRIVIVEL160F010
        '
        Me.lbl414BRIVIVEL160F010.Location = New System.Drawing.Point(186, 143)
        Me.lbl414BRIVIVEL160F010.Name = "lbl414BRIVIVEL160F010"
        Me.lbl414BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl414BRIVIVEL160F010.TabIndex = 69
        Me.lbl414BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl403BRIVIVEL160F010
        '
        Me.lbl403BRIVIVEL160F010.Location = New System.Drawing.Point(186, 120)
        Me.lbl403BRIVIVEL160F010.Name = "lbl403BRIVIVEL160F010"
        Me.lbl403BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl403BRIVIVEL160F010.TabIndex = 58
        Me.lbl403BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl392BRIVIVEL160F010
        '
        Me.lbl392BRIVIVEL160F010.Location = New System.Drawing.Point(186, 97)
        Me.lbl392BRIVIVEL160F010.Name = "lbl392BRIVIVEL160F010"
        Me.lbl392BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl392BRIVIVEL160F010.TabIndex = 47
        Me.lbl392BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl381BRIVIVEL160F010
        '
        Me.lbl381BRIVIVEL160F010.Location = New System.Drawing.Point(186, 74)
        Me.lbl381BRIVIVEL160F010.Name = "lbl381BRIVIVEL160F010"
        Me.lbl381BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl381BRIVIVEL160F010.TabIndex = 36
        Me.lbl381BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl370BRIVIVEL160F010
        '
        Me.lbl370BRIVIVEL160F010.Location = New System.Drawing.Point(186, 51)
        Me.lbl370BRIVIVEL160F010.Name = "lbl370BRIVIVEL160F010"
        Me.lbl370BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl370BRIVIVEL160F010.TabIndex = 25
        Me.lbl370BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl359BRIVIVEL160F010
        '
        Me.lbl359BRIVIVEL160F010.Location = New System.Drawing.Point(186, 28)
        Me.lbl359BRIVIVEL160F010.Name = "lbl359BRIVIVEL160F010"
        Me.lbl359BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl359BRIVIVEL160F010.TabIndex = 13
        Me.lbl359BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl556BRIVIVEL160F010
        '
        Me.lbl556BRIVIVEL160F010.Location = New System.Drawing.Point(3, 442)
        Me.lbl556BRIVIVEL160F010.Name = "lbl556BRIVIVEL160F010"
        Me.lbl556BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl556BRIVIVEL160F010.TabIndex = 211
        Me.lbl556BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl545BRIVIVEL160F010
        '
        Me.lbl545BRIVIVEL160F010.Location = New System.Drawing.Point(3, 419)
        Me.lbl545BRIVIVEL160F010.Name = "lbl545BRIVIVEL160F010"
        Me.lbl545BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl545BRIVIVEL160F010.TabIndex = 200
        Me.lbl545BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl534BRIVIVEL160F010
        '
        Me.lbl534BRIVIVEL160F010.Location = New System.Drawing.Point(3, 396)
        Me.lbl534BRIVIVEL160F010.Name = "lbl534BRIVIVEL160F010"
        Me.lbl534BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl534BRIVIVEL160F010.TabIndex = 189
        Me.lbl534BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl523BRIVIVEL160F010
        '
        Me.lbl523BRIVIVEL160F010.Location = New System.Drawing.Point(3, 373)
        Me.lbl523BRIVIVEL160F010.Name = "lbl523BRIVIVEL160F010"
        Me.lbl523BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl523BRIVIVEL160F010.TabIndex = 178
        Me.lbl523BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl512BRIVIVEL160F010
        '
        Me.lbl512BRIVIVEL160F010.Location = New System.Drawing.Point(3, 350)
        Me.lbl512BRIVIVEL160F010.Name = "lbl512BRIVIVEL160F010"
        Me.lbl512BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl512BRIVIVEL160F010.TabIndex = 167
        Me.lbl512BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl501BRIVIVEL160F010
        '
        Me.lbl501BRIVIVEL160F010.Location = New System.Drawing.Point(3, 327)
        Me.lbl501BRIVIVEL160F010.Name = "lbl501BRIVIVEL160F010"
        Me.lbl501BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl501BRIVIVEL160F010.TabIndex = 156
        Me.lbl501BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl490BRIVIVEL160F010
        '
        Me.lbl490BRIVIVEL160F010.Location = New System.Drawing.Point(3, 304)
        Me.lbl490BRIVIVEL160F010.Name = "lbl490BRIVIVEL160F010"
        Me.lbl490BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl490BRIVIVEL160F010.TabIndex = 145
        Me.lbl490BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl479BRIVIVEL160F010
        '
        Me.lbl479BRIVIVEL160F010.Location = New System.Drawing.Point(3, 281)
        Me.lbl479BRIVIVEL160F010.Name = "lbl479BRIVIVEL160F010"
        Me.lbl479BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl479BRIVIVEL160F010.TabIndex = 134
        Me.lbl479BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl468BRIVIVEL160F010
        '
        Me.lbl468BRIVIVEL160F010.Location = New System.Drawing.Point(3, 258)
        Me.lbl468BRIVIVEL160F010.Name = "lbl468BRIVIVEL160F010"
        Me.lbl468BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl468BRIVIVEL160F010.TabIndex = 123
        Me.lbl468BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl457BRIVIVEL160F010
        '
        Me.lbl457BRIVIVEL160F010.Location = New System.Drawing.Point(3, 235)
        Me.lbl457BRIVIVEL160F010.Name = "lbl457BRIVIVEL160F010"
        Me.lbl457BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl457BRIVIVEL160F010.TabIndex = 112
        Me.lbl457BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl446BRIVIVEL160F010
        '
        Me.lbl446BRIVIVEL160F010.Location = New System.Drawing.Point(3, 212)
        Me.lbl446BRIVIVEL160F010.Name = "lbl446BRIVIVEL160F010"
        Me.lbl446BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl446BRIVIVEL160F010.TabIndex = 101
        Me.lbl446BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl435BRIVIVEL160F010
        '
        Me.lbl435BRIVIVEL160F010.Location = New System.Drawing.Point(3, 189)
        Me.lbl435BRIVIVEL160F010.Name = "lbl435BRIVIVEL160F010"
        Me.lbl435BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl435BRIVIVEL160F010.TabIndex = 90
        Me.lbl435BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl424BRIVIVEL160F010
        '
        Me.lbl424BRIVIVEL160F010.Location = New System.Drawing.Point(3, 166)
        Me.lbl424BRIVIVEL160F010.Name = "lbl424BRIVIVEL160F010"
        Me.lbl424BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl424BRIVIVEL160F010.TabIndex = 79
        Me.lbl424BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl413BRIVIVEL160F010
        '
        Me.lbl413BRIVIVEL160F010.Location = New System.Drawing.Point(3, 143)
        Me.lbl413BRIVIVEL160F010.Name = "lbl413BRIVIVEL160F010"
        Me.lbl413BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl413BRIVIVEL160F010.TabIndex = 68
        Me.lbl413BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl402BRIVIVEL160F010
        '
        Me.lbl402BRIVIVEL160F010.Location = New System.Drawing.Point(3, 120)
        Me.lbl402BRIVIVEL160F010.Name = "lbl402BRIVIVEL160F010"
        Me.lbl402BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl402BRIVIVEL160F010.TabIndex = 57
        Me.lbl402BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl391BRIVIVEL160F010
        '
        Me.lbl391BRIVIVEL160F010.Location = New System.Drawing.Point(3, 97)
        Me.lbl391BRIVIVEL160F010.Name = "lbl391BRIVIVEL160F010"
        Me.lbl391BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl391BRIVIVEL160F010.TabIndex = 46
        Me.lbl391BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl380BRIVIVEL160F010
        '
        Me.lbl380BRIVIVEL160F010.Location = New System.Drawing.Point(3, 74)
        Me.lbl380BRIVIVEL160F010.Name = "lbl380BRIVIVEL160F010"
        Me.lbl380BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl380BRIVIVEL160F010.TabIndex = 35
        Me.lbl380BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl369BRIVIVEL160F010
        '
        Me.lbl369BRIVIVEL160F010.Location = New System.Drawing.Point(3, 51)
        Me.lbl369BRIVIVEL160F010.Name = "lbl369BRIVIVEL160F010"
        Me.lbl369BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl369BRIVIVEL160F010.TabIndex = 24
        Me.lbl369BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl358BRIVIVEL160F010
        '
        Me.lbl358BRIVIVEL160F010.Location = New System.Drawing.Point(4, 28)
        Me.lbl358BRIVIVEL160F010.Name = "lbl358BRIVIVEL160F010"
        Me.lbl358BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl358BRIVIVEL160F010.TabIndex = 12
        Me.lbl358BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'spc324BRIVIVEL160F010
        '
        Me.spc324BRIVIVEL160F010.Location = New System.Drawing.Point(0, 0)
        Me.spc324BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc324BRIVIVEL160F010.Name = "spc324BRIVIVEL160F010"
        Me.spc324BRIVIVEL160F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin346BRIVIVEL160F010, Me.lin345BRIVIVEL160F010, Me.lin344BRIVIVEL160F010, Me.lin343BRIVIVEL160F010, Me.lin342BRIVIVEL160F010, Me.lin341BRIVIVEL160F010, Me.lin340BRIVIVEL160F010, Me.lin339BRIVIVEL160F010, Me.lin338BRIVIVEL160F010, Me.lin337BRIVIVEL160F010, Me.lin336BRIVIVEL160F010, Me.lin335BRIVIVEL160F010, Me.lin334BRIVIVEL160F010, Me.lin333BRIVIVEL160F010, Me.lin332BRIVIVEL160F010, Me.lin331BRIVIVEL160F010, Me.lin330BRIVIVEL160F010, Me.lin329BRIVIVEL160F010, Me.lin327BRIVIVEL160F010, Me.lin326BRIVIVEL160F010, Me.lin325BRIVIVEL160F010, Me.lin328BRIVIVEL160F010})
        Me.spc324BRIVIVEL160F010.Size = New System.Drawing.Size(1110, 460)
        Me.spc324BRIVIVEL160F010.TabIndex = 0
        Me.spc324BRIVIVEL160F010.TabStop = False
        '
        'lin346BRIVIVEL160F010
        '
        Me.lin346BRIVIVEL160F010.Enabled = False
        Me.lin346BRIVIVEL160F010.Name = "lin346BRIVIVEL160F010"
        Me.lin346BRIVIVEL160F010.X1 = 0
        Me.lin346BRIVIVEL160F010.X2 = 1113
        Me.lin346BRIVIVEL160F010.Y1 = 437
        Me.lin346BRIVIVEL160F010.Y2 = 437
        '
        'lin345BRIVIVEL160F010
        '
        Me.lin345BRIVIVEL160F010.Enabled = False
        Me.lin345BRIVIVEL160F010.Name = "lin345BRIVIVEL160F010"
        Me.lin345BRIVIVEL160F010.X1 = 0
        Me.lin345BRIVIVEL160F010.X2 = 1113
        Me.lin345BRIVIVEL160F010.Y1 = 414
        Me.lin345BRIVIVEL160F010.Y2 = 414
        '
        'lin344BRIVIVEL160F010
        '
        Me.lin344BRIVIVEL160F010.Enabled = False
        Me.lin344BRIVIVEL160F010.Name = "lin344BRIVIVEL160F010"
        Me.lin344BRIVIVEL160F010.X1 = 0
        Me.lin344BRIVIVEL160F010.X2 = 1113
        Me.lin344BRIVIVEL160F010.Y1 = 391
        Me.lin344BRIVIVEL160F010.Y2 = 391
        '
        'lin343BRIVIVEL160F010
        '
        Me.lin343BRIVIVEL160F010.Enabled = False
        Me.lin343BRIVIVEL160F010.Name = "lin343BRIVIVEL160F010"
        Me.lin343BRIVIVEL160F010.X1 = 0
        Me.lin343BRIVIVEL160F010.X2 = 1113
        Me.lin343BRIVIVEL160F010.Y1 = 368
        Me.lin343BRIVIVEL160F010.Y2 = 368
        '
        'lin342BRIVIVEL160F010
        '
        Me.lin342BRIVIVEL160F010.Enabled = False
        Me.lin342BRIVIVEL160F010.Name = "lin342BRIVIVEL160F010"
        Me.lin342BRIVIVEL160F010.X1 = 0
        Me.lin342BRIVIVEL160F010.X2 = 1113
        Me.lin342BRIVIVEL160F010.Y1 = 345
        Me.lin342BRIVIVEL160F010.Y2 = 345
        '
        'lin341BRIVIVEL160F010
        '
        Me.lin341BRIVIVEL160F010.Enabled = False
        Me.lin341BRIVIVEL160F010.Name = "lin341BRIVIVEL160F010"
        Me.lin341BRIVIVEL160F010.X1 = 0
        Me.lin341BRIVIVEL160F010.X2 = 1113
        Me.lin341BRIVIVEL160F010.Y1 = 322
        Me.lin341BRIVIVEL160F010.Y2 = 322
        '
        'lin340BRIVIVEL160F010
        '
        Me.lin340BRIVIVEL160F010.Enabled = False
        Me.lin340BRIVIVEL160F010.Name = "lin340BRIVIVEL160F010"
        Me.lin340BRIVIVEL160F010.X1 = 0
        Me.lin340BRIVIVEL160F010.X2 = 1113
        Me.lin340BRIVIVEL160F010.Y1 = 299
        Me.lin340BRIVIVEL160F010.Y2 = 299
        '
        'lin339BRIVIVEL160F010
        '
        Me.lin339BRIVIVEL160F010.Enabled = False
        Me.lin339BRIVIVEL160F010.Name = "lin339BRIVIVEL160F010"
        Me.lin339BRIVIVEL160F010.X1 = 0
        Me.lin339BRIVIVEL160F010.X2 = 1113
        Me.lin339BRIVIVEL160F010.Y1 = 276
        Me.lin339BRIVIVEL160F010.Y2 = 276
        '
        'lin338BRIVIVEL160F010
        '
        Me.lin338BRIVIVEL160F010.Enabled = False
        Me.lin338BRIVIVEL160F010.Name = "lin338BRIVIVEL160F010"
        Me.lin338BRIVIVEL160F010.X1 = 0
        Me.lin338BRIVIVEL160F010.X2 = 1113
        Me.lin338BRIVIVEL160F010.Y1 = 253
        Me.lin338BRIVIVEL160F010.Y2 = 253
        '
        'lin337BRIVIVEL160F010
        '
        Me.lin337BRIVIVEL160F010.Enabled = False
        Me.lin337BRIVIVEL160F010.Name = "lin337BRIVIVEL160F010"
        Me.lin337BRIVIVEL160F010.X1 = 0
        Me.lin337BRIVIVEL160F010.X2 = 1113
        Me.lin337BRIVIVEL160F010.Y1 = 230
        Me.lin337BRIVIVEL160F010.Y2 = 230
        '
        'lin336BRIVIVEL160F010
        '
        Me.lin336BRIVIVEL160F010.Enabled = False
        Me.lin336BRIVIVEL160F010.Name = "lin336BRIVIVEL160F010"
        Me.lin336BRIVIVEL160F010.X1 = 0
        Me.lin336BRIVIVEL160F010.X2 = 1113
        Me.lin336BRIVIVEL160F010.Y1 = 207
        Me.lin336BRIVIVEL160F010.Y2 = 207
        '
        'lin335BRIVIVEL160F010
        '
        Me.lin335BRIVIVEL160F010.Enabled = False
        Me.lin335BRIVIVEL160F010.Name = "lin335BRIVIVEL160F010"
        Me.lin335BRIVIVEL160F010.X1 = 0
        Me.lin335BRIVIVEL160F010.X2 = 1113
        Me.lin335BRIVIVEL160F010.Y1 = 184
        Me.lin335BRIVIVEL160F010.Y2 = 184
        '
        'lin334BRIVIVEL160F010
        '
        Me.lin334BRIVIVEL160F010.Enabled = False
        Me.lin334BRIVIVEL160F010.Name = "lin334BRIVIVEL160F010"
        Me.lin334BRIVIVEL160F010.X1 = 0
        Me.lin334BRIVIVEL160F010.X2 = 1113
        Me.lin334BRIVIVEL160F010.Y1 = 161
        Me.lin334BRIVIVEL160F010.Y2 = 161
        '
        'lin333BRIVIVEL160F010
        '
        Me.lin333BRIVIVEL160F010.Enabled = False
        Me.lin333BRIVIVEL160F010.Name = "lin333BRIVIVEL160F010"
        Me.lin333BRIVIVEL160F010.X1 = 0
        Me.lin333BRIVIVEL160F010.X2 = 1113
        Me.lin333BRIVIVEL160F010.Y1 = 138
        Me.lin333BRIVIVEL160F010.Y2 = 138
        '
        'lin332BRIVIVEL160F010
        '
        Me.lin332BRIVIVEL160F010.Enabled = False
        Me.lin332BRIVIVEL160F010.Name = "lin332BRIVIVEL160F010"
        Me.lin332BRIVIVEL160F010.X1 = 0
        Me.lin332BRIVIVEL160F010.X2 = 1113
        Me.lin332BRIVIVEL160F010.Y1 = 115
        Me.lin332BRIVIVEL160F010.Y2 = 115
        '
        'lin331BRIVIVEL160F010
        '
        Me.lin331BRIVIVEL160F010.Enabled = False
        Me.lin331BRIVIVEL160F010.Name = "lin331BRIVIVEL160F010"
        Me.lin331BRIVIVEL160F010.X1 = 0
        Me.lin331BRIVIVEL160F010.X2 = 1113
        Me.lin331BRIVIVEL160F010.Y1 = 92
        Me.lin331BRIVIVEL160F010.Y2 = 92
        '
        'lin330BRIVIVEL160F010
        '
        Me.lin330BRIVIVEL160F010.Enabled = False
        Me.lin330BRIVIVEL160F010.Name = "lin330BRIVIVEL160F010"
        Me.lin330BRIVIVEL160F010.X1 = 0
        Me.lin330BRIVIVEL160F010.X2 = 1113
        Me.lin330BRIVIVEL160F010.Y1 = 69
        Me.lin330BRIVIVEL160F010.Y2 = 69
        '
        'lin329BRIVIVEL160F010
        '
        Me.lin329BRIVIVEL160F010.Enabled = False
        Me.lin329BRIVIVEL160F010.Name = "lin329BRIVIVEL160F010"
        Me.lin329BRIVIVEL160F010.X1 = 0
        Me.lin329BRIVIVEL160F010.X2 = 1113
        Me.lin329BRIVIVEL160F010.Y1 = 46
        Me.lin329BRIVIVEL160F010.Y2 = 46
        '
        'lin327BRIVIVEL160F010
        '
        Me.lin327BRIVIVEL160F010.Enabled = False
        Me.lin327BRIVIVEL160F010.Name = "lin327BRIVIVEL160F010"
        Me.lin327BRIVIVEL160F010.X1 = 570
        Me.lin327BRIVIVEL160F010.X2 = 570
        Me.lin327BRIVIVEL160F010.Y1 = 0
        Me.lin327BRIVIVEL160F010.Y2 = 460
        '
        'lin326BRIVIVEL160F010
        '
        Me.lin326BRIVIVEL160F010.Enabled = False
        Me.lin326BRIVIVEL160F010.Name = "lin326BRIVIVEL160F010"
        Me.lin326BRIVIVEL160F010.X1 = 362
        Me.lin326BRIVIVEL160F010.X2 = 362
        Me.lin326BRIVIVEL160F010.Y1 = 0
        Me.lin326BRIVIVEL160F010.Y2 = 460
        '
        'lin325BRIVIVEL160F010
        '
        Me.lin325BRIVIVEL160F010.Enabled = False
        Me.lin325BRIVIVEL160F010.Name = "lin325BRIVIVEL160F010"
        Me.lin325BRIVIVEL160F010.X1 = 180
        Me.lin325BRIVIVEL160F010.X2 = 180
        Me.lin325BRIVIVEL160F010.Y1 = 0
        Me.lin325BRIVIVEL160F010.Y2 = 460
        '
        'lin328BRIVIVEL160F010
        '
        Me.lin328BRIVIVEL160F010.Enabled = False
        Me.lin328BRIVIVEL160F010.Name = "lin328BRIVIVEL160F010"
        Me.lin328BRIVIVEL160F010.X1 = 0
        Me.lin328BRIVIVEL160F010.X2 = 1113
        Me.lin328BRIVIVEL160F010.Y1 = 23
        Me.lin328BRIVIVEL160F010.Y2 = 23
        '
        'pnl310BRIVIVEL160F010
        '
        Me.pnl310BRIVIVEL160F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl310BRIVIVEL160F010.Controls.Add(Me.btn320BRIVIVEL160F010)
        Me.pnl310BRIVIVEL160F010.Controls.Add(Me.btn322BRIVIVEL160F010)
        Me.pnl310BRIVIVEL160F010.Controls.Add(Me.btn318BRIVIVEL160F010)
        Me.pnl310BRIVIVEL160F010.Controls.Add(Me.lbl315BRIVIVEL160F010)
        Me.pnl310BRIVIVEL160F010.Controls.Add(Me.lbl319BRIVIVEL160F010)
        Me.pnl310BRIVIVEL160F010.Controls.Add(Me.lbl321BRIVIVEL160F010)
        Me.pnl310BRIVIVEL160F010.Controls.Add(Me.lbl316BRIVIVEL160F010)
        Me.pnl310BRIVIVEL160F010.Controls.Add(Me.lbl317BRIVIVEL160F010)
        Me.pnl310BRIVIVEL160F010.Controls.Add(Me.spc311BRIVIVEL160F010)
        Me.pnl310BRIVIVEL160F010.Location = New System.Drawing.Point(0, 1)
        Me.pnl310BRIVIVEL160F010.Name = "pnl310BRIVIVEL160F010"
        Me.pnl310BRIVIVEL160F010.Size = New System.Drawing.Size(1112, 24)
        Me.pnl310BRIVIVEL160F010.TabIndex = 2
        '
        'btn320BRIVIVEL160F010
        '
        Me.btn320BRIVIVEL160F010.Location = New System.Drawing.Point(470, -1)
        Me.btn320BRIVIVEL160F010.Name = "btn320BRIVIVEL160F010"
        Me.btn320BRIVIVEL160F010.Size = New System.Drawing.Size(24, 24)
        Me.btn320BRIVIVEL160F010.TabIndex = 6
        Me.btn320BRIVIVEL160F010.TabStop = False
        Me.btn320BRIVIVEL160F010.UseVisualStyleBackColor = True
        '
        'btn322BRIVIVEL160F010
        '
        Me.btn322BRIVIVEL160F010.Location = New System.Drawing.Point(538, -1)
        Me.btn322BRIVIVEL160F010.Name = "btn322BRIVIVEL160F010"
        Me.btn322BRIVIVEL160F010.Size = New System.Drawing.Size(24, 24)
        Me.btn322BRIVIVEL160F010.TabIndex = 8
        Me.btn322BRIVIVEL160F010.TabStop = False
        Me.btn322BRIVIVEL160F010.UseVisualStyleBackColor = True
        '
        'btn318BRIVIVEL160F010
        '
        Me.btn318BRIVIVEL160F010.Location = New System.Drawing.Point(403, -1)
        Me.btn318BRIVIVEL160F010.Name = "btn318BRIVIVEL160F010"
        Me.btn318BRIVIVEL160F010.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.btn318BRIVIVEL160F010.Size = New System.Drawing.Size(24, 24)
        Me.btn318BRIVIVEL160F010.TabIndex = 4
        Me.btn318BRIVIVEL160F010.TabStop = False
        Me.btn318BRIVIVEL160F010.Text = "○"
        Me.btn318BRIVIVEL160F010.UseVisualStyleBackColor = True
        '
        'lbl315BRIVIVEL160F010
        '
        Me.lbl315BRIVIVEL160F010.Location = New System.Drawing.Point(3, 4)
        Me.lbl315BRIVIVEL160F010.Name = "lbl315BRIVIVEL160F010"
        Me.lbl315BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl315BRIVIVEL160F010.TabIndex = 1
        Me.lbl315BRIVIVEL160F010.Text = "分類名"
        Me.lbl315BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl319BRIVIVEL160F010
        '
        Me.lbl319BRIVIVEL160F010.Location = New System.Drawing.Point(440, 4)
        Me.lbl319BRIVIVEL160F010.Name = "lbl319BRIVIVEL160F010"
        Me.lbl319BRIVIVEL160F010.Size = New System.Drawing.Size(27, 15)
        Me.lbl319BRIVIVEL160F010.TabIndex = 5
        Me.lbl319BRIVIVEL160F010.Text = "２"
        Me.lbl319BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl321BRIVIVEL160F010
        '
        Me.lbl321BRIVIVEL160F010.Location = New System.Drawing.Point(506, 4)
        Me.lbl321BRIVIVEL160F010.Name = "lbl321BRIVIVEL160F010"
        Me.lbl321BRIVIVEL160F010.Size = New System.Drawing.Size(27, 15)
        Me.lbl321BRIVIVEL160F010.TabIndex = 7
        Me.lbl321BRIVIVEL160F010.Text = "３"
        Me.lbl321BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl316BRIVIVEL160F010
        '
        Me.lbl316BRIVIVEL160F010.Location = New System.Drawing.Point(186, 4)
        Me.lbl316BRIVIVEL160F010.Name = "lbl316BRIVIVEL160F010"
        Me.lbl316BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl316BRIVIVEL160F010.TabIndex = 2
        Me.lbl316BRIVIVEL160F010.Text = "項目名"
        Me.lbl316BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl317BRIVIVEL160F010
        '
        Me.lbl317BRIVIVEL160F010.Location = New System.Drawing.Point(372, 4)
        Me.lbl317BRIVIVEL160F010.Name = "lbl317BRIVIVEL160F010"
        Me.lbl317BRIVIVEL160F010.Size = New System.Drawing.Size(27, 15)
        Me.lbl317BRIVIVEL160F010.TabIndex = 3
        Me.lbl317BRIVIVEL160F010.Text = "１"
        Me.lbl317BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'spc311BRIVIVEL160F010
        '
        Me.spc311BRIVIVEL160F010.Location = New System.Drawing.Point(0, 0)
        Me.spc311BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc311BRIVIVEL160F010.Name = "spc311BRIVIVEL160F010"
        Me.spc311BRIVIVEL160F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin314BRIVIVEL160F010, Me.lin313BRIVIVEL160F010, Me.lin312BRIVIVEL160F010})
        Me.spc311BRIVIVEL160F010.Size = New System.Drawing.Size(1110, 22)
        Me.spc311BRIVIVEL160F010.TabIndex = 0
        Me.spc311BRIVIVEL160F010.TabStop = False
        '
        'lin314BRIVIVEL160F010
        '
        Me.lin314BRIVIVEL160F010.Enabled = False
        Me.lin314BRIVIVEL160F010.Name = "lin056BRIVIVEL160F010"
        Me.lin314BRIVIVEL160F010.X1 = 570
        Me.lin314BRIVIVEL160F010.X2 = 570
        Me.lin314BRIVIVEL160F010.Y1 = 0
        Me.lin314BRIVIVEL160F010.Y2 = 22
        '
        'lin313BRIVIVEL160F010
        '
        Me.lin313BRIVIVEL160F010.Enabled = False
        Me.lin313BRIVIVEL160F010.Name = "lin055BRIVIVEL160F010"
        Me.lin313BRIVIVEL160F010.X1 = 362
        Me.lin313BRIVIVEL160F010.X2 = 362
        Me.lin313BRIVIVEL160F010.Y1 = 0
        Me.lin313BRIVIVEL160F010.Y2 = 22
        '
        'lin312BRIVIVEL160F010
        '
        Me.lin312BRIVIVEL160F010.Enabled = False
        Me.lin312BRIVIVEL160F010.Name = "lin054BRIVIVEL160F010"
        Me.lin312BRIVIVEL160F010.X1 = 180
        Me.lin312BRIVIVEL160F010.X2 = 180
        Me.lin312BRIVIVEL160F010.Y1 = 0
        Me.lin312BRIVIVEL160F010.Y2 = 22
        '
        'BRIVIVEL160F010
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1125, 692)
        Me.Controls.Add(Me.dte042BRIVIVEL160F010)
        Me.Controls.Add(Me.chk045BRIVIVEL160F010)
        Me.Controls.Add(Me.tab050BRIVIVEL160F010)
        Me.Controls.Add(Me.dte044BRIVIVEL160F010)
        Me.Controls.Add(Me.btn047BRIVIVEL160F010)
        Me.Controls.Add(Me.dte046BRIVIVEL160F010)
        Me.Controls.Add(Me.cmb048BRIVIVEL160F010)
        Me.Controls.Add(Me.pnl015BRIVIVEL160F010)
        Me.Controls.Add(Me.lbl049BRIVIVEL160F010)
        Me.Controls.Add(Me.pnl003BRIVIVEL160F010)
        Me.Controls.Add(Me.lbl039BRIVIVEL160F010)
        Me.Controls.Add(Me.lbl043BRIVIVEL160F010)
        Me.Controls.Add(Me.lbl041BRIVIVEL160F010)
        Me.Controls.Add(Me.dte040BRIVIVEL160F010)
        Me.Name = "BRIVIVEL160F010"
        Me.Text = "監査"
        Me.Title = "監 査"
        Me.Controls.SetChildIndex(Me.dte040BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.lbl041BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.lbl043BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.lbl039BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.pnl003BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.lbl049BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.pnl015BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.cmb048BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.dte046BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.btn047BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.dte044BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.tab050BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.chk045BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.dte042BRIVIVEL160F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.pnl003BRIVIVEL160F010.ResumeLayout(False)
        Me.pnl015BRIVIVEL160F010.ResumeLayout(False)
        Me.tab050BRIVIVEL160F010.ResumeLayout(False)
        Me.tpg051BRIVIVEL160F010.ResumeLayout(False)
        Me.pnl052BRIVIVEL160F010.ResumeLayout(False)
        Me.pnl065BRIVIVEL160F010.ResumeLayout(False)
        Me.tpg309BRIVIVEL160F010.ResumeLayout(False)
        Me.pnl323BRIVIVEL160F010.ResumeLayout(False)
        Me.pnl310BRIVIVEL160F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
