Partial Class MSR010C070
    Inherits MSR.MSR000C030

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'cmb171MSR010C070
        '
        Me.cmb171MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb171MSR010C070.FormattingEnabled = True
        Me.cmb171MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb171MSR010C070.LinkControl = ""
        Me.cmb171MSR010C070.Location = New System.Drawing.Point(848, 89)
        Me.cmb171MSR010C070.MaxLength = 2
        Me.cmb171MSR010C070.Name = "cmb171MSR010C070"
        Me.cmb171MSR010C070.Size = New System.Drawing.Size(185, 23)
        Me.cmb171MSR010C070.TabIndex = 27
        Me.cmb171MSR010C070.ValueMember = "CNT_CD"
        '
        'cmb170MSR010C070
        '
        Me.cmb170MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb170MSR010C070.Comment = ""
        Me.cmb170MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb170MSR010C070.DisplayMemberEx = ""
        Me.cmb170MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb170MSR010C070.DropDownWidth = 241
        Me.cmb170MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb170MSR010C070.FormattingEnabled = True
        Me.cmb170MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb170MSR010C070.LinkControl = ""
        Me.cmb170MSR010C070.Location = New System.Drawing.Point(583, 89)
        Me.cmb170MSR010C070.MaxLength = 30
        Me.cmb170MSR010C070.Name = "cmb170MSR010C070"
        Me.cmb170MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb170MSR010C070.TabIndex = 26
        Me.cmb170MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk169MSR010C070
        '
        Me.chk169MSR010C070.Comment = ""
        Me.chk169MSR010C070.LinkControls = New String() {"cmb170MSR010C070", "cmb171MSR010C070"}
        Me.chk169MSR010C070.Location = New System.Drawing.Point(566, 91)
        Me.chk169MSR010C070.Name = "chk169MSR010C070"
        Me.chk169MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk169MSR010C070.TabIndex = 25
        Me.chk169MSR010C070.UseVisualStyleBackColor = True
        '
        'cmb168MSR010C070
        '
        Me.cmb168MSR010C070.ColWidths = New String() {"0", "0", "20"}
        Me.cmb168MSR010C070.Comment = ""
        Me.cmb168MSR010C070.DisplayMember = "CNT_NM"
        Me.cmb168MSR010C070.DisplayMemberEx = ""
        Me.cmb168MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb168MSR010C070.DropDownWidth = 164
        Me.cmb168MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb168MSR010C070.FormattingEnabled = True
        Me.cmb168MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb168MSR010C070.LinkControl = ""
        Me.cmb168MSR010C070.Location = New System.Drawing.Point(848, 62)
        Me.cmb168MSR010C070.MaxLength = 2
        Me.cmb168MSR010C070.Name = "cmb168MSR010C070"
        Me.cmb168MSR010C070.Size = New System.Drawing.Size(185, 23)
        Me.cmb168MSR010C070.TabIndex = 24
        Me.cmb168MSR010C070.ValueMember = "CNT_CD"
        '
        'cmb167MSR010C070
        '
        Me.cmb167MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb167MSR010C070.Comment = ""
        Me.cmb167MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb167MSR010C070.DisplayMemberEx = ""
        Me.cmb167MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb167MSR010C070.DropDownWidth = 241
        Me.cmb167MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb167MSR010C070.FormattingEnabled = True
        Me.cmb167MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb167MSR010C070.LinkControl = ""
        Me.cmb167MSR010C070.Location = New System.Drawing.Point(583, 62)
        Me.cmb167MSR010C070.MaxLength = 30
        Me.cmb167MSR010C070.Name = "cmb167MSR010C070"
        Me.cmb167MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb167MSR010C070.TabIndex = 23
        Me.cmb167MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk166MSR010C070
        '
        Me.chk166MSR010C070.Comment = ""
        Me.chk166MSR010C070.LinkControls = New String() {"cmb167MSR010C070", "cmb168MSR010C070"}
        Me.chk166MSR010C070.Location = New System.Drawing.Point(566, 64)
        Me.chk166MSR010C070.Name = "chk166MSR010C070"
        Me.chk166MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk166MSR010C070.TabIndex = 22
        Me.chk166MSR010C070.UseVisualStyleBackColor = True
        '
        'cmb165MSR010C070
        '
        Me.cmb165MSR010C070.ColWidths = New String() {"0", "0", "20"}
        Me.cmb165MSR010C070.Comment = ""
        Me.cmb165MSR010C070.DisplayMember = "CNT_NM"
        Me.cmb165MSR010C070.DisplayMemberEx = ""
        Me.cmb165MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb165MSR010C070.DropDownWidth = 164
        Me.cmb165MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb165MSR010C070.FormattingEnabled = True
        Me.cmb165MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb165MSR010C070.LinkControl = ""
        Me.cmb165MSR010C070.Location = New System.Drawing.Point(848, 35)
        Me.cmb165MSR010C070.MaxLength = 2
        Me.cmb165MSR010C070.Name = "cmb165MSR010C070"
        Me.cmb165MSR010C070.Size = New System.Drawing.Size(185, 23)
        Me.cmb165MSR010C070.TabIndex = 21
        Me.cmb165MSR010C070.ValueMember = "CNT_CD"
        '
        'cmb164MSR010C070
        '
        Me.cmb164MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb164MSR010C070.Comment = ""
        Me.cmb164MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb164MSR010C070.DisplayMemberEx = ""
        Me.cmb164MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb164MSR010C070.DropDownWidth = 241
        Me.cmb164MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb164MSR010C070.FormattingEnabled = True
        Me.cmb164MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb164MSR010C070.LinkControl = ""
        Me.cmb164MSR010C070.Location = New System.Drawing.Point(583, 35)
        Me.cmb164MSR010C070.MaxLength = 30
        Me.cmb164MSR010C070.Name = "cmb164MSR010C070"
        Me.cmb164MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb164MSR010C070.TabIndex = 20
        Me.cmb164MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk163MSR010C070
        '
        Me.chk163MSR010C070.Comment = ""
        Me.chk163MSR010C070.LinkControls = New String() {"cmb164MSR010C070", "cmb165MSR010C070"}
        Me.chk163MSR010C070.Location = New System.Drawing.Point(566, 37)
        Me.chk163MSR010C070.Name = "chk163MSR010C070"
        Me.chk163MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk163MSR010C070.TabIndex = 19
        Me.chk163MSR010C070.UseVisualStyleBackColor = True
        '
        'cmb162MSR010C070
        '
        Me.cmb162MSR010C070.ColWidths = New String() {"0", "0", "20"}
        Me.cmb162MSR010C070.Comment = ""
        Me.cmb162MSR010C070.DisplayMember = "CNT_NM"
        Me.cmb162MSR010C070.DisplayMemberEx = ""
        Me.cmb162MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb162MSR010C070.DropDownWidth = 164
        Me.cmb162MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb162MSR010C070.FormattingEnabled = True
        Me.cmb162MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb162MSR010C070.LinkControl = ""
        Me.cmb162MSR010C070.Location = New System.Drawing.Point(848, 8)
        Me.cmb162MSR010C070.MaxLength = 2
        Me.cmb162MSR010C070.Name = "cmb162MSR010C070"
        Me.cmb162MSR010C070.Size = New System.Drawing.Size(185, 23)
        Me.cmb162MSR010C070.TabIndex = 18
        Me.cmb162MSR010C070.ValueMember = "CNT_CD"
        '
        'cmb161MSR010C070
        '
        Me.cmb161MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb161MSR010C070.Comment = ""
        Me.cmb161MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb161MSR010C070.DisplayMemberEx = ""
        Me.cmb161MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb161MSR010C070.DropDownWidth = 241
        Me.cmb161MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb161MSR010C070.FormattingEnabled = True
        Me.cmb161MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb161MSR010C070.LinkControl = ""
        Me.cmb161MSR010C070.Location = New System.Drawing.Point(583, 8)
        Me.cmb161MSR010C070.MaxLength = 30
        Me.cmb161MSR010C070.Name = "cmb161MSR010C070"
        Me.cmb161MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb161MSR010C070.TabIndex = 17
        Me.cmb161MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk160MSR010C070
        '
        Me.chk160MSR010C070.Comment = ""
        Me.chk160MSR010C070.LinkControls = New String() {"cmb161MSR010C070", "cmb162MSR010C070"}
        Me.chk160MSR010C070.Location = New System.Drawing.Point(566, 10)
        Me.chk160MSR010C070.Name = "chk160MSR010C070"
        Me.chk160MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk160MSR010C070.TabIndex = 16
        Me.chk160MSR010C070.UseVisualStyleBackColor = True
        '
        'cmb159MSR010C070
        '
        Me.cmb159MSR010C070.ColWidths = New String() {"0", "0", "20"}
        Me.cmb159MSR010C070.Comment = ""
        Me.cmb159MSR010C070.DisplayMember = "CNT_NM"
        Me.cmb159MSR010C070.DisplayMemberEx = ""
        Me.cmb159MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb159MSR010C070.DropDownWidth = 164
        Me.cmb159MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb159MSR010C070.FormattingEnabled = True
        Me.cmb159MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb159MSR010C070.LinkControl = ""
        Me.cmb159MSR010C070.Location = New System.Drawing.Point(302, 116)
        Me.cmb159MSR010C070.MaxLength = 2
        Me.cmb159MSR010C070.Name = "cmb159MSR010C070"
        Me.cmb159MSR010C070.Size = New System.Drawing.Size(185, 23)
        Me.cmb159MSR010C070.TabIndex = 15
        Me.cmb159MSR010C070.ValueMember = "CNT_CD"
        '
        'cmb158MSR010C070
        '
        Me.cmb158MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb158MSR010C070.Comment = ""
        Me.cmb158MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb158MSR010C070.DisplayMemberEx = ""
        Me.cmb158MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb158MSR010C070.DropDownWidth = 241
        Me.cmb158MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb158MSR010C070.FormattingEnabled = True
        Me.cmb158MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb158MSR010C070.LinkControl = ""
        Me.cmb158MSR010C070.Location = New System.Drawing.Point(37, 116)
        Me.cmb158MSR010C070.MaxLength = 30
        Me.cmb158MSR010C070.Name = "cmb158MSR010C070"
        Me.cmb158MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb158MSR010C070.TabIndex = 14
        Me.cmb158MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk157MSR010C070
        '
        Me.chk157MSR010C070.Comment = ""
        Me.chk157MSR010C070.LinkControls = New String() {"cmb158MSR010C070", "cmb159MSR010C070"}
        Me.chk157MSR010C070.Location = New System.Drawing.Point(20, 118)
        Me.chk157MSR010C070.Name = "chk157MSR010C070"
        Me.chk157MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk157MSR010C070.TabIndex = 13
        Me.chk157MSR010C070.UseVisualStyleBackColor = True
        '
        'cmb156MSR010C070
        '
        Me.cmb156MSR010C070.ColWidths = New String() {"0", "0", "20"}
        Me.cmb156MSR010C070.Comment = ""
        Me.cmb156MSR010C070.DisplayMember = "CNT_NM"
        Me.cmb156MSR010C070.DisplayMemberEx = ""
        Me.cmb156MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb156MSR010C070.DropDownWidth = 164
        Me.cmb156MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb156MSR010C070.FormattingEnabled = True
        Me.cmb156MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb156MSR010C070.LinkControl = ""
        Me.cmb156MSR010C070.Location = New System.Drawing.Point(302, 89)
        Me.cmb156MSR010C070.MaxLength = 2
        Me.cmb156MSR010C070.Name = "cmb156MSR010C070"
        Me.cmb156MSR010C070.Size = New System.Drawing.Size(185, 23)
        Me.cmb156MSR010C070.TabIndex = 12
        Me.cmb156MSR010C070.ValueMember = "CNT_CD"
        '
        'cmb155MSR010C070
        '
        Me.cmb155MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb155MSR010C070.Comment = ""
        Me.cmb155MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb155MSR010C070.DisplayMemberEx = ""
        Me.cmb155MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb155MSR010C070.DropDownWidth = 241
        Me.cmb155MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb155MSR010C070.FormattingEnabled = True
        Me.cmb155MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb155MSR010C070.LinkControl = ""
        Me.cmb155MSR010C070.Location = New System.Drawing.Point(37, 89)
        Me.cmb155MSR010C070.MaxLength = 30
        Me.cmb155MSR010C070.Name = "cmb155MSR010C070"
        Me.cmb155MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb155MSR010C070.TabIndex = 11
        Me.cmb155MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk154MSR010C070
        '
        Me.chk154MSR010C070.Comment = ""
        Me.chk154MSR010C070.LinkControls = New String() {"cmb155MSR010C070", "cmb156MSR010C070"}
        Me.chk154MSR010C070.Location = New System.Drawing.Point(20, 91)
        Me.chk154MSR010C070.Name = "chk154MSR010C070"
        Me.chk154MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk154MSR010C070.TabIndex = 10
        Me.chk154MSR010C070.UseVisualStyleBackColor = True
        '
        'cmb153MSR010C070
        '
        Me.cmb153MSR010C070.ColWidths = New String() {"0", "0", "20"}
        Me.cmb153MSR010C070.Comment = ""
        Me.cmb153MSR010C070.DisplayMember = "CNT_NM"
        Me.cmb153MSR010C070.DisplayMemberEx = ""
        Me.cmb153MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb153MSR010C070.DropDownWidth = 164
        Me.cmb153MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb153MSR010C070.FormattingEnabled = True
        Me.cmb153MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb153MSR010C070.LinkControl = ""
        Me.cmb153MSR010C070.Location = New System.Drawing.Point(302, 62)
        Me.cmb153MSR010C070.MaxLength = 2
        Me.cmb153MSR010C070.Name = "cmb153MSR010C070"
        Me.cmb153MSR010C070.Size = New System.Drawing.Size(185, 23)
        Me.cmb153MSR010C070.TabIndex = 9
        Me.cmb153MSR010C070.ValueMember = "CNT_CD"
        '
        'cmb152MSR010C070
        '
        Me.cmb152MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb152MSR010C070.Comment = ""
        Me.cmb152MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb152MSR010C070.DisplayMemberEx = ""
        Me.cmb152MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb152MSR010C070.DropDownWidth = 241
        Me.cmb152MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb152MSR010C070.FormattingEnabled = True
        Me.cmb152MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb152MSR010C070.LinkControl = ""
        Me.cmb152MSR010C070.Location = New System.Drawing.Point(37, 62)
        Me.cmb152MSR010C070.MaxLength = 30
        Me.cmb152MSR010C070.Name = "cmb152MSR010C070"
        Me.cmb152MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb152MSR010C070.TabIndex = 8
        Me.cmb152MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk151MSR010C070
        '
        Me.chk151MSR010C070.Comment = ""
        Me.chk151MSR010C070.LinkControls = New String() {"cmb152MSR010C070", "cmb153MSR010C070"}
        Me.chk151MSR010C070.Location = New System.Drawing.Point(20, 64)
        Me.chk151MSR010C070.Name = "chk151MSR010C070"
        Me.chk151MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk151MSR010C070.TabIndex = 7
        Me.chk151MSR010C070.UseVisualStyleBackColor = True
        '
        'cmb150MSR010C070
        '
        Me.cmb150MSR010C070.ColWidths = New String() {"0", "0", "20"}
        Me.cmb150MSR010C070.Comment = ""
        Me.cmb150MSR010C070.DisplayMember = "CNT_NM"
        Me.cmb150MSR010C070.DisplayMemberEx = ""
        Me.cmb150MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb150MSR010C070.DropDownWidth = 164
        Me.cmb150MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb150MSR010C070.FormattingEnabled = True
        Me.cmb150MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb150MSR010C070.LinkControl = ""
        Me.cmb150MSR010C070.Location = New System.Drawing.Point(302, 35)
        Me.cmb150MSR010C070.MaxLength = 2
        Me.cmb150MSR010C070.Name = "cmb150MSR010C070"
        Me.cmb150MSR010C070.Size = New System.Drawing.Size(185, 23)
        Me.cmb150MSR010C070.TabIndex = 6
        Me.cmb150MSR010C070.ValueMember = "CNT_CD"
        '
        'cmb149MSR010C070
        '
        Me.cmb149MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb149MSR010C070.Comment = ""
        Me.cmb149MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb149MSR010C070.DisplayMemberEx = ""
        Me.cmb149MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb149MSR010C070.DropDownWidth = 241
        Me.cmb149MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb149MSR010C070.FormattingEnabled = True
        Me.cmb149MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb149MSR010C070.LinkControl = ""
        Me.cmb149MSR010C070.Location = New System.Drawing.Point(37, 35)
        Me.cmb149MSR010C070.MaxLength = 30
        Me.cmb149MSR010C070.Name = "cmb149MSR010C070"
        Me.cmb149MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb149MSR010C070.TabIndex = 5
        Me.cmb149MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk148MSR010C070
        '
        Me.chk148MSR010C070.Comment = ""
        Me.chk148MSR010C070.LinkControls = New String() {"cmb149MSR010C070", "cmb150MSR010C070"}
        Me.chk148MSR010C070.Location = New System.Drawing.Point(20, 37)
        Me.chk148MSR010C070.Name = "chk148MSR010C070"
        Me.chk148MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk148MSR010C070.TabIndex = 4
        Me.chk148MSR010C070.UseVisualStyleBackColor = True
        '
        'cmb147MSR010C070
        '
        Me.cmb147MSR010C070.ColWidths = New String() {"0", "0", "20"}
        Me.cmb147MSR010C070.Comment = ""
        Me.cmb147MSR010C070.DisplayMember = "CNT_NM"
        Me.cmb147MSR010C070.DisplayMemberEx = ""
        Me.cmb147MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb147MSR010C070.DropDownWidth = 164
        Me.cmb147MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb147MSR010C070.FormattingEnabled = True
        Me.cmb147MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb147MSR010C070.LinkControl = ""
        Me.cmb147MSR010C070.Location = New System.Drawing.Point(302, 8)
        Me.cmb147MSR010C070.MaxLength = 2
        Me.cmb147MSR010C070.Name = "cmb147MSR010C070"
        Me.cmb147MSR010C070.Size = New System.Drawing.Size(185, 23)
        Me.cmb147MSR010C070.TabIndex = 3
        Me.cmb147MSR010C070.ValueMember = "CNT_CD"
        '
        'cmb146MSR010C070
        '
        Me.cmb146MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb146MSR010C070.Comment = ""
        Me.cmb146MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb146MSR010C070.DisplayMemberEx = ""
        Me.cmb146MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb146MSR010C070.DropDownWidth = 241
        Me.cmb146MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb146MSR010C070.FormattingEnabled = True
        Me.cmb146MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb146MSR010C070.LinkControl = ""
        Me.cmb146MSR010C070.Location = New System.Drawing.Point(37, 8)
        Me.cmb146MSR010C070.MaxLength = 30
        Me.cmb146MSR010C070.Name = "cmb146MSR010C070"
        Me.cmb146MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb146MSR010C070.TabIndex = 2
        Me.cmb146MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk145MSR010C070
        '
        Me.chk145MSR010C070.Comment = ""
        Me.chk145MSR010C070.LinkControls = New String() {"cmb146MSR010C070", "cmb147MSR010C070"}
        Me.chk145MSR010C070.Location = New System.Drawing.Point(20, 10)
        Me.chk145MSR010C070.Name = "chk145MSR010C070"
        Me.chk145MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk145MSR010C070.TabIndex = 1
        Me.chk145MSR010C070.UseVisualStyleBackColor = True
        '
        'MSR010C070
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = "補足２"
        Me.Name = "MSR010C070"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C070.ResumeLayout(False)
        Me.tpg001MSR010C070.PerformLayout()
        Me.tpg042MSR010C070.ResumeLayout(False)
        Me.tpg042MSR010C070.PerformLayout()
        Me.tpg093MSR010C070.ResumeLayout(False)
        Me.tpg144MSR010C070.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
