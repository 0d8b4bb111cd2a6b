Partial Public Class BRIVIVEL160F010
    Inherits BRIVIVEL000F010

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        '
        'cmb172BRIVIVEL160F010
        '
        Me.cmb172BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb172BRIVIVEL160F010.TabIndex = 47
        Me.cmb172BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl173BRIVIVEL160F010
        '
        Me.lbl173BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl173BRIVIVEL160F010.Location = New System.Drawing.Point(539, 163)
        Me.lbl173BRIVIVEL160F010.Name = "lbl173BRIVIVEL160F010"
        Me.lbl173BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl173BRIVIVEL160F010.TabIndex = 86
        Me.lbl173BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb170BRIVIVEL160F010
        '
        Me.cmb170BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb170BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb170BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb170BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb170BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb170BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb170BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb170BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb170BRIVIVEL160F010.LinkControl = "lbl171BRIVIVEL160F010"
        Me.cmb170BRIVIVEL160F010.Location = New System.Drawing.Point(437, 161)
        Me.cmb170BRIVIVEL160F010.MaxLength = 1
        Me.cmb170BRIVIVEL160F010.Name = "cmb170BRIVIVEL160F010"
        Me.cmb170BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb170BRIVIVEL160F010.TabIndex = 27
        Me.cmb170BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl171BRIVIVEL160F010
        '
        Me.lbl171BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl171BRIVIVEL160F010.Location = New System.Drawing.Point(472, 163)
        Me.lbl171BRIVIVEL160F010.Name = "lbl171BRIVIVEL160F010"
        Me.lbl171BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl171BRIVIVEL160F010.TabIndex = 84
        Me.lbl171BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb168BRIVIVEL160F010
        '
        Me.cmb168BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb168BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb168BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb168BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb168BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb168BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb168BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb168BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb168BRIVIVEL160F010.LinkControl = "lbl169BRIVIVEL160F010"
        Me.cmb168BRIVIVEL160F010.Location = New System.Drawing.Point(370, 161)
        Me.cmb168BRIVIVEL160F010.MaxLength = 1
        Me.cmb168BRIVIVEL160F010.Name = "cmb168BRIVIVEL160F010"
        Me.cmb168BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb168BRIVIVEL160F010.TabIndex = 7
        Me.cmb168BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl169BRIVIVEL160F010
        '
        Me.lbl169BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl169BRIVIVEL160F010.Location = New System.Drawing.Point(405, 164)
        Me.lbl169BRIVIVEL160F010.Name = "lbl169BRIVIVEL160F010"
        Me.lbl169BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl169BRIVIVEL160F010.TabIndex = 82
        Me.lbl169BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb161BRIVIVEL160F010
        '
        Me.cmb161BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb161BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb161BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb161BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb161BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb161BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb161BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb161BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb161BRIVIVEL160F010.LinkControl = "lbl162BRIVIVEL160F010"
        Me.cmb161BRIVIVEL160F010.Location = New System.Drawing.Point(504, 138)
        Me.cmb161BRIVIVEL160F010.MaxLength = 1
        Me.cmb161BRIVIVEL160F010.Name = "cmb161BRIVIVEL160F010"
        Me.cmb161BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb161BRIVIVEL160F010.TabIndex = 46
        Me.cmb161BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl162BRIVIVEL160F010
        '
        Me.lbl162BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl162BRIVIVEL160F010.Location = New System.Drawing.Point(539, 140)
        Me.lbl162BRIVIVEL160F010.Name = "lbl162BRIVIVEL160F010"
        Me.lbl162BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl162BRIVIVEL160F010.TabIndex = 75
        Me.lbl162BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb159BRIVIVEL160F010
        '
        Me.cmb159BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb159BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb159BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb159BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb159BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb159BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb159BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb159BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb159BRIVIVEL160F010.LinkControl = "lbl160BRIVIVEL160F010"
        Me.cmb159BRIVIVEL160F010.Location = New System.Drawing.Point(437, 138)
        Me.cmb159BRIVIVEL160F010.MaxLength = 1
        Me.cmb159BRIVIVEL160F010.Name = "cmb159BRIVIVEL160F010"
        Me.cmb159BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb159BRIVIVEL160F010.TabIndex = 26
        Me.cmb159BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl160BRIVIVEL160F010
        '
        Me.lbl160BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl160BRIVIVEL160F010.Location = New System.Drawing.Point(472, 140)
        Me.lbl160BRIVIVEL160F010.Name = "lbl160BRIVIVEL160F010"
        Me.lbl160BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl160BRIVIVEL160F010.TabIndex = 73
        Me.lbl160BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb157BRIVIVEL160F010
        '
        Me.cmb157BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb157BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb157BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb157BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb157BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb157BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb157BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb157BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb157BRIVIVEL160F010.LinkControl = "lbl158BRIVIVEL160F010"
        Me.cmb157BRIVIVEL160F010.Location = New System.Drawing.Point(370, 138)
        Me.cmb157BRIVIVEL160F010.MaxLength = 1
        Me.cmb157BRIVIVEL160F010.Name = "cmb157BRIVIVEL160F010"
        Me.cmb157BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb157BRIVIVEL160F010.TabIndex = 6
        Me.cmb157BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl158BRIVIVEL160F010
        '
        Me.lbl158BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl158BRIVIVEL160F010.Location = New System.Drawing.Point(405, 141)
        Me.lbl158BRIVIVEL160F010.Name = "lbl158BRIVIVEL160F010"
        Me.lbl158BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl158BRIVIVEL160F010.TabIndex = 71
        Me.lbl158BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb150BRIVIVEL160F010
        '
        Me.cmb150BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb150BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb150BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb150BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb150BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb150BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb150BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb150BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb150BRIVIVEL160F010.LinkControl = "lbl151BRIVIVEL160F010"
        Me.cmb150BRIVIVEL160F010.Location = New System.Drawing.Point(504, 115)
        Me.cmb150BRIVIVEL160F010.MaxLength = 1
        Me.cmb150BRIVIVEL160F010.Name = "cmb150BRIVIVEL160F010"
        Me.cmb150BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb150BRIVIVEL160F010.TabIndex = 45
        Me.cmb150BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl151BRIVIVEL160F010
        '
        Me.lbl151BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl151BRIVIVEL160F010.Location = New System.Drawing.Point(539, 117)
        Me.lbl151BRIVIVEL160F010.Name = "lbl151BRIVIVEL160F010"
        Me.lbl151BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl151BRIVIVEL160F010.TabIndex = 64
        Me.lbl151BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb148BRIVIVEL160F010
        '
        Me.cmb148BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb148BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb148BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb148BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb148BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb148BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb148BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb148BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb148BRIVIVEL160F010.LinkControl = "lbl149BRIVIVEL160F010"
        Me.cmb148BRIVIVEL160F010.Location = New System.Drawing.Point(437, 115)
        Me.cmb148BRIVIVEL160F010.MaxLength = 1
        Me.cmb148BRIVIVEL160F010.Name = "cmb148BRIVIVEL160F010"
        Me.cmb148BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb148BRIVIVEL160F010.TabIndex = 25
        Me.cmb148BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl149BRIVIVEL160F010
        '
        Me.lbl149BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl149BRIVIVEL160F010.Location = New System.Drawing.Point(472, 117)
        Me.lbl149BRIVIVEL160F010.Name = "lbl149BRIVIVEL160F010"
        Me.lbl149BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl149BRIVIVEL160F010.TabIndex = 62
        Me.lbl149BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb146BRIVIVEL160F010
        '
        Me.cmb146BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb146BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb146BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb146BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb146BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb146BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb146BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb146BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb146BRIVIVEL160F010.LinkControl = "lbl147BRIVIVEL160F010"
        Me.cmb146BRIVIVEL160F010.Location = New System.Drawing.Point(370, 115)
        Me.cmb146BRIVIVEL160F010.MaxLength = 1
        Me.cmb146BRIVIVEL160F010.Name = "cmb146BRIVIVEL160F010"
        Me.cmb146BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb146BRIVIVEL160F010.TabIndex = 5
        Me.cmb146BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl147BRIVIVEL160F010
        '
        Me.lbl147BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl147BRIVIVEL160F010.Location = New System.Drawing.Point(405, 118)
        Me.lbl147BRIVIVEL160F010.Name = "lbl147BRIVIVEL160F010"
        Me.lbl147BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl147BRIVIVEL160F010.TabIndex = 60
        Me.lbl147BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb139BRIVIVEL160F010
        '
        Me.cmb139BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb139BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb139BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb139BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb139BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb139BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb139BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb139BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb139BRIVIVEL160F010.LinkControl = "lbl140BRIVIVEL160F010"
        Me.cmb139BRIVIVEL160F010.Location = New System.Drawing.Point(504, 92)
        Me.cmb139BRIVIVEL160F010.MaxLength = 1
        Me.cmb139BRIVIVEL160F010.Name = "cmb139BRIVIVEL160F010"
        Me.cmb139BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb139BRIVIVEL160F010.TabIndex = 44
        Me.cmb139BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl140BRIVIVEL160F010
        '
        Me.lbl140BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl140BRIVIVEL160F010.Location = New System.Drawing.Point(539, 94)
        Me.lbl140BRIVIVEL160F010.Name = "lbl140BRIVIVEL160F010"
        Me.lbl140BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl140BRIVIVEL160F010.TabIndex = 53
        Me.lbl140BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb137BRIVIVEL160F010
        '
        Me.cmb137BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb137BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb137BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb137BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb137BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb137BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb137BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb137BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb137BRIVIVEL160F010.LinkControl = "lbl138BRIVIVEL160F010"
        Me.cmb137BRIVIVEL160F010.Location = New System.Drawing.Point(437, 92)
        Me.cmb137BRIVIVEL160F010.MaxLength = 1
        Me.cmb137BRIVIVEL160F010.Name = "cmb137BRIVIVEL160F010"
        Me.cmb137BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb137BRIVIVEL160F010.TabIndex = 24
        Me.cmb137BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl138BRIVIVEL160F010
        '
        Me.lbl138BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl138BRIVIVEL160F010.Location = New System.Drawing.Point(472, 94)
        Me.lbl138BRIVIVEL160F010.Name = "lbl138BRIVIVEL160F010"
        Me.lbl138BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl138BRIVIVEL160F010.TabIndex = 51
        Me.lbl138BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb135BRIVIVEL160F010
        '
        Me.cmb135BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb135BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb135BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb135BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb135BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb135BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb135BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb135BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb135BRIVIVEL160F010.LinkControl = "lbl136BRIVIVEL160F010"
        Me.cmb135BRIVIVEL160F010.Location = New System.Drawing.Point(370, 92)
        Me.cmb135BRIVIVEL160F010.MaxLength = 1
        Me.cmb135BRIVIVEL160F010.Name = "cmb135BRIVIVEL160F010"
        Me.cmb135BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb135BRIVIVEL160F010.TabIndex = 4
        Me.cmb135BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl136BRIVIVEL160F010
        '
        Me.lbl136BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl136BRIVIVEL160F010.Location = New System.Drawing.Point(405, 95)
        Me.lbl136BRIVIVEL160F010.Name = "lbl136BRIVIVEL160F010"
        Me.lbl136BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl136BRIVIVEL160F010.TabIndex = 49
        Me.lbl136BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb128BRIVIVEL160F010
        '
        Me.cmb128BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb128BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb128BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb128BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb128BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb128BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb128BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb128BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb128BRIVIVEL160F010.LinkControl = "lbl129BRIVIVEL160F010"
        Me.cmb128BRIVIVEL160F010.Location = New System.Drawing.Point(504, 69)
        Me.cmb128BRIVIVEL160F010.MaxLength = 1
        Me.cmb128BRIVIVEL160F010.Name = "cmb128BRIVIVEL160F010"
        Me.cmb128BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb128BRIVIVEL160F010.TabIndex = 43
        Me.cmb128BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl129BRIVIVEL160F010
        '
        Me.lbl129BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl129BRIVIVEL160F010.Location = New System.Drawing.Point(539, 71)
        Me.lbl129BRIVIVEL160F010.Name = "lbl129BRIVIVEL160F010"
        Me.lbl129BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl129BRIVIVEL160F010.TabIndex = 42
        Me.lbl129BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb126BRIVIVEL160F010
        '
        Me.cmb126BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb126BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb126BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb126BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb126BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb126BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb126BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb126BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb126BRIVIVEL160F010.LinkControl = "lbl127BRIVIVEL160F010"
        Me.cmb126BRIVIVEL160F010.Location = New System.Drawing.Point(437, 69)
        Me.cmb126BRIVIVEL160F010.MaxLength = 1
        Me.cmb126BRIVIVEL160F010.Name = "cmb126BRIVIVEL160F010"
        Me.cmb126BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb126BRIVIVEL160F010.TabIndex = 23
        Me.cmb126BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl127BRIVIVEL160F010
        '
        Me.lbl127BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl127BRIVIVEL160F010.Location = New System.Drawing.Point(472, 71)
        Me.lbl127BRIVIVEL160F010.Name = "lbl127BRIVIVEL160F010"
        Me.lbl127BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl127BRIVIVEL160F010.TabIndex = 40
        Me.lbl127BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb124BRIVIVEL160F010
        '
        Me.cmb124BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb124BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb124BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb124BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb124BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb124BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb124BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb124BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb124BRIVIVEL160F010.LinkControl = "lbl125BRIVIVEL160F010"
        Me.cmb124BRIVIVEL160F010.Location = New System.Drawing.Point(370, 69)
        Me.cmb124BRIVIVEL160F010.MaxLength = 1
        Me.cmb124BRIVIVEL160F010.Name = "cmb124BRIVIVEL160F010"
        Me.cmb124BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb124BRIVIVEL160F010.TabIndex = 3
        Me.cmb124BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl125BRIVIVEL160F010
        '
        Me.lbl125BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl125BRIVIVEL160F010.Location = New System.Drawing.Point(405, 72)
        Me.lbl125BRIVIVEL160F010.Name = "lbl125BRIVIVEL160F010"
        Me.lbl125BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl125BRIVIVEL160F010.TabIndex = 38
        Me.lbl125BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb117BRIVIVEL160F010
        '
        Me.cmb117BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb117BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb117BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb117BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb117BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb117BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb117BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb117BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb117BRIVIVEL160F010.LinkControl = "lbl118BRIVIVEL160F010"
        Me.cmb117BRIVIVEL160F010.Location = New System.Drawing.Point(504, 46)
        Me.cmb117BRIVIVEL160F010.MaxLength = 1
        Me.cmb117BRIVIVEL160F010.Name = "cmb117BRIVIVEL160F010"
        Me.cmb117BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb117BRIVIVEL160F010.TabIndex = 42
        Me.cmb117BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl118BRIVIVEL160F010
        '
        Me.lbl118BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl118BRIVIVEL160F010.Location = New System.Drawing.Point(539, 48)
        Me.lbl118BRIVIVEL160F010.Name = "lbl118BRIVIVEL160F010"
        Me.lbl118BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl118BRIVIVEL160F010.TabIndex = 31
        Me.lbl118BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb115BRIVIVEL160F010
        '
        Me.cmb115BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb115BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb115BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb115BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb115BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb115BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb115BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb115BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb115BRIVIVEL160F010.LinkControl = "lbl116BRIVIVEL160F010"
        Me.cmb115BRIVIVEL160F010.Location = New System.Drawing.Point(437, 46)
        Me.cmb115BRIVIVEL160F010.MaxLength = 1
        Me.cmb115BRIVIVEL160F010.Name = "cmb115BRIVIVEL160F010"
        Me.cmb115BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb115BRIVIVEL160F010.TabIndex = 22
        Me.cmb115BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl116BRIVIVEL160F010
        '
        Me.lbl116BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl116BRIVIVEL160F010.Location = New System.Drawing.Point(472, 48)
        Me.lbl116BRIVIVEL160F010.Name = "lbl116BRIVIVEL160F010"
        Me.lbl116BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl116BRIVIVEL160F010.TabIndex = 29
        Me.lbl116BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb113BRIVIVEL160F010
        '
        Me.cmb113BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb113BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb113BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb113BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb113BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb113BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb113BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb113BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb113BRIVIVEL160F010.LinkControl = "lbl114BRIVIVEL160F010"
        Me.cmb113BRIVIVEL160F010.Location = New System.Drawing.Point(370, 46)
        Me.cmb113BRIVIVEL160F010.MaxLength = 1
        Me.cmb113BRIVIVEL160F010.Name = "cmb113BRIVIVEL160F010"
        Me.cmb113BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb113BRIVIVEL160F010.TabIndex = 2
        Me.cmb113BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl114BRIVIVEL160F010
        '
        Me.lbl114BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl114BRIVIVEL160F010.Location = New System.Drawing.Point(405, 49)
        Me.lbl114BRIVIVEL160F010.Name = "lbl114BRIVIVEL160F010"
        Me.lbl114BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl114BRIVIVEL160F010.TabIndex = 27
        Me.lbl114BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb106BRIVIVEL160F010
        '
        Me.cmb106BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb106BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb106BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb106BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb106BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb106BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb106BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb106BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb106BRIVIVEL160F010.LinkControl = "lbl107BRIVIVEL160F010"
        Me.cmb106BRIVIVEL160F010.Location = New System.Drawing.Point(504, 23)
        Me.cmb106BRIVIVEL160F010.MaxLength = 1
        Me.cmb106BRIVIVEL160F010.Name = "cmb106BRIVIVEL160F010"
        Me.cmb106BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb106BRIVIVEL160F010.TabIndex = 41
        Me.cmb106BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl107BRIVIVEL160F010
        '
        Me.lbl107BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl107BRIVIVEL160F010.Location = New System.Drawing.Point(539, 26)
        Me.lbl107BRIVIVEL160F010.Name = "lbl107BRIVIVEL160F010"
        Me.lbl107BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl107BRIVIVEL160F010.TabIndex = 19
        Me.lbl107BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb104BRIVIVEL160F010
        '
        Me.cmb104BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb104BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb104BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb104BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb104BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb104BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb104BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb104BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb104BRIVIVEL160F010.LinkControl = "lbl105BRIVIVEL160F010"
        Me.cmb104BRIVIVEL160F010.Location = New System.Drawing.Point(437, 23)
        Me.cmb104BRIVIVEL160F010.MaxLength = 1
        Me.cmb104BRIVIVEL160F010.Name = "cmb104BRIVIVEL160F010"
        Me.cmb104BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb104BRIVIVEL160F010.TabIndex = 21
        Me.cmb104BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl105BRIVIVEL160F010
        '
        Me.lbl105BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl105BRIVIVEL160F010.Location = New System.Drawing.Point(472, 26)
        Me.lbl105BRIVIVEL160F010.Name = "lbl105BRIVIVEL160F010"
        Me.lbl105BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl105BRIVIVEL160F010.TabIndex = 17
        Me.lbl105BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb102BRIVIVEL160F010
        '
        Me.cmb102BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb102BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb102BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb102BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb102BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb102BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb102BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb102BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb102BRIVIVEL160F010.LinkControl = "lbl103BRIVIVEL160F010"
        Me.cmb102BRIVIVEL160F010.Location = New System.Drawing.Point(370, 23)
        Me.cmb102BRIVIVEL160F010.MaxLength = 1
        Me.cmb102BRIVIVEL160F010.Name = "cmb102BRIVIVEL160F010"
        Me.cmb102BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb102BRIVIVEL160F010.TabIndex = 1
        Me.cmb102BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl103BRIVIVEL160F010
        '
        Me.lbl103BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl103BRIVIVEL160F010.Location = New System.Drawing.Point(405, 26)
        Me.lbl103BRIVIVEL160F010.Name = "lbl103BRIVIVEL160F010"
        Me.lbl103BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl103BRIVIVEL160F010.TabIndex = 15
        Me.lbl103BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb095BRIVIVEL160F010
        '
        Me.cmb095BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb095BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb095BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb095BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb095BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb095BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb095BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb095BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb095BRIVIVEL160F010.LinkControl = "lbl096BRIVIVEL160F010"
        Me.cmb095BRIVIVEL160F010.Location = New System.Drawing.Point(504, 0)
        Me.cmb095BRIVIVEL160F010.MaxLength = 1
        Me.cmb095BRIVIVEL160F010.Name = "cmb095BRIVIVEL160F010"
        Me.cmb095BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb095BRIVIVEL160F010.TabIndex = 40
        Me.cmb095BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl096BRIVIVEL160F010
        '
        Me.lbl096BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl096BRIVIVEL160F010.Location = New System.Drawing.Point(539, 2)
        Me.lbl096BRIVIVEL160F010.Name = "lbl096BRIVIVEL160F010"
        Me.lbl096BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl096BRIVIVEL160F010.TabIndex = 8
        Me.lbl096BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb093BRIVIVEL160F010
        '
        Me.cmb093BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb093BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb093BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb093BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb093BRIVIVEL160F010.DropDownWidth = 57
        Me.cmb093BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb093BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb093BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb093BRIVIVEL160F010.LinkControl = "lbl094BRIVIVEL160F010"
        Me.cmb093BRIVIVEL160F010.Location = New System.Drawing.Point(437, 0)
        Me.cmb093BRIVIVEL160F010.MaxLength = 1
        Me.cmb093BRIVIVEL160F010.Name = "cmb093BRIVIVEL160F010"
        Me.cmb093BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb093BRIVIVEL160F010.TabIndex = C_CTL_COUNT
        Me.cmb093BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl094BRIVIVEL160F010
        '
        Me.lbl094BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl094BRIVIVEL160F010.Location = New System.Drawing.Point(472, 2)
        Me.lbl094BRIVIVEL160F010.Name = "lbl094BRIVIVEL160F010"
        Me.lbl094BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl094BRIVIVEL160F010.TabIndex = 6
        Me.lbl094BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb091BRIVIVEL160F010
        '
        Me.cmb091BRIVIVEL160F010.ColWidths = New String() {"1", "1"}
        Me.cmb091BRIVIVEL160F010.DisplayMember = "CHK_CD"
        Me.cmb091BRIVIVEL160F010.DisplayMemberEx = "CHK_NM"
        Me.cmb091BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb091BRIVIVEL160F010.DropDownWidth = 30
        Me.cmb091BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb091BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb091BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb091BRIVIVEL160F010.LinkControl = "lbl092BRIVIVEL160F010"
        Me.cmb091BRIVIVEL160F010.Location = New System.Drawing.Point(370, 0)
        Me.cmb091BRIVIVEL160F010.MaxLength = 1
        Me.cmb091BRIVIVEL160F010.Name = "cmb091BRIVIVEL160F010"
        Me.cmb091BRIVIVEL160F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb091BRIVIVEL160F010.TabIndex = 0
        Me.cmb091BRIVIVEL160F010.ValueMember = "CHK_CD"
        '
        'lbl092BRIVIVEL160F010
        '
        Me.lbl092BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl092BRIVIVEL160F010.Location = New System.Drawing.Point(405, 2)
        Me.lbl092BRIVIVEL160F010.Name = "lbl092BRIVIVEL160F010"
        Me.lbl092BRIVIVEL160F010.Size = New System.Drawing.Size(22, 19)
        Me.lbl092BRIVIVEL160F010.TabIndex = 4
        Me.lbl092BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl299BRIVIVEL160F010
        '
        Me.lbl299BRIVIVEL160F010.Location = New System.Drawing.Point(186, 442)
        Me.lbl299BRIVIVEL160F010.Name = "lbl299BRIVIVEL160F010"
        Me.lbl299BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl299BRIVIVEL160F010.TabIndex = 212
        Me.lbl299BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl288BRIVIVEL160F010
        '
        Me.lbl288BRIVIVEL160F010.Location = New System.Drawing.Point(186, 419)
        Me.lbl288BRIVIVEL160F010.Name = "lbl288BRIVIVEL160F010"
        Me.lbl288BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl288BRIVIVEL160F010.TabIndex = 201
        Me.lbl288BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl277BRIVIVEL160F010
        '
        Me.lbl277BRIVIVEL160F010.Location = New System.Drawing.Point(186, 396)
        Me.lbl277BRIVIVEL160F010.Name = "lbl277BRIVIVEL160F010"
        Me.lbl277BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl277BRIVIVEL160F010.TabIndex = 190
        Me.lbl277BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl266BRIVIVEL160F010
        '
        Me.lbl266BRIVIVEL160F010.Location = New System.Drawing.Point(186, 373)
        Me.lbl266BRIVIVEL160F010.Name = "lbl266BRIVIVEL160F010"
        Me.lbl266BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl266BRIVIVEL160F010.TabIndex = 179
        Me.lbl266BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl255BRIVIVEL160F010
        '
        Me.lbl255BRIVIVEL160F010.Location = New System.Drawing.Point(186, 350)
        Me.lbl255BRIVIVEL160F010.Name = "lbl255BRIVIVEL160F010"
        Me.lbl255BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl255BRIVIVEL160F010.TabIndex = 168
        Me.lbl255BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl244BRIVIVEL160F010
        '
        Me.lbl244BRIVIVEL160F010.Location = New System.Drawing.Point(186, 327)
        Me.lbl244BRIVIVEL160F010.Name = "lbl244BRIVIVEL160F010"
        Me.lbl244BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl244BRIVIVEL160F010.TabIndex = 157
        Me.lbl244BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl233BRIVIVEL160F010
        '
        Me.lbl233BRIVIVEL160F010.Location = New System.Drawing.Point(186, 304)
        Me.lbl233BRIVIVEL160F010.Name = "lbl233BRIVIVEL160F010"
        Me.lbl233BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl233BRIVIVEL160F010.TabIndex = 146
        Me.lbl233BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl222BRIVIVEL160F010
        '
        Me.lbl222BRIVIVEL160F010.Location = New System.Drawing.Point(186, 281)
        Me.lbl222BRIVIVEL160F010.Name = "lbl222BRIVIVEL160F010"
        Me.lbl222BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl222BRIVIVEL160F010.TabIndex = 135
        Me.lbl222BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl211BRIVIVEL160F010
        '
        Me.lbl211BRIVIVEL160F010.Location = New System.Drawing.Point(186, 258)
        Me.lbl211BRIVIVEL160F010.Name = "lbl211BRIVIVEL160F010"
        Me.lbl211BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl211BRIVIVEL160F010.TabIndex = 124
        Me.lbl211BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl200BRIVIVEL160F010
        '
        Me.lbl200BRIVIVEL160F010.Location = New System.Drawing.Point(186, 235)
        Me.lbl200BRIVIVEL160F010.Name = "lbl200BRIVIVEL160F010"
        Me.lbl200BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl200BRIVIVEL160F010.TabIndex = 113
        Me.lbl200BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl189BRIVIVEL160F010
        '
        Me.lbl189BRIVIVEL160F010.Location = New System.Drawing.Point(186, 212)
        Me.lbl189BRIVIVEL160F010.Name = "lbl189BRIVIVEL160F010"
        Me.lbl189BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl189BRIVIVEL160F010.TabIndex = 102
        Me.lbl189BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl178BRIVIVEL160F010
        '
        Me.lbl178BRIVIVEL160F010.Location = New System.Drawing.Point(186, 189)
        Me.lbl178BRIVIVEL160F010.Name = "lbl178BRIVIVEL160F010"
        Me.lbl178BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl178BRIVIVEL160F010.TabIndex = 91
        Me.lbl178BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl167BRIVIVEL160F010
        '
        Me.lbl167BRIVIVEL160F010.Location = New System.Drawing.Point(186, 166)
        Me.lbl167BRIVIVEL160F010.Name = "lbl167BRIVIVEL160F010"
        Me.lbl167BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl167BRIVIVEL160F010.TabIndex = 80
        Me.lbl167BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl156BRIVIVEL160F010
        '
        Me.lbl156BRIVIVEL160F010.Location = New System.Drawing.Point(186, 143)
        Me.lbl156BRIVIVEL160F010.Name = "lbl156BRIVIVEL160F010"
        Me.lbl156BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl156BRIVIVEL160F010.TabIndex = 69
        Me.lbl156BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl145BRIVIVEL160F010
        '
        Me.lbl145BRIVIVEL160F010.Location = New System.Drawing.Point(186, 120)
        Me.lbl145BRIVIVEL160F010.Name = "lbl145BRIVIVEL160F010"
        Me.lbl145BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl145BRIVIVEL160F010.TabIndex = 58
        Me.lbl145BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl134BRIVIVEL160F010
        '
        Me.lbl134BRIVIVEL160F010.Location = New System.Drawing.Point(186, 97)
        Me.lbl134BRIVIVEL160F010.Name = "lbl134BRIVIVEL160F010"
        Me.lbl134BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl134BRIVIVEL160F010.TabIndex = 47
        Me.lbl134BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl123BRIVIVEL160F010
        '
        Me.lbl123BRIVIVEL160F010.Location = New System.Drawing.Point(186, 74)
        Me.lbl123BRIVIVEL160F010.Name = "lbl123BRIVIVEL160F010"
        Me.lbl123BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl123BRIVIVEL160F010.TabIndex = 36
        Me.lbl123BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl112BRIVIVEL160F010
        '
        Me.lbl112BRIVIVEL160F010.Location = New System.Drawing.Point(186, 51)
        Me.lbl112BRIVIVEL160F010.Name = "lbl112BRIVIVEL160F010"
        Me.lbl112BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl112BRIVIVEL160F010.TabIndex = 25
        Me.lbl112BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl101BRIVIVEL160F010
        '
        Me.lbl101BRIVIVEL160F010.Location = New System.Drawing.Point(186, 28)
        Me.lbl101BRIVIVEL160F010.Name = "lbl101BRIVIVEL160F010"
        Me.lbl101BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl101BRIVIVEL160F010.TabIndex = 13
        Me.lbl101BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl298BRIVIVEL160F010
        '
        Me.lbl298BRIVIVEL160F010.Location = New System.Drawing.Point(3, 442)
        Me.lbl298BRIVIVEL160F010.Name = "lbl298BRIVIVEL160F010"
        Me.lbl298BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl298BRIVIVEL160F010.TabIndex = 211
        Me.lbl298BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl287BRIVIVEL160F010
        '
        Me.lbl287BRIVIVEL160F010.Location = New System.Drawing.Point(3, 419)
        Me.lbl287BRIVIVEL160F010.Name = "lbl287BRIVIVEL160F010"

    End Sub

End Class
