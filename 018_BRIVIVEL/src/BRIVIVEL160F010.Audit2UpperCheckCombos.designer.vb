Partial Class BRIVIVEL160F010
    Inherits BRIVIVEL000F010

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'cmb470BRIVIVEL160F010
        '
        Me.cmb470BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb470BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb470BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb470BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb470BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb470BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb470BRIVIVEL160F010.LinkControl = "lbl471BRIVIVEL160F010"
        Me.cmb470BRIVIVEL160F010.Location = New System.Drawing.Point(370, 253)
        Me.cmb470BRIVIVEL160F010.MaxLength = 1
        Me.cmb470BRIVIVEL160F010.Name = "cmb470BRIVIVEL160F010"
        Me.cmb470BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb470BRIVIVEL160F010.TabIndex = 11
        Me.cmb470BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl471BRIVIVEL160F010
        '
        Me.lbl471BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl471BRIVIVEL160F010.Location = New System.Drawing.Point(405, 256)
        Me.lbl471BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl471BRIVIVEL160F010.Name = "lbl471BRIVIVEL160F010"
        Me.lbl471BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl471BRIVIVEL160F010.TabIndex = 126
        Me.lbl471BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb463BRIVIVEL160F010
        '
        Me.cmb463BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb463BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb463BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb463BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb463BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb463BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb463BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb463BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb463BRIVIVEL160F010.LinkControl = "lbl464BRIVIVEL160F010"
        Me.cmb463BRIVIVEL160F010.Location = New System.Drawing.Point(504, 230)
        Me.cmb463BRIVIVEL160F010.MaxLength = 1
        Me.cmb463BRIVIVEL160F010.Name = "cmb463BRIVIVEL160F010"
        Me.cmb463BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb463BRIVIVEL160F010.TabIndex = 50
        Me.cmb463BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl464BRIVIVEL160F010
        '
        Me.lbl464BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl464BRIVIVEL160F010.Location = New System.Drawing.Point(539, 233)
        Me.lbl464BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl464BRIVIVEL160F010.Name = "lbl464BRIVIVEL160F010"
        Me.lbl464BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl464BRIVIVEL160F010.TabIndex = 119
        Me.lbl464BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb461BRIVIVEL160F010
        '
        Me.cmb461BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb461BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb461BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb461BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb461BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb461BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb461BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb461BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb461BRIVIVEL160F010.LinkControl = "lbl462BRIVIVEL160F010"
        Me.cmb461BRIVIVEL160F010.Location = New System.Drawing.Point(437, 230)
        Me.cmb461BRIVIVEL160F010.MaxLength = 1
        Me.cmb461BRIVIVEL160F010.Name = "cmb461BRIVIVEL160F010"
        Me.cmb461BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb461BRIVIVEL160F010.TabIndex = 30
        Me.cmb461BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl462BRIVIVEL160F010
        '
        Me.lbl462BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl462BRIVIVEL160F010.Location = New System.Drawing.Point(472, 233)
        Me.lbl462BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl462BRIVIVEL160F010.Name = "lbl462BRIVIVEL160F010"
        Me.lbl462BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl462BRIVIVEL160F010.TabIndex = 117
        Me.lbl462BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb459BRIVIVEL160F010
        '
        Me.cmb459BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb459BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb459BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb459BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb459BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb459BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb459BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb459BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb459BRIVIVEL160F010.LinkControl = "lbl460BRIVIVEL160F010"
        Me.cmb459BRIVIVEL160F010.Location = New System.Drawing.Point(370, 230)
        Me.cmb459BRIVIVEL160F010.MaxLength = 1
        Me.cmb459BRIVIVEL160F010.Name = "cmb459BRIVIVEL160F010"
        Me.cmb459BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb459BRIVIVEL160F010.TabIndex = 10
        Me.cmb459BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl460BRIVIVEL160F010
        '
        Me.lbl460BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl460BRIVIVEL160F010.Location = New System.Drawing.Point(405, 233)
        Me.lbl460BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl460BRIVIVEL160F010.Name = "lbl460BRIVIVEL160F010"
        Me.lbl460BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl460BRIVIVEL160F010.TabIndex = 115
        Me.lbl460BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb452BRIVIVEL160F010
        '
        Me.cmb452BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb452BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb452BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb452BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb452BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb452BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb452BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb452BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb452BRIVIVEL160F010.LinkControl = "lbl453BRIVIVEL160F010"
        Me.cmb452BRIVIVEL160F010.Location = New System.Drawing.Point(504, 207)
        Me.cmb452BRIVIVEL160F010.MaxLength = 1
        Me.cmb452BRIVIVEL160F010.Name = "cmb452BRIVIVEL160F010"
        Me.cmb452BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb452BRIVIVEL160F010.TabIndex = 49
        Me.cmb452BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl453BRIVIVEL160F010
        '
        Me.lbl453BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl453BRIVIVEL160F010.Location = New System.Drawing.Point(539, 210)
        Me.lbl453BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl453BRIVIVEL160F010.Name = "lbl453BRIVIVEL160F010"
        Me.lbl453BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl453BRIVIVEL160F010.TabIndex = 108
        Me.lbl453BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb450BRIVIVEL160F010
        '
        Me.cmb450BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb450BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb450BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb450BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb450BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb450BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb450BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb450BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb450BRIVIVEL160F010.LinkControl = "lbl451BRIVIVEL160F010"
        Me.cmb450BRIVIVEL160F010.Location = New System.Drawing.Point(437, 207)
        Me.cmb450BRIVIVEL160F010.MaxLength = 1
        Me.cmb450BRIVIVEL160F010.Name = "cmb450BRIVIVEL160F010"
        Me.cmb450BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb450BRIVIVEL160F010.TabIndex = 29
        Me.cmb450BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl451BRIVIVEL160F010
        '
        Me.lbl451BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl451BRIVIVEL160F010.Location = New System.Drawing.Point(472, 210)
        Me.lbl451BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl451BRIVIVEL160F010.Name = "lbl451BRIVIVEL160F010"
        Me.lbl451BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl451BRIVIVEL160F010.TabIndex = 106
        Me.lbl451BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb448BRIVIVEL160F010
        '
        Me.cmb448BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb448BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb448BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb448BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb448BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb448BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb448BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb448BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb448BRIVIVEL160F010.LinkControl = "lbl449BRIVIVEL160F010"
        Me.cmb448BRIVIVEL160F010.Location = New System.Drawing.Point(370, 207)
        Me.cmb448BRIVIVEL160F010.MaxLength = 1
        Me.cmb448BRIVIVEL160F010.Name = "cmb448BRIVIVEL160F010"
        Me.cmb448BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb448BRIVIVEL160F010.TabIndex = 9
        Me.cmb448BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl449BRIVIVEL160F010
        '
        Me.lbl449BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl449BRIVIVEL160F010.Location = New System.Drawing.Point(405, 210)
        Me.lbl449BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl449BRIVIVEL160F010.Name = "lbl449BRIVIVEL160F010"
        Me.lbl449BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl449BRIVIVEL160F010.TabIndex = 104
        Me.lbl449BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb441BRIVIVEL160F010
        '
        Me.cmb441BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb441BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb441BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb441BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb441BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb441BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb441BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb441BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb441BRIVIVEL160F010.LinkControl = "lbl442BRIVIVEL160F010"
        Me.cmb441BRIVIVEL160F010.Location = New System.Drawing.Point(504, 184)
        Me.cmb441BRIVIVEL160F010.MaxLength = 1
        Me.cmb441BRIVIVEL160F010.Name = "cmb441BRIVIVEL160F010"
        Me.cmb441BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb441BRIVIVEL160F010.TabIndex = 48
        Me.cmb441BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl442BRIVIVEL160F010
        '
        Me.lbl442BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl442BRIVIVEL160F010.Location = New System.Drawing.Point(539, 187)
        Me.lbl442BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl442BRIVIVEL160F010.Name = "lbl442BRIVIVEL160F010"
        Me.lbl442BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl442BRIVIVEL160F010.TabIndex = 97
        Me.lbl442BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb439BRIVIVEL160F010
        '
        Me.cmb439BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb439BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb439BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb439BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb439BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb439BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb439BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb439BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb439BRIVIVEL160F010.LinkControl = "lbl440BRIVIVEL160F010"
        Me.cmb439BRIVIVEL160F010.Location = New System.Drawing.Point(437, 184)
        Me.cmb439BRIVIVEL160F010.MaxLength = 1
        Me.cmb439BRIVIVEL160F010.Name = "cmb439BRIVIVEL160F010"
        Me.cmb439BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb439BRIVIVEL160F010.TabIndex = 28
        Me.cmb439BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl440BRIVIVEL160F010
        '
        Me.lbl440BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl440BRIVIVEL160F010.Location = New System.Drawing.Point(472, 187)
        Me.lbl440BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl440BRIVIVEL160F010.Name = "lbl440BRIVIVEL160F010"
        Me.lbl440BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl440BRIVIVEL160F010.TabIndex = 95
        Me.lbl440BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb437BRIVIVEL160F010
        '
        Me.cmb437BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb437BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb437BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb437BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb437BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb437BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb437BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb437BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb437BRIVIVEL160F010.LinkControl = "lbl438BRIVIVEL160F010"
        Me.cmb437BRIVIVEL160F010.Location = New System.Drawing.Point(370, 184)
        Me.cmb437BRIVIVEL160F010.MaxLength = 1
        Me.cmb437BRIVIVEL160F010.Name = "cmb437BRIVIVEL160F010"
        Me.cmb437BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb437BRIVIVEL160F010.TabIndex = 8
        Me.cmb437BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl438BRIVIVEL160F010
        '
        Me.lbl438BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl438BRIVIVEL160F010.Location = New System.Drawing.Point(405, 187)
        Me.lbl438BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl438BRIVIVEL160F010.Name = "lbl438BRIVIVEL160F010"
        Me.lbl438BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl438BRIVIVEL160F010.TabIndex = 93
        Me.lbl438BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb430BRIVIVEL160F010
        '
        Me.cmb430BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb430BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb430BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb430BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb430BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb430BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb430BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb430BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb430BRIVIVEL160F010.LinkControl = "lbl431BRIVIVEL160F010"
        Me.cmb430BRIVIVEL160F010.Location = New System.Drawing.Point(504, 161)
        Me.cmb430BRIVIVEL160F010.MaxLength = 1
        Me.cmb430BRIVIVEL160F010.Name = "cmb430BRIVIVEL160F010"
        Me.cmb430BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb430BRIVIVEL160F010.TabIndex = 47
        Me.cmb430BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl431BRIVIVEL160F010
        '
        Me.lbl431BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl431BRIVIVEL160F010.Location = New System.Drawing.Point(539, 164)
        Me.lbl431BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl431BRIVIVEL160F010.Name = "lbl431BRIVIVEL160F010"
        Me.lbl431BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl431BRIVIVEL160F010.TabIndex = 86
        Me.lbl431BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb428BRIVIVEL160F010
        '
        Me.cmb428BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb428BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb428BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb428BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb428BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb428BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb428BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb428BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb428BRIVIVEL160F010.LinkControl = "lbl429BRIVIVEL160F010"
        Me.cmb428BRIVIVEL160F010.Location = New System.Drawing.Point(437, 161)
        Me.cmb428BRIVIVEL160F010.MaxLength = 1
        Me.cmb428BRIVIVEL160F010.Name = "cmb428BRIVIVEL160F010"
        Me.cmb428BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb428BRIVIVEL160F010.TabIndex = 27
        Me.cmb428BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl429BRIVIVEL160F010
        '
        Me.lbl429BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl429BRIVIVEL160F010.Location = New System.Drawing.Point(472, 164)
        Me.lbl429BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl429BRIVIVEL160F010.Name = "lbl429BRIVIVEL160F010"
        Me.lbl429BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl429BRIVIVEL160F010.TabIndex = 84
        Me.lbl429BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb426BRIVIVEL160F010
        '
        Me.cmb426BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb426BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb426BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb426BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb426BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb426BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb426BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb426BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb426BRIVIVEL160F010.LinkControl = "lbl427BRIVIVEL160F010"
        Me.cmb426BRIVIVEL160F010.Location = New System.Drawing.Point(370, 161)
        Me.cmb426BRIVIVEL160F010.MaxLength = 1
        Me.cmb426BRIVIVEL160F010.Name = "cmb426BRIVIVEL160F010"
        Me.cmb426BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb426BRIVIVEL160F010.TabIndex = 7
        Me.cmb426BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl427BRIVIVEL160F010
        '
        Me.lbl427BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl427BRIVIVEL160F010.Location = New System.Drawing.Point(405, 164)
        Me.lbl427BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl427BRIVIVEL160F010.Name = "lbl427BRIVIVEL160F010"
        Me.lbl427BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl427BRIVIVEL160F010.TabIndex = 82
        Me.lbl427BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb419BRIVIVEL160F010
        '
        Me.cmb419BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb419BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb419BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb419BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb419BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb419BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb419BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb419BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb419BRIVIVEL160F010.LinkControl = "lbl420BRIVIVEL160F010"
        Me.cmb419BRIVIVEL160F010.Location = New System.Drawing.Point(504, 138)
        Me.cmb419BRIVIVEL160F010.MaxLength = 1
        Me.cmb419BRIVIVEL160F010.Name = "cmb419BRIVIVEL160F010"
        Me.cmb419BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb419BRIVIVEL160F010.TabIndex = 46
        Me.cmb419BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl420BRIVIVEL160F010
        '
        Me.lbl420BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl420BRIVIVEL160F010.Location = New System.Drawing.Point(539, 141)
        Me.lbl420BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl420BRIVIVEL160F010.Name = "lbl420BRIVIVEL160F010"
        Me.lbl420BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl420BRIVIVEL160F010.TabIndex = 75
        Me.lbl420BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb417BRIVIVEL160F010
        '
        Me.cmb417BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb417BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb417BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb417BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb417BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb417BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb417BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb417BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb417BRIVIVEL160F010.LinkControl = "lbl418BRIVIVEL160F010"
        Me.cmb417BRIVIVEL160F010.Location = New System.Drawing.Point(437, 138)
        Me.cmb417BRIVIVEL160F010.MaxLength = 1
        Me.cmb417BRIVIVEL160F010.Name = "cmb417BRIVIVEL160F010"
        Me.cmb417BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb417BRIVIVEL160F010.TabIndex = 26
        Me.cmb417BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl418BRIVIVEL160F010
        '
        Me.lbl418BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl418BRIVIVEL160F010.Location = New System.Drawing.Point(472, 141)
        Me.lbl418BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl418BRIVIVEL160F010.Name = "lbl418BRIVIVEL160F010"
        Me.lbl418BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl418BRIVIVEL160F010.TabIndex = 73
        Me.lbl418BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb415BRIVIVEL160F010
        '
        Me.cmb415BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb415BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb415BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb415BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb415BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb415BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb415BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb415BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb415BRIVIVEL160F010.LinkControl = "lbl416BRIVIVEL160F010"
        Me.cmb415BRIVIVEL160F010.Location = New System.Drawing.Point(370, 138)
        Me.cmb415BRIVIVEL160F010.MaxLength = 1
        Me.cmb415BRIVIVEL160F010.Name = "cmb415BRIVIVEL160F010"
        Me.cmb415BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb415BRIVIVEL160F010.TabIndex = 6
        Me.cmb415BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl416BRIVIVEL160F010
        '
        Me.lbl416BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl416BRIVIVEL160F010.Location = New System.Drawing.Point(405, 141)
        Me.lbl416BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl416BRIVIVEL160F010.Name = "lbl416BRIVIVEL160F010"
        Me.lbl416BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl416BRIVIVEL160F010.TabIndex = 71
        Me.lbl416BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb408BRIVIVEL160F010
        '
        Me.cmb408BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb408BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb408BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb408BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb408BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb408BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb408BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb408BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb408BRIVIVEL160F010.LinkControl = "lbl409BRIVIVEL160F010"
        Me.cmb408BRIVIVEL160F010.Location = New System.Drawing.Point(504, 115)
        Me.cmb408BRIVIVEL160F010.MaxLength = 1
        Me.cmb408BRIVIVEL160F010.Name = "cmb408BRIVIVEL160F010"
        Me.cmb408BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb408BRIVIVEL160F010.TabIndex = 45
        Me.cmb408BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl409BRIVIVEL160F010
        '
        Me.lbl409BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl409BRIVIVEL160F010.Location = New System.Drawing.Point(539, 118)
        Me.lbl409BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl409BRIVIVEL160F010.Name = "lbl409BRIVIVEL160F010"
        Me.lbl409BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl409BRIVIVEL160F010.TabIndex = 64
        Me.lbl409BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb406BRIVIVEL160F010
        '
        Me.cmb406BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb406BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb406BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb406BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb406BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb406BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb406BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb406BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb406BRIVIVEL160F010.LinkControl = "lbl407BRIVIVEL160F010"
        Me.cmb406BRIVIVEL160F010.Location = New System.Drawing.Point(437, 115)
        Me.cmb406BRIVIVEL160F010.MaxLength = 1
        Me.cmb406BRIVIVEL160F010.Name = "cmb406BRIVIVEL160F010"
        Me.cmb406BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb406BRIVIVEL160F010.TabIndex = 25
        Me.cmb406BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl407BRIVIVEL160F010
        '
        Me.lbl407BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl407BRIVIVEL160F010.Location = New System.Drawing.Point(472, 118)
        Me.lbl407BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl407BRIVIVEL160F010.Name = "lbl407BRIVIVEL160F010"
        Me.lbl407BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl407BRIVIVEL160F010.TabIndex = 62
        Me.lbl407BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb404BRIVIVEL160F010
        '
        Me.cmb404BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb404BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb404BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb404BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb404BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb404BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb404BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb404BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb404BRIVIVEL160F010.LinkControl = "lbl405BRIVIVEL160F010"
        Me.cmb404BRIVIVEL160F010.Location = New System.Drawing.Point(370, 115)
        Me.cmb404BRIVIVEL160F010.MaxLength = 1
        Me.cmb404BRIVIVEL160F010.Name = "cmb404BRIVIVEL160F010"
        Me.cmb404BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb404BRIVIVEL160F010.TabIndex = 5
        Me.cmb404BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl405BRIVIVEL160F010
        '
        Me.lbl405BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl405BRIVIVEL160F010.Location = New System.Drawing.Point(405, 118)
        Me.lbl405BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl405BRIVIVEL160F010.Name = "lbl405BRIVIVEL160F010"
        Me.lbl405BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl405BRIVIVEL160F010.TabIndex = 60
        Me.lbl405BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb397BRIVIVEL160F010
        '
        Me.cmb397BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb397BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb397BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb397BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb397BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb397BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb397BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb397BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb397BRIVIVEL160F010.LinkControl = "lbl398BRIVIVEL160F010"
        Me.cmb397BRIVIVEL160F010.Location = New System.Drawing.Point(504, 92)
        Me.cmb397BRIVIVEL160F010.MaxLength = 1
        Me.cmb397BRIVIVEL160F010.Name = "cmb397BRIVIVEL160F010"
        Me.cmb397BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb397BRIVIVEL160F010.TabIndex = 44
        Me.cmb397BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl398BRIVIVEL160F010
        '
        Me.lbl398BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl398BRIVIVEL160F010.Location = New System.Drawing.Point(539, 95)
        Me.lbl398BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl398BRIVIVEL160F010.Name = "lbl398BRIVIVEL160F010"
        Me.lbl398BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl398BRIVIVEL160F010.TabIndex = 53
        Me.lbl398BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb395BRIVIVEL160F010
        '
        Me.cmb395BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb395BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb395BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb395BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb395BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb395BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb395BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb395BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb395BRIVIVEL160F010.LinkControl = "lbl396BRIVIVEL160F010"
        Me.cmb395BRIVIVEL160F010.Location = New System.Drawing.Point(437, 92)
        Me.cmb395BRIVIVEL160F010.MaxLength = 1
        Me.cmb395BRIVIVEL160F010.Name = "cmb395BRIVIVEL160F010"
        Me.cmb395BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb395BRIVIVEL160F010.TabIndex = 24
        Me.cmb395BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl396BRIVIVEL160F010
        '
        Me.lbl396BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl396BRIVIVEL160F010.Location = New System.Drawing.Point(472, 95)
        Me.lbl396BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl396BRIVIVEL160F010.Name = "lbl396BRIVIVEL160F010"
        Me.lbl396BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl396BRIVIVEL160F010.TabIndex = 51
        Me.lbl396BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb393BRIVIVEL160F010
        '
        Me.cmb393BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb393BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb393BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb393BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb393BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb393BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb393BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb393BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb393BRIVIVEL160F010.LinkControl = "lbl394BRIVIVEL160F010"
        Me.cmb393BRIVIVEL160F010.Location = New System.Drawing.Point(370, 92)
        Me.cmb393BRIVIVEL160F010.MaxLength = 1
        Me.cmb393BRIVIVEL160F010.Name = "cmb393BRIVIVEL160F010"
        Me.cmb393BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb393BRIVIVEL160F010.TabIndex = 4
        Me.cmb393BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl394BRIVIVEL160F010
        '
        Me.lbl394BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl394BRIVIVEL160F010.Location = New System.Drawing.Point(405, 95)
        Me.lbl394BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl394BRIVIVEL160F010.Name = "lbl394BRIVIVEL160F010"
        Me.lbl394BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl394BRIVIVEL160F010.TabIndex = 49
        Me.lbl394BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb386BRIVIVEL160F010
        '
        Me.cmb386BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb386BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb386BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb386BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb386BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb386BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb386BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb386BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb386BRIVIVEL160F010.LinkControl = "lbl387BRIVIVEL160F010"
        Me.cmb386BRIVIVEL160F010.Location = New System.Drawing.Point(504, 69)
        Me.cmb386BRIVIVEL160F010.MaxLength = 1
        Me.cmb386BRIVIVEL160F010.Name = "cmb386BRIVIVEL160F010"
        Me.cmb386BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb386BRIVIVEL160F010.TabIndex = 43
        Me.cmb386BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl387BRIVIVEL160F010
        '
        Me.lbl387BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl387BRIVIVEL160F010.Location = New System.Drawing.Point(539, 72)
        Me.lbl387BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl387BRIVIVEL160F010.Name = "lbl387BRIVIVEL160F010"
        Me.lbl387BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl387BRIVIVEL160F010.TabIndex = 42
        Me.lbl387BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb384BRIVIVEL160F010
        '
        Me.cmb384BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb384BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb384BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb384BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb384BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb384BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb384BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb384BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb384BRIVIVEL160F010.LinkControl = "lbl385BRIVIVEL160F010"
        Me.cmb384BRIVIVEL160F010.Location = New System.Drawing.Point(437, 69)
        Me.cmb384BRIVIVEL160F010.MaxLength = 1
        Me.cmb384BRIVIVEL160F010.Name = "cmb384BRIVIVEL160F010"
        Me.cmb384BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb384BRIVIVEL160F010.TabIndex = 23
        Me.cmb384BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl385BRIVIVEL160F010
        '
        Me.lbl385BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl385BRIVIVEL160F010.Location = New System.Drawing.Point(472, 72)
        Me.lbl385BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl385BRIVIVEL160F010.Name = "lbl385BRIVIVEL160F010"
        Me.lbl385BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl385BRIVIVEL160F010.TabIndex = 40
        Me.lbl385BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb382BRIVIVEL160F010
        '
        Me.cmb382BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb382BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb382BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb382BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb382BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb382BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb382BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb382BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb382BRIVIVEL160F010.LinkControl = "lbl383BRIVIVEL160F010"
        Me.cmb382BRIVIVEL160F010.Location = New System.Drawing.Point(370, 69)
        Me.cmb382BRIVIVEL160F010.MaxLength = 1
        Me.cmb382BRIVIVEL160F010.Name = "cmb382BRIVIVEL160F010"
        Me.cmb382BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb382BRIVIVEL160F010.TabIndex = 3
        Me.cmb382BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl383BRIVIVEL160F010
        '
        Me.lbl383BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl383BRIVIVEL160F010.Location = New System.Drawing.Point(405, 72)
        Me.lbl383BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl383BRIVIVEL160F010.Name = "lbl383BRIVIVEL160F010"
        Me.lbl383BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl383BRIVIVEL160F010.TabIndex = 38
        Me.lbl383BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb375BRIVIVEL160F010
        '
        Me.cmb375BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb375BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb375BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb375BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb375BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb375BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb375BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb375BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb375BRIVIVEL160F010.LinkControl = "lbl376BRIVIVEL160F010"
        Me.cmb375BRIVIVEL160F010.Location = New System.Drawing.Point(504, 46)
        Me.cmb375BRIVIVEL160F010.MaxLength = 1
        Me.cmb375BRIVIVEL160F010.Name = "cmb375BRIVIVEL160F010"
        Me.cmb375BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb375BRIVIVEL160F010.TabIndex = 42
        Me.cmb375BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl376BRIVIVEL160F010
        '
        Me.lbl376BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl376BRIVIVEL160F010.Location = New System.Drawing.Point(539, 49)
        Me.lbl376BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl376BRIVIVEL160F010.Name = "lbl376BRIVIVEL160F010"
        Me.lbl376BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl376BRIVIVEL160F010.TabIndex = 31
        Me.lbl376BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

    End Sub

End Class
