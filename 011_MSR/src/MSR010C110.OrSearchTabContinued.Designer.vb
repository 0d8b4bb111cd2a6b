Partial Class MSR010C110
    Inherits MSR.MSR000C020

    '''<summary>
    ''' デザイナ サポートに必要なメソッドです。このメソッドの内容を
    ''' コード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        '
        'cmb111MSR010C110
        '
        Me.cmb111MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb111MSR010C110.FormattingEnabled = True
        Me.cmb111MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb111MSR010C110.LinkControl = "lbl112MSR010C110"
        Me.cmb111MSR010C110.Location = New System.Drawing.Point(643, 176)
        Me.cmb111MSR010C110.MaxLength = 3
        Me.cmb111MSR010C110.Name = "cmb111MSR010C110"
        Me.cmb111MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb111MSR010C110.TabIndex = 61
        Me.cmb111MSR010C110.ValueMember = "WARD_CD"
        '
        'lbl112MSR010C110
        '
        Me.lbl112MSR010C110.AutoEllipsis = True
        Me.lbl112MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl112MSR010C110.Location = New System.Drawing.Point(701, 177)
        Me.lbl112MSR010C110.Name = "lbl112MSR010C110"
        Me.lbl112MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl112MSR010C110.TabIndex = 62
        Me.lbl112MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl110MSR010C110
        '
        Me.lbl110MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl110MSR010C110.Location = New System.Drawing.Point(618, 176)
        Me.lbl110MSR010C110.Name = "lbl110MSR010C110"
        Me.lbl110MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl110MSR010C110.TabIndex = 60
        Me.lbl110MSR010C110.Text = "or"
        Me.lbl110MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb108MSR010C110
        '
        Me.cmb108MSR010C110.ColWidths = New String() {"3", "20"}
        Me.cmb108MSR010C110.DisplayMember = "WARD_CD"
        Me.cmb108MSR010C110.DisplayMemberEx = "WARD_NM"
        Me.cmb108MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb108MSR010C110.DropDownWidth = 37
        Me.cmb108MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb108MSR010C110.FormattingEnabled = True
        Me.cmb108MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb108MSR010C110.LinkControl = "lbl109MSR010C110"
        Me.cmb108MSR010C110.Location = New System.Drawing.Point(388, 176)
        Me.cmb108MSR010C110.MaxLength = 3
        Me.cmb108MSR010C110.Name = "cmb108MSR010C110"
        Me.cmb108MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb108MSR010C110.TabIndex = 58
        Me.cmb108MSR010C110.ValueMember = "WARD_CD"
        '
        'lbl109MSR010C110
        '
        Me.lbl109MSR010C110.AutoEllipsis = True
        Me.lbl109MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl109MSR010C110.Location = New System.Drawing.Point(446, 177)
        Me.lbl109MSR010C110.Name = "lbl109MSR010C110"
        Me.lbl109MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl109MSR010C110.TabIndex = 59
        Me.lbl109MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl107MSR010C110
        '
        Me.lbl107MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl107MSR010C110.Location = New System.Drawing.Point(365, 176)
        Me.lbl107MSR010C110.Name = "lbl107MSR010C110"
        Me.lbl107MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl107MSR010C110.TabIndex = 57
        Me.lbl107MSR010C110.Text = "or"
        Me.lbl107MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb105MSR010C110
        '
        Me.cmb105MSR010C110.ColWidths = New String() {"3", "20"}
        Me.cmb105MSR010C110.DisplayMember = "WARD_CD"
        Me.cmb105MSR010C110.DisplayMemberEx = "WARD_NM"
        Me.cmb105MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb105MSR010C110.DropDownWidth = 37
        Me.cmb105MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb105MSR010C110.FormattingEnabled = True
        Me.cmb105MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb105MSR010C110.LinkControl = "lbl106MSR010C110"
        Me.cmb105MSR010C110.Location = New System.Drawing.Point(135, 176)
        Me.cmb105MSR010C110.MaxLength = 3
        Me.cmb105MSR010C110.Name = "cmb105MSR010C110"
        Me.cmb105MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb105MSR010C110.TabIndex = 55
        Me.cmb105MSR010C110.ValueMember = "WARD_CD"
        '
        'lbl106MSR010C110
        '
        Me.lbl106MSR010C110.AutoEllipsis = True
        Me.lbl106MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl106MSR010C110.Location = New System.Drawing.Point(193, 177)
        Me.lbl106MSR010C110.Name = "lbl106MSR010C110"
        Me.lbl106MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl106MSR010C110.TabIndex = 56
        Me.lbl106MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk104MSR010C110
        '
        Me.chk104MSR010C110.LinkControls = New String() {"cmb105MSR010C110", "cmb108MSR010C110", "cmb111MSR010C110", "cmb113MSR010C110"}
        Me.chk104MSR010C110.Location = New System.Drawing.Point(5, 178)
        Me.chk104MSR010C110.Name = "chk104MSR010C110"
        Me.chk104MSR010C110.Size = New System.Drawing.Size(130, 19)
        Me.chk104MSR010C110.TabIndex = 54
        Me.chk104MSR010C110.Text = "病棟"
        Me.chk104MSR010C110.UseVisualStyleBackColor = True
        '
        'cmb103MSR010C110
        '
        Me.cmb103MSR010C110.ColWidths = New String() {"0", "4"}
        Me.cmb103MSR010C110.DisplayMember = "NOT_NM"
        Me.cmb103MSR010C110.DisplayMemberEx = "NOT_NM"
        Me.cmb103MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb103MSR010C110.DropDownWidth = 48
        Me.cmb103MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb103MSR010C110.FormattingEnabled = True
        Me.cmb103MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb103MSR010C110.Location = New System.Drawing.Point(876, 135)
        Me.cmb103MSR010C110.MaxLength = 3
        Me.cmb103MSR010C110.Name = "cmb103MSR010C110"
        Me.cmb103MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb103MSR010C110.TabIndex = 53
        Me.cmb103MSR010C110.ValueMember = "NOT_CD"
        '
        'cmb084MSR010C110
        '
        Me.cmb084MSR010C110.ColWidths = New String() {"0", "4"}
        Me.cmb084MSR010C110.DisplayMember = "NOT_NM"
        Me.cmb084MSR010C110.DisplayMemberEx = "NOT_NM"
        Me.cmb084MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb084MSR010C110.DropDownWidth = 48
        Me.cmb084MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb084MSR010C110.FormattingEnabled = True
        Me.cmb084MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb084MSR010C110.Location = New System.Drawing.Point(876, 93)
        Me.cmb084MSR010C110.MaxLength = 3
        Me.cmb084MSR010C110.Name = "cmb084MSR010C110"
        Me.cmb084MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb084MSR010C110.TabIndex = 34
        Me.cmb084MSR010C110.ValueMember = "NOT_CD"
        '
        'txt102MSR010C110
        '
        Me.txt102MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt102MSR010C110.Location = New System.Drawing.Point(725, 148)
        Me.txt102MSR010C110.MaxLength = 6
        Me.txt102MSR010C110.Name = "txt102MSR010C110"
        Me.txt102MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.txt102MSR010C110.TabIndex = 52
        '
        'txt100MSR010C110
        '
        Me.txt100MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt100MSR010C110.Location = New System.Drawing.Point(643, 148)
        Me.txt100MSR010C110.MaxLength = 6
        Me.txt100MSR010C110.Name = "txt100MSR010C110"
        Me.txt100MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.txt100MSR010C110.TabIndex = 50
        '
        'lbl101MSR010C110
        '
        Me.lbl101MSR010C110.Location = New System.Drawing.Point(700, 153)
        Me.lbl101MSR010C110.Name = "lbl101MSR010C110"
        Me.lbl101MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl101MSR010C110.TabIndex = 51
        Me.lbl101MSR010C110.Text = "～"
        '
        'txt096MSR010C110
        '
        Me.txt096MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt096MSR010C110.Location = New System.Drawing.Point(470, 148)
        Me.txt096MSR010C110.MaxLength = 6
        Me.txt096MSR010C110.Name = "txt096MSR010C110"
        Me.txt096MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.txt096MSR010C110.TabIndex = 46
        '
        'txt094MSR010C110
        '
        Me.txt094MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt094MSR010C110.Location = New System.Drawing.Point(388, 148)
        Me.txt094MSR010C110.MaxLength = 6
        Me.txt094MSR010C110.Name = "txt094MSR010C110"
        Me.txt094MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.txt094MSR010C110.TabIndex = 44
        '
        'lbl095MSR010C110
        '
        Me.lbl095MSR010C110.Location = New System.Drawing.Point(445, 152)
        Me.lbl095MSR010C110.Name = "lbl095MSR010C110"
        Me.lbl095MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl095MSR010C110.TabIndex = 45
        Me.lbl095MSR010C110.Text = "～"
        '
        'txt090MSR010C110
        '
        Me.txt090MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt090MSR010C110.Location = New System.Drawing.Point(217, 148)
        Me.txt090MSR010C110.MaxLength = 6
        Me.txt090MSR010C110.Name = "txt090MSR010C110"
        Me.txt090MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.txt090MSR010C110.TabIndex = 40
        '
        'txt088MSR010C110
        '
        Me.txt088MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt088MSR010C110.Location = New System.Drawing.Point(135, 148)
        Me.txt088MSR010C110.MaxLength = 6
        Me.txt088MSR010C110.Name = "txt088MSR010C110"
        Me.txt088MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.txt088MSR010C110.TabIndex = 38
        '
        'lbl089MSR010C110
        '
        Me.lbl089MSR010C110.Location = New System.Drawing.Point(192, 152)
        Me.lbl089MSR010C110.Name = "lbl089MSR010C110"
        Me.lbl089MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl089MSR010C110.TabIndex = 39
        Me.lbl089MSR010C110.Text = "～"
        '
        'cmb098MSR010C110
        '
        Me.cmb098MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb098MSR010C110.DisplayMember = "DISEASE_DIV_CD"
        Me.cmb098MSR010C110.DisplayMemberEx = "DISEASE_DIV_NM"
        Me.cmb098MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb098MSR010C110.DropDownWidth = 37
        Me.cmb098MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb098MSR010C110.FormattingEnabled = True
        Me.cmb098MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb098MSR010C110.LinkControl = "lbl099MSR010C110"
        Me.cmb098MSR010C110.Location = New System.Drawing.Point(643, 123)
        Me.cmb098MSR010C110.MaxLength = 2
        Me.cmb098MSR010C110.Name = "cmb098MSR010C110"
        Me.cmb098MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb098MSR010C110.TabIndex = 48
        Me.cmb098MSR010C110.ValueMember = "DISEASE_DIV_CD"
        '
        'lbl099MSR010C110
        '
        Me.lbl099MSR010C110.AutoEllipsis = True
        Me.lbl099MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl099MSR010C110.Location = New System.Drawing.Point(701, 124)
        Me.lbl099MSR010C110.Name = "lbl099MSR010C110"
        Me.lbl099MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl099MSR010C110.TabIndex = 49
        Me.lbl099MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl097MSR010C110
        '
        Me.lbl097MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl097MSR010C110.Location = New System.Drawing.Point(618, 123)
        Me.lbl097MSR010C110.Name = "lbl097MSR010C110"
        Me.lbl097MSR010C110.Size = New System.Drawing.Size(23, 47)
        Me.lbl097MSR010C110.TabIndex = 47
        Me.lbl097MSR010C110.Text = "or"
        Me.lbl097MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb092MSR010C110
        '
        Me.cmb092MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb092MSR010C110.DisplayMember = "DISEASE_DIV_CD"
        Me.cmb092MSR010C110.DisplayMemberEx = "DISEASE_DIV_NM"
        Me.cmb092MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb092MSR010C110.DropDownWidth = 37
        Me.cmb092MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb092MSR010C110.FormattingEnabled = True
        Me.cmb092MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb092MSR010C110.LinkControl = "lbl093MSR010C110"
        Me.cmb092MSR010C110.Location = New System.Drawing.Point(388, 123)
        Me.cmb092MSR010C110.MaxLength = 2
        Me.cmb092MSR010C110.Name = "cmb092MSR010C110"
        Me.cmb092MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb092MSR010C110.TabIndex = 42
        Me.cmb092MSR010C110.ValueMember = "DISEASE_DIV_CD"
        '
        'lbl093MSR010C110
        '
        Me.lbl093MSR010C110.AutoEllipsis = True
        Me.lbl093MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl093MSR010C110.Location = New System.Drawing.Point(446, 124)
        Me.lbl093MSR010C110.Name = "lbl093MSR010C110"
        Me.lbl093MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl093MSR010C110.TabIndex = 43
        Me.lbl093MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl091MSR010C110
        '
        Me.lbl091MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl091MSR010C110.Location = New System.Drawing.Point(365, 123)
        Me.lbl091MSR010C110.Name = "lbl091MSR010C110"
        Me.lbl091MSR010C110.Size = New System.Drawing.Size(23, 48)
        Me.lbl091MSR010C110.TabIndex = 41
        Me.lbl091MSR010C110.Text = "or"
        Me.lbl091MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb086MSR010C110
        '
        Me.cmb086MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb086MSR010C110.DisplayMember = "DISEASE_DIV_CD"
        Me.cmb086MSR010C110.DisplayMemberEx = "DISEASE_DIV_NM"
        Me.cmb086MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb086MSR010C110.DropDownWidth = 37
        Me.cmb086MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb086MSR010C110.FormattingEnabled = True
        Me.cmb086MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb086MSR010C110.LinkControl = "lbl087MSR010C110"
        Me.cmb086MSR010C110.Location = New System.Drawing.Point(135, 123)
        Me.cmb086MSR010C110.MaxLength = 2
        Me.cmb086MSR010C110.Name = "cmb086MSR010C110"
        Me.cmb086MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb086MSR010C110.TabIndex = 36
        Me.cmb086MSR010C110.ValueMember = "DISEASE_DIV_CD"
        '
        'lbl087MSR010C110
        '
        Me.lbl087MSR010C110.AutoEllipsis = True
        Me.lbl087MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl087MSR010C110.Location = New System.Drawing.Point(193, 124)
        Me.lbl087MSR010C110.Name = "lbl087MSR010C110"
        Me.lbl087MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl087MSR010C110.TabIndex = 37
        Me.lbl087MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk085MSR010C110
        '
        Me.chk085MSR010C110.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chk085MSR010C110.LinkControls = New String() {"cmb086MSR010C110", "txt088MSR010C110", "txt090MSR010C110", "cmb092MSR010C110", "txt094MSR010C110", "txt096MSR010C110", "cmb098MSR010C110", "txt100MSR010C110", "txt102MSR010C110", "cmb103MSR010C110"}
        Me.chk085MSR010C110.Location = New System.Drawing.Point(5, 123)
        Me.chk085MSR010C110.Name = "chk085MSR010C110"
        Me.chk085MSR010C110.Size = New System.Drawing.Size(130, 49)
        Me.chk085MSR010C110.TabIndex = 35
        Me.chk085MSR010C110.Text = "病名区分　　　　　　　　ＩＣＤ１０"
        Me.chk085MSR010C110.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chk085MSR010C110.UseVisualStyleBackColor = True
        '
        'cmb082MSR010C110
        '
        Me.cmb082MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb082MSR010C110.DisplayMember = "HSP_CNL_CD"
        Me.cmb082MSR010C110.DisplayMemberEx = "HSP_CNL_NM"
        Me.cmb082MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb082MSR010C110.DropDownWidth = 37
        Me.cmb082MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb082MSR010C110.FormattingEnabled = True
        Me.cmb082MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb082MSR010C110.LinkControl = "lbl083MSR010C110"
        Me.cmb082MSR010C110.Location = New System.Drawing.Point(643, 93)
        Me.cmb082MSR010C110.MaxLength = 2
        Me.cmb082MSR010C110.Name = "cmb082MSR010C110"
        Me.cmb082MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb082MSR010C110.TabIndex = 32
        Me.cmb082MSR010C110.ValueMember = "HSP_CNL_CD"
        '
        'lbl083MSR010C110
        '
        Me.lbl083MSR010C110.AutoEllipsis = True
        Me.lbl083MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl083MSR010C110.Location = New System.Drawing.Point(701, 94)
        Me.lbl083MSR010C110.Name = "lbl083MSR010C110"
        Me.lbl083MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl083MSR010C110.TabIndex = 33
        Me.lbl083MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl081MSR010C110
        '
        Me.lbl081MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl081MSR010C110.Location = New System.Drawing.Point(618, 93)
        Me.lbl081MSR010C110.Name = "lbl081MSR010C110"
        Me.lbl081MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl081MSR010C110.TabIndex = 31
        Me.lbl081MSR010C110.Text = "or"
        Me.lbl081MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb079MSR010C110
        '
        Me.cmb079MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb079MSR010C110.DisplayMember = "HSP_CNL_CD"
        Me.cmb079MSR010C110.DisplayMemberEx = "HSP_CNL_NM"
        Me.cmb079MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb079MSR010C110.DropDownWidth = 37
        Me.cmb079MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb079MSR010C110.FormattingEnabled = True
        Me.cmb079MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb079MSR010C110.LinkControl = "lbl080MSR010C110"
        Me.cmb079MSR010C110.Location = New System.Drawing.Point(388, 93)
        Me.cmb079MSR010C110.MaxLength = 2
        Me.cmb079MSR010C110.Name = "cmb079MSR010C110"
        Me.cmb079MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb079MSR010C110.TabIndex = 29
        Me.cmb079MSR010C110.ValueMember = "HSP_CNL_CD"
        '
        'lbl080MSR010C110
        '
        Me.lbl080MSR010C110.AutoEllipsis = True
        Me.lbl080MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl080MSR010C110.Location = New System.Drawing.Point(446, 94)
        Me.lbl080MSR010C110.Name = "lbl080MSR010C110"
        Me.lbl080MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl080MSR010C110.TabIndex = 30
        Me.lbl080MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl078MSR010C110
        '
        Me.lbl078MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl078MSR010C110.Location = New System.Drawing.Point(365, 93)
        Me.lbl078MSR010C110.Name = "lbl078MSR010C110"
        Me.lbl078MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl078MSR010C110.TabIndex = 28
        Me.lbl078MSR010C110.Text = "or"
        Me.lbl078MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb076MSR010C110
        '
        Me.cmb076MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb076MSR010C110.DisplayMember = "HSP_CNL_CD"
        Me.cmb076MSR010C110.DisplayMemberEx = "HSP_CNL_NM"
        Me.cmb076MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb076MSR010C110.DropDownWidth = 37
        Me.cmb076MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb076MSR010C110.FormattingEnabled = True
        Me.cmb076MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb076MSR010C110.LinkControl = "lbl077MSR010C110"
        Me.cmb076MSR010C110.Location = New System.Drawing.Point(135, 93)
        Me.cmb076MSR010C110.MaxLength = 2
        Me.cmb076MSR010C110.Name = "cmb076MSR010C110"
        Me.cmb076MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb076MSR010C110.TabIndex = 26
        Me.cmb076MSR010C110.ValueMember = "HSP_CNL_CD"
        '
        'lbl077MSR010C110
        '
        Me.lbl077MSR010C110.AutoEllipsis = True
        Me.lbl077MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl077MSR010C110.Location = New System.Drawing.Point(193, 94)
        Me.lbl077MSR010C110.Name = "lbl077MSR010C110"
        Me.lbl077MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl077MSR010C110.TabIndex = 27
        Me.lbl077MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk075MSR010C110
        '
        Me.chk075MSR010C110.LinkControls = New String() {"cmb076MSR010C110", "cmb079MSR010C110", "cmb082MSR010C110", "cmb084MSR010C110"}
        Me.chk075MSR010C110.Location = New System.Drawing.Point(5, 95)
        Me.chk075MSR010C110.Name = "chk075MSR010C110"
        Me.chk075MSR010C110.Size = New System.Drawing.Size(130, 19)
        Me.chk075MSR010C110.TabIndex = 25
        Me.chk075MSR010C110.Text = "入院経路"
        Me.chk075MSR010C110.UseVisualStyleBackColor = True
        '
        'lbl074MSR010C110
        '
        Me.lbl074MSR010C110.Location = New System.Drawing.Point(466, 67)
        Me.lbl074MSR010C110.Name = "lbl074MSR010C110"
        Me.lbl074MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl074MSR010C110.TabIndex = 24
        Me.lbl074MSR010C110.Text = "月"
        '
        'num073MSR010C110
        '
        Me.num073MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num073MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num073MSR010C110.Location = New System.Drawing.Point(409, 63)
        Me.num073MSR010C110.Maximum = "99"
        Me.num073MSR010C110.MaxLength = 2
        Me.num073MSR010C110.Minimum = "0"
        Me.num073MSR010C110.Name = "num073MSR010C110"
        Me.num073MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.num073MSR010C110.TabIndex = 23
        Me.num073MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl072MSR010C110
        '
        Me.lbl072MSR010C110.Location = New System.Drawing.Point(383, 67)
        Me.lbl072MSR010C110.Name = "lbl072MSR010C110"
        Me.lbl072MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl072MSR010C110.TabIndex = 22
        Me.lbl072MSR010C110.Text = "歳"
        '
        'num071MSR010C110
        '
        Me.num071MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num071MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num071MSR010C110.Location = New System.Drawing.Point(326, 63)
        Me.num071MSR010C110.Maximum = "999"
        Me.num071MSR010C110.MaxLength = 3
        Me.num071MSR010C110.Minimum = "0"
        Me.num071MSR010C110.Name = "num071MSR010C110"
        Me.num071MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.num071MSR010C110.TabIndex = 21
        Me.num071MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl070MSR010C110
        '
        Me.lbl070MSR010C110.Location = New System.Drawing.Point(300, 67)
        Me.lbl070MSR010C110.Name = "lbl070MSR010C110"
        Me.lbl070MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl070MSR010C110.TabIndex = 20
        Me.lbl070MSR010C110.Text = "～"
        '
        'lbl069MSR010C110
        '
        Me.lbl069MSR010C110.Location = New System.Drawing.Point(275, 67)
        Me.lbl069MSR010C110.Name = "lbl069MSR010C110"
        Me.lbl069MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl069MSR010C110.TabIndex = 19
        Me.lbl069MSR010C110.Text = "月"
        '
        'num068MSR010C110
        '
        Me.num068MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num068MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num068MSR010C110.Location = New System.Drawing.Point(218, 63)
        Me.num068MSR010C110.Maximum = "99"
        Me.num068MSR010C110.MaxLength = 2
        Me.num068MSR010C110.Minimum = "0"
        Me.num068MSR010C110.Name = "num068MSR010C110"
        Me.num068MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.num068MSR010C110.TabIndex = 18
        Me.num068MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl067MSR010C110
        '
        Me.lbl067MSR010C110.Location = New System.Drawing.Point(192, 67)
        Me.lbl067MSR010C110.Name = "lbl067MSR010C110"
        Me.lbl067MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl067MSR010C110.TabIndex = 17
        Me.lbl067MSR010C110.Text = "歳"
        '
        'num066MSR010C110
        '
        Me.num066MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num066MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num066MSR010C110.Location = New System.Drawing.Point(135, 63)
        Me.num066MSR010C110.Maximum = "999"
        Me.num066MSR010C110.MaxLength = 3
        Me.num066MSR010C110.Minimum = "0"
        Me.num066MSR010C110.Name = "num066MSR010C110"
        Me.num066MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.num066MSR010C110.TabIndex = 16
        Me.num066MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk065MSR010C110
        '
        Me.chk065MSR010C110.LinkControls = New String() {"num066MSR010C110", "num068MSR010C110", "num071MSR010C110", "num073MSR010C110"}
        Me.chk065MSR010C110.Location = New System.Drawing.Point(5, 65)
        Me.chk065MSR010C110.Name = "chk065MSR010C110"
        Me.chk065MSR010C110.Size = New System.Drawing.Size(130, 19)
        Me.chk065MSR010C110.TabIndex = 15
        Me.chk065MSR010C110.Text = "退院時年齢"
        Me.chk065MSR010C110.UseVisualStyleBackColor = True
        '
        'lbl064MSR010C110
        '
        Me.lbl064MSR010C110.Location = New System.Drawing.Point(466, 37)
        Me.lbl064MSR010C110.Name = "lbl064MSR010C110"
        Me.lbl064MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl064MSR010C110.TabIndex = 14
        Me.lbl064MSR010C110.Text = "月"
        '
        'num063MSR010C110
        '
        Me.num063MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num063MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num063MSR010C110.Location = New System.Drawing.Point(409, 33)
        Me.num063MSR010C110.Maximum = "99"
        Me.num063MSR010C110.MaxLength = 2
        Me.num063MSR010C110.Minimum = "0"
        Me.num063MSR010C110.Name = "num063MSR010C110"
        Me.num063MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.num063MSR010C110.TabIndex = 13
        Me.num063MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl062MSR010C110
        '
        Me.lbl062MSR010C110.Location = New System.Drawing.Point(383, 37)
        Me.lbl062MSR010C110.Name = "lbl062MSR010C110"
        Me.lbl062MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl062MSR010C110.TabIndex = 12
        Me.lbl062MSR010C110.Text = "歳"
        '
        'num061MSR010C110
        '
        Me.num061MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num061MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num061MSR010C110.Location = New System.Drawing.Point(326, 33)
        Me.num061MSR010C110.Maximum = "999"
        Me.num061MSR010C110.MaxLength = 3
        Me.num061MSR010C110.Minimum = "0"
        Me.num061MSR010C110.Name = "num061MSR010C110"
        Me.num061MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.num061MSR010C110.TabIndex = 11
        Me.num061MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl060MSR010C110
        '
        Me.lbl060MSR010C110.Location = New System.Drawing.Point(300, 37)
        Me.lbl060MSR010C110.Name = "lbl060MSR010C110"
        Me.lbl060MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl060MSR010C110.TabIndex = 10
        Me.lbl060MSR010C110.Text = "～"
        '
        'lbl059MSR010C110
        '
        Me.lbl059MSR010C110.Location = New System.Drawing.Point(275, 37)
        Me.lbl059MSR010C110.Name = "lbl059MSR010C110"
        Me.lbl059MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl059MSR010C110.TabIndex = 9
        Me.lbl059MSR010C110.Text = "月"
        '
        'num058MSR010C110
        '
        Me.num058MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num058MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num058MSR010C110.Location = New System.Drawing.Point(218, 33)
        Me.num058MSR010C110.Maximum = "99"
        Me.num058MSR010C110.MaxLength = 2
        Me.num058MSR010C110.Minimum = "0"
        Me.num058MSR010C110.Name = "num058MSR010C110"
        Me.num058MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.num058MSR010C110.TabIndex = 8
        Me.num058MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl057MSR010C110
        '
        Me.lbl057MSR010C110.Location = New System.Drawing.Point(192, 37)
        Me.lbl057MSR010C110.Name = "lbl057MSR010C110"
        Me.lbl057MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl057MSR010C110.TabIndex = 7
        Me.lbl057MSR010C110.Text = "歳"
        '
        'num056MSR010C110
        '
        Me.num056MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num056MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num056MSR010C110.Location = New System.Drawing.Point(135, 33)
        Me.num056MSR010C110.Maximum = "999"
        Me.num056MSR010C110.MaxLength = 3
        Me.num056MSR010C110.Minimum = "0"
        Me.num056MSR010C110.Name = "num056MSR010C110"
        Me.num056MSR010C110.Size = New System.Drawing.Size(55, 22)
        Me.num056MSR010C110.TabIndex = 6
        Me.num056MSR010C110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk055MSR010C110
        '
        Me.chk055MSR010C110.LinkControls = New String() {"num056MSR010C110", "num058MSR010C110", "num061MSR010C110", "num063MSR010C110"}
        Me.chk055MSR010C110.Location = New System.Drawing.Point(5, 35)
        Me.chk055MSR010C110.Name = "chk055MSR010C110"
        Me.chk055MSR010C110.Size = New System.Drawing.Size(130, 19)
        Me.chk055MSR010C110.TabIndex = 5
        Me.chk055MSR010C110.Text = "入院時年齢"
        Me.chk055MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo054MSR010C110
        '
        Me.rdo054MSR010C110.ForeColor = System.Drawing.Color.Fuchsia
        Me.rdo054MSR010C110.Location = New System.Drawing.Point(135, 5)
        Me.rdo054MSR010C110.Name = "rdo054MSR010C110"
        Me.rdo054MSR010C110.Size = New System.Drawing.Size(130, 19)
        Me.rdo054MSR010C110.TabIndex = 4
        Me.rdo054MSR010C110.TabStop = True
        Me.rdo054MSR010C110.Text = "科歴検索"
        Me.rdo054MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo053MSR010C110
        '
        Me.rdo053MSR010C110.ForeColor = System.Drawing.Color.Blue
        Me.rdo053MSR010C110.Location = New System.Drawing.Point(5, 5)
        Me.rdo053MSR010C110.Name = "rdo053MSR010C110"
        Me.rdo053MSR010C110.Size = New System.Drawing.Size(130, 19)
        Me.rdo053MSR010C110.TabIndex = 3
        Me.rdo053MSR010C110.TabStop = True
        Me.rdo053MSR010C110.Text = "入退院歴検索"
        Me.rdo053MSR010C110.UseVisualStyleBackColor = True
        '
        'tpg174MSR010C110
        '
        Me.tpg174MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.tpg174MSR010C110.Controls.Add(Me.pnl176MSR010C110)
        Me.tpg174MSR010C110.Controls.Add(Me.lbl175MSR010C110)
        Me.tpg174MSR010C110.Location = New System.Drawing.Point(25, 4)
        Me.tpg174MSR010C110.Name = "tpg174MSR010C110"
        Me.tpg174MSR010C110.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg174MSR010C110.Size = New System.Drawing.Size(1111, 432)
        Me.tpg174MSR010C110.TabIndex = 3
        Me.tpg174MSR010C110.Text = "４"
        '
        'pnl176MSR010C110
        '
        Me.pnl176MSR010C110.Controls.Add(Me.btn230MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.txt229MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.rdo228MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk227MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk226MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk225MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk224MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk223MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk222MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk221MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk220MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk219MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk218MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk217MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk216MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk215MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk214MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk213MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk212MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk211MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk210MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk209MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk208MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk207MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk206MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk205MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk204MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk203MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk202MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk201MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk200MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk199MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk198MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk197MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk196MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk195MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk194MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk193MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk192MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk191MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk190MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk189MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk188MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk187MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk186MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk185MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk184MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk183MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk182MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk181MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk180MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk179MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.msk178MSR010C110)
        Me.pnl176MSR010C110.Controls.Add(Me.rdo177MSR010C110)
        Me.pnl176MSR010C110.Location = New System.Drawing.Point(70, 51)
        Me.pnl176MSR010C110.Name = "pnl176MSR010C110"
        Me.pnl176MSR010C110.Size = New System.Drawing.Size(653, 356)
        Me.pnl176MSR010C110.TabIndex = 2
        '
        'btn230MSR010C110
        '
        Me.btn230MSR010C110.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn230MSR010C110.Enabled = False
        Me.btn230MSR010C110.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn230MSR010C110.Location = New System.Drawing.Point(622, 325)
        Me.btn230MSR010C110.Name = "btn230MSR010C110"
        Me.btn230MSR010C110.Size = New System.Drawing.Size(24, 24)
        Me.btn230MSR010C110.TabIndex = 56
        Me.btn230MSR010C110.TabStop = False
        Me.btn230MSR010C110.UseVisualStyleBackColor = True
        '
        'txt229MSR010C110
        '
        Me.txt229MSR010C110.Enabled = False
        Me.txt229MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt229MSR010C110.Location = New System.Drawing.Point(54, 327)
        Me.txt229MSR010C110.MaxLength = 200
        Me.txt229MSR010C110.Name = "txt229MSR010C110"
        Me.txt229MSR010C110.Size = New System.Drawing.Size(566, 22)
        Me.txt229MSR010C110.TabIndex = 55
        '
        'rdo228MSR010C110
        '
        Me.rdo228MSR010C110.BackColorLinkControls = New String(-1) {}
        Me.rdo228MSR010C110.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo228MSR010C110.LinkControls = New String() {"txt229MSR010C110", "btn230MSR010C110"}
        Me.rdo228MSR010C110.Location = New System.Drawing.Point(5, 302)
        Me.rdo228MSR010C110.Name = "rdo228MSR010C110"
        Me.rdo228MSR010C110.Size = New System.Drawing.Size(200, 19)
        Me.rdo228MSR010C110.TabIndex = 54
        Me.rdo228MSR010C110.TabStop = True
        Me.rdo228MSR010C110.Text = "患者番号ファイル指定"
        Me.rdo228MSR010C110.UseVisualStyleBackColor = True
        '
        'msk227MSR010C110
        '
        Me.msk227MSR010C110.Enabled = False
        Me.msk227MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk227MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk227MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk227MSR010C110.Location = New System.Drawing.Point(534, 270)
        Me.msk227MSR010C110.Mask = "9999999999"
        Me.msk227MSR010C110.Name = "msk227MSR010C110"

    End Sub

End Class
