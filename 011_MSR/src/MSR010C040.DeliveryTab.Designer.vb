Partial Class MSR010C040
    Inherits MSR.MSR000C030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.lbl092MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl092MSR010C040.TabIndex = 29
        Me.lbl092MSR010C040.Text = "～"
        Me.chk090MSR010C040.LinkControls = New String() {"txt091MSR010C040", "txt093MSR010C040"}
        Me.chk090MSR010C040.Location = New System.Drawing.Point(20, 226)
        Me.chk090MSR010C040.Name = "chk090MSR010C040"
        Me.chk090MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk090MSR010C040.TabIndex = 27
        Me.chk090MSR010C040.Text = "中分類"
        Me.chk090MSR010C040.UseVisualStyleBackColor = True
        '
        'lbl084MSR010C040
        '
        Me.lbl084MSR010C040.Location = New System.Drawing.Point(234, 174)
        Me.lbl084MSR010C040.Name = "lbl084MSR010C040"
        Me.lbl084MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl084MSR010C040.TabIndex = 21
        Me.lbl084MSR010C040.Text = "～"
        '
        'chk082MSR010C040
        '
        Me.chk082MSR010C040.LinkControls = New String() {"msk083MSR010C040", "msk085MSR010C040"}
        Me.chk082MSR010C040.Location = New System.Drawing.Point(20, 172)
        Me.chk082MSR010C040.Name = "chk082MSR010C040"
        Me.chk082MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk082MSR010C040.TabIndex = 19
        Me.chk082MSR010C040.Text = "管理番号"
        Me.chk082MSR010C040.UseVisualStyleBackColor = True
        '
        'chk079MSR010C040
        '
        Me.chk079MSR010C040.Comment = "管理記号"
        Me.chk079MSR010C040.LinkControls = New String() {"cmb080MSR010C040"}
        Me.chk079MSR010C040.Location = New System.Drawing.Point(20, 145)
        Me.chk079MSR010C040.Name = "chk079MSR010C040"
        Me.chk079MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk079MSR010C040.TabIndex = 16
        Me.chk079MSR010C040.Text = "管理記号"
        Me.chk079MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb080MSR010C040
        '
        Me.cmb080MSR010C040.ColWidths = New String() {"3", "16"}
        Me.cmb080MSR010C040.DisplayMember = "CD"
        Me.cmb080MSR010C040.DisplayMemberEx = "NM"
        Me.cmb080MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb080MSR010C040.DropDownWidth = 165
        Me.cmb080MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb080MSR010C040.FormattingEnabled = True
        Me.cmb080MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb080MSR010C040.LinkControl = "lbl081MSR010C040"
        Me.cmb080MSR010C040.Location = New System.Drawing.Point(160, 143)
        Me.cmb080MSR010C040.MaxLength = 3
        Me.cmb080MSR010C040.Name = "cmb080MSR010C040"
        Me.cmb080MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb080MSR010C040.TabIndex = 17
        Me.cmb080MSR010C040.ValueMember = "CD"
        '
        'lbl081MSR010C040
        '
        Me.lbl081MSR010C040.AutoEllipsis = True
        Me.lbl081MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl081MSR010C040.Location = New System.Drawing.Point(218, 144)
        Me.lbl081MSR010C040.Name = "lbl081MSR010C040"
        Me.lbl081MSR010C040.Size = New System.Drawing.Size(135, 20)
        Me.lbl081MSR010C040.TabIndex = 18
        Me.lbl081MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lik078MSR010C040
        '
        Me.lik078MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik078MSR010C040.LinkNextFocusControl = "txt077MSR010C040"
        Me.lik078MSR010C040.Location = New System.Drawing.Point(160, 112)
        Me.lik078MSR010C040.Margin = New System.Windows.Forms.Padding(4)
        Me.lik078MSR010C040.Name = "lik078MSR010C040"
        Me.lik078MSR010C040.Size = New System.Drawing.Size(195, 22)
        Me.lik078MSR010C040.TabIndex = 15
        '
        'txt077MSR010C040
        '
        Me.txt077MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt077MSR010C040.Location = New System.Drawing.Point(160, 89)
        Me.txt077MSR010C040.MaxLength = 80
        Me.txt077MSR010C040.Name = "txt077MSR010C040"
        Me.txt077MSR010C040.Size = New System.Drawing.Size(230, 22)
        Me.txt077MSR010C040.TabIndex = 14
        '
        'chk076MSR010C040
        '
        Me.chk076MSR010C040.Comment = "検査名"
        Me.chk076MSR010C040.LinkControls = New String() {"txt077MSR010C040", "lik078MSR010C040"}
        Me.chk076MSR010C040.Location = New System.Drawing.Point(20, 91)
        Me.chk076MSR010C040.Name = "chk076MSR010C040"
        Me.chk076MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk076MSR010C040.TabIndex = 13
        Me.chk076MSR010C040.Text = "検査名"
        Me.chk076MSR010C040.UseVisualStyleBackColor = True
        '
        'chk072MSR010C040
        '
        Me.chk072MSR010C040.LinkControls = New String() {"txt073MSR010C040", "txt075MSR010C040"}
        Me.chk072MSR010C040.Location = New System.Drawing.Point(20, 64)
        Me.chk072MSR010C040.Name = "chk072MSR010C040"
        Me.chk072MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk072MSR010C040.TabIndex = 9
        Me.chk072MSR010C040.Text = "点数表コード"
        Me.chk072MSR010C040.UseVisualStyleBackColor = True
        '
        'txt071MSR010C040
        '
        Me.txt071MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt071MSR010C040.Location = New System.Drawing.Point(244, 35)
        Me.txt071MSR010C040.MaxLength = 5
        Me.txt071MSR010C040.Name = "txt071MSR010C040"
        Me.txt071MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt071MSR010C040.TabIndex = 8
        '
        'txt069MSR010C040
        '
        Me.txt069MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt069MSR010C040.Location = New System.Drawing.Point(160, 35)
        Me.txt069MSR010C040.MaxLength = 5
        Me.txt069MSR010C040.Name = "txt069MSR010C040"
        Me.txt069MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt069MSR010C040.TabIndex = 6
        '
        'lbl070MSR010C040
        '
        Me.lbl070MSR010C040.Location = New System.Drawing.Point(218, 39)
        Me.lbl070MSR010C040.Name = "lbl070MSR010C040"
        Me.lbl070MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl070MSR010C040.TabIndex = 7
        Me.lbl070MSR010C040.Text = "～"
        '
        'chk068MSR010C040
        '
        Me.chk068MSR010C040.LinkControls = New String() {"txt069MSR010C040", "txt071MSR010C040"}
        Me.chk068MSR010C040.Location = New System.Drawing.Point(20, 37)
        Me.chk068MSR010C040.Name = "chk068MSR010C040"
        Me.chk068MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk068MSR010C040.TabIndex = 5
        Me.chk068MSR010C040.Text = "ＩＣＤ９ＣＭ"
        Me.chk068MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb067MSR010C040
        '
        Me.cmb067MSR010C040.ColWidths = New String() {"0", "4"}
        Me.cmb067MSR010C040.DisplayMember = "NOT_NM"
        Me.cmb067MSR010C040.DisplayMemberEx = "NOT_NM"
        Me.cmb067MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb067MSR010C040.DropDownWidth = 40
        Me.cmb067MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb067MSR010C040.FormattingEnabled = True
        Me.cmb067MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb067MSR010C040.Location = New System.Drawing.Point(392, 8)
        Me.cmb067MSR010C040.MaxLength = 3
        Me.cmb067MSR010C040.Name = "cmb067MSR010C040"
        Me.cmb067MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb067MSR010C040.TabIndex = 4
        Me.cmb067MSR010C040.ValueMember = "NOT_CD"
        '
        'chk064MSR010C040
        '
        Me.chk064MSR010C040.Comment = "検査区分コード"
        Me.chk064MSR010C040.LinkControls = New String() {"cmb065MSR010C040", "cmb067MSR010C040"}
        Me.chk064MSR010C040.Location = New System.Drawing.Point(20, 10)
        Me.chk064MSR010C040.Name = "chk064MSR010C040"
        Me.chk064MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk064MSR010C040.TabIndex = 1
        Me.chk064MSR010C040.Text = "検査区分"
        Me.chk064MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb065MSR010C040
        '
        Me.cmb065MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb065MSR010C040.DisplayMember = "TEST_DIV_CD"
        Me.cmb065MSR010C040.DisplayMemberEx = "TEST_DIV_NM"
        Me.cmb065MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb065MSR010C040.DropDownWidth = 188
        Me.cmb065MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb065MSR010C040.FormattingEnabled = True
        Me.cmb065MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb065MSR010C040.LinkControl = "lbl066MSR010C040"
        Me.cmb065MSR010C040.Location = New System.Drawing.Point(160, 8)
        Me.cmb065MSR010C040.MaxLength = 2
        Me.cmb065MSR010C040.Name = "cmb065MSR010C040"
        Me.cmb065MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb065MSR010C040.TabIndex = 2
        Me.cmb065MSR010C040.ValueMember = "TEST_DIV_CD"
        '
        'lbl066MSR010C040
        '
        Me.lbl066MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl066MSR010C040.Location = New System.Drawing.Point(218, 9)
        Me.lbl066MSR010C040.Name = "lbl066MSR010C040"
        Me.lbl066MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl066MSR010C040.TabIndex = 3
        Me.lbl066MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg125MSR010C040
        '
        Me.tpg125MSR010C040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg125MSR010C040.Controls.Add(Me.lbl149MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.dte192MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.dte190MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl191MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk189MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.dte188MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.dte186MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl187MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk185MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.dte184MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.dte182MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl183MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk181MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk179MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.cmb180MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk177MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.cmb178MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk175MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.cmb176MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk173MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.cmb174MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk171MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.cmb172MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk168MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.cmb169MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl170MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.num167MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl166MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.num165MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk164MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk161MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.cmb162MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl163MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk158MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.cmb159MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl160MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk155MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.cmb156MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl157MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk152MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.cmb153MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl154MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.txt151MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk150MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.num148MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl147MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.num146MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl145MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl144MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.num143MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl142MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.num141MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk140MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl139MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.num138MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl137MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.num136MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl135MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl134MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.num133MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl132MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.num131MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk130MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.dte129MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.dte127MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.lbl128MSR010C040)
        Me.tpg125MSR010C040.Controls.Add(Me.chk126MSR010C040)
        Me.tpg125MSR010C040.Location = New System.Drawing.Point(4, 25)
        Me.tpg125MSR010C040.Name = "tpg125MSR010C040"
        Me.tpg125MSR010C040.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg125MSR010C040.Size = New System.Drawing.Size(1132, 411)
        Me.tpg125MSR010C040.TabIndex = 5
        Me.tpg125MSR010C040.Text = "分娩"
        '
        'lbl149MSR010C040
        '
        Me.lbl149MSR010C040.Location = New System.Drawing.Point(491, 66)
        Me.lbl149MSR010C040.Name = "lbl149MSR010C040"
        Me.lbl149MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl149MSR010C040.TabIndex = 24
        Me.lbl149MSR010C040.Text = "日"
        '
        'dte192MSR010C040
        '
        Me.dte192MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte192MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte192MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte192MSR010C040.Location = New System.Drawing.Point(844, 332)
        Me.dte192MSR010C040.Name = "dte192MSR010C040"
        Me.dte192MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte192MSR010C040.TabIndex = 67
        '
        'dte190MSR010C040
        '
        Me.dte190MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte190MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte190MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte190MSR010C040.Location = New System.Drawing.Point(706, 332)
        Me.dte190MSR010C040.Name = "dte190MSR010C040"
        Me.dte190MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte190MSR010C040.TabIndex = 65
        Me.dte190MSR010C040.ToDateLinkControl = "dte192MSR010C040"
        '
        'lbl191MSR010C040
        '
        Me.lbl191MSR010C040.Location = New System.Drawing.Point(818, 337)
        Me.lbl191MSR010C040.Name = "lbl191MSR010C040"
        Me.lbl191MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl191MSR010C040.TabIndex = 66
        Me.lbl191MSR010C040.Text = "～"
        '
        'chk189MSR010C040
        '
        Me.chk189MSR010C040.Comment = "新規登録日"
        Me.chk189MSR010C040.LinkControls = New String() {"dte190MSR010C040", "dte192MSR010C040"}
        Me.chk189MSR010C040.Location = New System.Drawing.Point(566, 334)
        Me.chk189MSR010C040.Name = "chk189MSR010C040"
        Me.chk189MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk189MSR010C040.TabIndex = 64
        Me.chk189MSR010C040.Text = "新規登録日"
        Me.chk189MSR010C040.UseVisualStyleBackColor = True
        '
        'dte188MSR010C040
        '
        Me.dte188MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte188MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte188MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte188MSR010C040.Location = New System.Drawing.Point(844, 305)
        Me.dte188MSR010C040.Name = "dte188MSR010C040"
        Me.dte188MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte188MSR010C040.TabIndex = 63
        '
        'dte186MSR010C040
        '
        Me.dte186MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte186MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte186MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte186MSR010C040.Location = New System.Drawing.Point(706, 305)
        Me.dte186MSR010C040.Name = "dte186MSR010C040"
        Me.dte186MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte186MSR010C040.TabIndex = 61
        Me.dte186MSR010C040.ToDateLinkControl = "dte188MSR010C040"
        '
        'lbl187MSR010C040
        '
        Me.lbl187MSR010C040.Location = New System.Drawing.Point(818, 310)
        Me.lbl187MSR010C040.Name = "lbl187MSR010C040"
        Me.lbl187MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl187MSR010C040.TabIndex = 62
        Me.lbl187MSR010C040.Text = "～"
        '
        'chk185MSR010C040
        '
        Me.chk185MSR010C040.Comment = "データ取込日"
        Me.chk185MSR010C040.LinkControls = New String() {"dte186MSR010C040", "dte188MSR010C040"}
        Me.chk185MSR010C040.Location = New System.Drawing.Point(566, 307)
        Me.chk185MSR010C040.Name = "chk185MSR010C040"
        Me.chk185MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk185MSR010C040.TabIndex = 60
        Me.chk185MSR010C040.Text = "データ取込日"
        Me.chk185MSR010C040.UseVisualStyleBackColor = True
        '
        'dte184MSR010C040
        '
        Me.dte184MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte184MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte184MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte184MSR010C040.Location = New System.Drawing.Point(844, 278)
        Me.dte184MSR010C040.Name = "dte184MSR010C040"
        Me.dte184MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte184MSR010C040.TabIndex = 59
        '
        'dte182MSR010C040
        '
        Me.dte182MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte182MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte182MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte182MSR010C040.Location = New System.Drawing.Point(706, 278)
        Me.dte182MSR010C040.Name = "dte182MSR010C040"
        Me.dte182MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte182MSR010C040.TabIndex = 57
        Me.dte182MSR010C040.ToDateLinkControl = "dte184MSR010C040"
        '
        'lbl183MSR010C040
        '
        Me.lbl183MSR010C040.Location = New System.Drawing.Point(818, 283)
        Me.lbl183MSR010C040.Name = "lbl183MSR010C040"
        Me.lbl183MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl183MSR010C040.TabIndex = 58
        Me.lbl183MSR010C040.Text = "～"
        '
        'chk181MSR010C040
        '
        Me.chk181MSR010C040.Comment = "最終更新日"
        Me.chk181MSR010C040.LinkControls = New String() {"dte182MSR010C040", "dte184MSR010C040"}
        Me.chk181MSR010C040.Location = New System.Drawing.Point(566, 280)
        Me.chk181MSR010C040.Name = "chk181MSR010C040"
        Me.chk181MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk181MSR010C040.TabIndex = 56
        Me.chk181MSR010C040.Text = "最終更新日"
        Me.chk181MSR010C040.UseVisualStyleBackColor = True
        '
        'chk179MSR010C040
        '
        Me.chk179MSR010C040.Comment = "流産"
        Me.chk179MSR010C040.LinkControls = New String() {"cmb180MSR010C040"}
        Me.chk179MSR010C040.Location = New System.Drawing.Point(566, 145)
        Me.chk179MSR010C040.Name = "chk179MSR010C040"
        Me.chk179MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk179MSR010C040.TabIndex = 54
        Me.chk179MSR010C040.Text = "※チェック項目３"
        Me.chk179MSR010C040.UseVisualStyleBackColor = True
        Me.chk179MSR010C040.Visible = False
        '
        'cmb180MSR010C040
        '
        Me.cmb180MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb180MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb180MSR010C040.DisplayMemberEx = ""
        Me.cmb180MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb180MSR010C040.DropDownWidth = 55
        Me.cmb180MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb180MSR010C040.FormattingEnabled = True
        Me.cmb180MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb180MSR010C040.LinkControl = ""
        Me.cmb180MSR010C040.Location = New System.Drawing.Point(722, 143)
        Me.cmb180MSR010C040.MaxLength = 3
        Me.cmb180MSR010C040.Name = "cmb180MSR010C040"
        Me.cmb180MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb180MSR010C040.TabIndex = 55
        Me.cmb180MSR010C040.ValueMember = "CHK_CD"
        Me.cmb180MSR010C040.Visible = False
        '
        'chk177MSR010C040
        '
        Me.chk177MSR010C040.Comment = "流産"
        Me.chk177MSR010C040.LinkControls = New String() {"cmb178MSR010C040"}
        Me.chk177MSR010C040.Location = New System.Drawing.Point(566, 118)
        Me.chk177MSR010C040.Name = "chk177MSR010C040"
        Me.chk177MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk177MSR010C040.TabIndex = 52
        Me.chk177MSR010C040.Text = "※チェック項目２"
        Me.chk177MSR010C040.UseVisualStyleBackColor = True
        Me.chk177MSR010C040.Visible = False
        '
        'cmb178MSR010C040
        '
        Me.cmb178MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb178MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb178MSR010C040.DisplayMemberEx = ""
        Me.cmb178MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb178MSR010C040.DropDownWidth = 55
        Me.cmb178MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb178MSR010C040.FormattingEnabled = True
        Me.cmb178MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb178MSR010C040.LinkControl = ""
        Me.cmb178MSR010C040.Location = New System.Drawing.Point(722, 116)
        Me.cmb178MSR010C040.MaxLength = 3
        Me.cmb178MSR010C040.Name = "cmb178MSR010C040"
        Me.cmb178MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb178MSR010C040.TabIndex = 53
        Me.cmb178MSR010C040.ValueMember = "CHK_CD"
        Me.cmb178MSR010C040.Visible = False
        '
        'chk175MSR010C040
        '
        Me.chk175MSR010C040.Comment = "流産"
        Me.chk175MSR010C040.LinkControls = New String() {"cmb176MSR010C040"}
        Me.chk175MSR010C040.Location = New System.Drawing.Point(566, 91)
        Me.chk175MSR010C040.Name = "chk175MSR010C040"
        Me.chk175MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk175MSR010C040.TabIndex = 50
        Me.chk175MSR010C040.Text = "※チェック項目１"
        Me.chk175MSR010C040.UseVisualStyleBackColor = True
        Me.chk175MSR010C040.Visible = False
        '
        'cmb176MSR010C040
        '
        Me.cmb176MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb176MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb176MSR010C040.DisplayMemberEx = ""
        Me.cmb176MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb176MSR010C040.DropDownWidth = 55
        Me.cmb176MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb176MSR010C040.FormattingEnabled = True
        Me.cmb176MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb176MSR010C040.LinkControl = ""
        Me.cmb176MSR010C040.Location = New System.Drawing.Point(722, 89)
        Me.cmb176MSR010C040.MaxLength = 3
        Me.cmb176MSR010C040.Name = "cmb176MSR010C040"
        Me.cmb176MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb176MSR010C040.TabIndex = 51
        Me.cmb176MSR010C040.ValueMember = "CHK_CD"
        Me.cmb176MSR010C040.Visible = False
        '
        'chk173MSR010C040
        '
        Me.chk173MSR010C040.Comment = "流産"
        Me.chk173MSR010C040.LinkControls = New String() {"cmb174MSR010C040"}
        Me.chk173MSR010C040.Location = New System.Drawing.Point(566, 64)
        Me.chk173MSR010C040.Name = "chk173MSR010C040"
        Me.chk173MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk173MSR010C040.TabIndex = 48
        Me.chk173MSR010C040.Text = "流産"
        Me.chk173MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb174MSR010C040
        '
        Me.cmb174MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb174MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb174MSR010C040.DisplayMemberEx = ""
        Me.cmb174MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb174MSR010C040.DropDownWidth = 55
        Me.cmb174MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb174MSR010C040.FormattingEnabled = True
        Me.cmb174MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb174MSR010C040.LinkControl = ""
        Me.cmb174MSR010C040.Location = New System.Drawing.Point(722, 62)
        Me.cmb174MSR010C040.MaxLength = 3
        Me.cmb174MSR010C040.Name = "cmb174MSR010C040"
        Me.cmb174MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb174MSR010C040.TabIndex = 49
        Me.cmb174MSR010C040.ValueMember = "CHK_CD"
        '
        'chk171MSR010C040
        '
        Me.chk171MSR010C040.Comment = "早産"
        Me.chk171MSR010C040.LinkControls = New String() {"cmb172MSR010C040"}
        Me.chk171MSR010C040.Location = New System.Drawing.Point(566, 37)
        Me.chk171MSR010C040.Name = "chk171MSR010C040"
        Me.chk171MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk171MSR010C040.TabIndex = 46
        Me.chk171MSR010C040.Text = "早産"
        Me.chk171MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb172MSR010C040
        '
        Me.cmb172MSR010C040.ColWidths = New String() {"0", "6"}
        Me.cmb172MSR010C040.DisplayMember = "CHK_NM"
        Me.cmb172MSR010C040.DisplayMemberEx = ""
        Me.cmb172MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb172MSR010C040.DropDownWidth = 55
        Me.cmb172MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb172MSR010C040.FormattingEnabled = True
        Me.cmb172MSR010C040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb172MSR010C040.LinkControl = ""
        Me.cmb172MSR010C040.Location = New System.Drawing.Point(722, 35)
        Me.cmb172MSR010C040.MaxLength = 3
        Me.cmb172MSR010C040.Name = "cmb172MSR010C040"
        Me.cmb172MSR010C040.Size = New System.Drawing.Size(75, 23)
        Me.cmb172MSR010C040.TabIndex = 47
        Me.cmb172MSR010C040.ValueMember = "CHK_CD"
        '
        'chk168MSR010C040
        '
        Me.chk168MSR010C040.Comment = "帝王切開有無コード"
        Me.chk168MSR010C040.LinkControls = New String() {"cmb169MSR010C040"}
        Me.chk168MSR010C040.Location = New System.Drawing.Point(566, 10)
        Me.chk168MSR010C040.Name = "chk168MSR010C040"
        Me.chk168MSR010C040.Size = New System.Drawing.Size(154, 19)
        Me.chk168MSR010C040.TabIndex = 43
        Me.chk168MSR010C040.Text = "帝王切開"
        Me.chk168MSR010C040.UseVisualStyleBackColor = True
        '
        'cmb169MSR010C040
        '
        Me.cmb169MSR010C040.ColWidths = New String() {"1", "4"}
        Me.cmb169MSR010C040.DisplayMember = "CHK_CD"
        Me.cmb169MSR010C040.DisplayMemberEx = "CHK_NM"
        Me.cmb169MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb169MSR010C040.DropDownWidth = 111
        Me.cmb169MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb169MSR010C040.FormattingEnabled = True
        Me.cmb169MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb169MSR010C040.LinkControl = "lbl170MSR010C040"
        Me.cmb169MSR010C040.Location = New System.Drawing.Point(722, 8)
        Me.cmb169MSR010C040.MaxLength = 2
        Me.cmb169MSR010C040.Name = "cmb169MSR010C040"
        Me.cmb169MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb169MSR010C040.TabIndex = 44
        Me.cmb169MSR010C040.ValueMember = "CHK_CD"
        '
        'lbl170MSR010C040
        '
        Me.lbl170MSR010C040.AutoEllipsis = True
        Me.lbl170MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl170MSR010C040.Location = New System.Drawing.Point(780, 9)
        Me.lbl170MSR010C040.Name = "lbl170MSR010C040"
        Me.lbl170MSR010C040.Size = New System.Drawing.Size(55, 20)
        Me.lbl170MSR010C040.TabIndex = 45
        Me.lbl170MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num167MSR010C040
        '
        Me.num167MSR010C040.CommaFormat = True
        Me.num167MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num167MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num167MSR010C040.Location = New System.Drawing.Point(243, 224)
        Me.num167MSR010C040.Maximum = "99"
        Me.num167MSR010C040.MaxLength = 2
        Me.num167MSR010C040.Minimum = "0"
        Me.num167MSR010C040.Name = "num167MSR010C040"
        Me.num167MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num167MSR010C040.TabIndex = 42
        Me.num167MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl166MSR010C040
        '
        Me.lbl166MSR010C040.Location = New System.Drawing.Point(217, 228)
        Me.lbl166MSR010C040.Name = "lbl166MSR010C040"
        Me.lbl166MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl166MSR010C040.TabIndex = 41
        Me.lbl166MSR010C040.Text = "～"
        '
        'num165MSR010C040
        '
        Me.num165MSR010C040.CommaFormat = True
        Me.num165MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num165MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num165MSR010C040.Location = New System.Drawing.Point(160, 224)
        Me.num165MSR010C040.Maximum = "99"
        Me.num165MSR010C040.MaxLength = 2
        Me.num165MSR010C040.Minimum = "0"
        Me.num165MSR010C040.Name = "num165MSR010C040"
        Me.num165MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.num165MSR010C040.TabIndex = 40
        Me.num165MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk164MSR010C040
        '
        Me.chk164MSR010C040.Comment = "児数"
        Me.chk164MSR010C040.LinkControls = New String() {"num165MSR010C040", "num167MSR010C040"}
        Me.chk164MSR010C040.Location = New System.Drawing.Point(20, 226)
        Me.chk164MSR010C040.Name = "chk164MSR010C040"
        Me.chk164MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk164MSR010C040.TabIndex = 39
        Me.chk164MSR010C040.Text = "児数"
        Me.chk164MSR010C040.UseVisualStyleBackColor = True
        '
        'chk161MSR010C040
        '
        Me.chk161MSR010C040.Comment = "内容コード"
        Me.chk161MSR010C040.LinkControls = New String() {"cmb162MSR010C040"}
        Me.chk161MSR010C040.Location = New System.Drawing.Point(20, 199)
        Me.chk161MSR010C040.Name = "chk161MSR010C040"
        Me.chk161MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk161MSR010C040.TabIndex = 36
        Me.chk161MSR010C040.Text = "※分娩様式４－"
        Me.chk161MSR010C040.UseVisualStyleBackColor = True
        Me.chk161MSR010C040.Visible = False
        '
        'cmb162MSR010C040
        '
        Me.cmb162MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb162MSR010C040.DisplayMember = "CNT_CD"
        Me.cmb162MSR010C040.DisplayMemberEx = "CNT_NM"
        Me.cmb162MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb162MSR010C040.DropDownWidth = 188
        Me.cmb162MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb162MSR010C040.FormattingEnabled = True
        Me.cmb162MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb162MSR010C040.LinkControl = "lbl163MSR010C040"
        Me.cmb162MSR010C040.Location = New System.Drawing.Point(160, 197)
        Me.cmb162MSR010C040.MaxLength = 2
        Me.cmb162MSR010C040.Name = "cmb162MSR010C040"
        Me.cmb162MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb162MSR010C040.TabIndex = 37
        Me.cmb162MSR010C040.ValueMember = "CNT_CD"
        Me.cmb162MSR010C040.Visible = False
        '
        'lbl163MSR010C040
        '
        Me.lbl163MSR010C040.AutoEllipsis = True
        Me.lbl163MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl163MSR010C040.Location = New System.Drawing.Point(218, 198)
        Me.lbl163MSR010C040.Name = "lbl163MSR010C040"
        Me.lbl163MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl163MSR010C040.TabIndex = 38
        Me.lbl163MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl163MSR010C040.Visible = False
        '
        'chk158MSR010C040
        '
        Me.chk158MSR010C040.Comment = "内容コード"
        Me.chk158MSR010C040.LinkControls = New String() {"cmb159MSR010C040"}
        Me.chk158MSR010C040.Location = New System.Drawing.Point(20, 172)
        Me.chk158MSR010C040.Name = "chk158MSR010C040"
        Me.chk158MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk158MSR010C040.TabIndex = 33
        Me.chk158MSR010C040.Text = "※分娩様式３－"
        Me.chk158MSR010C040.UseVisualStyleBackColor = True
        Me.chk158MSR010C040.Visible = False
        '
        'cmb159MSR010C040
        '
        Me.cmb159MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb159MSR010C040.DisplayMember = "CNT_CD"
        Me.cmb159MSR010C040.DisplayMemberEx = "CNT_NM"
        Me.cmb159MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb159MSR010C040.DropDownWidth = 188
        Me.cmb159MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb159MSR010C040.FormattingEnabled = True
        Me.cmb159MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb159MSR010C040.LinkControl = "lbl160MSR010C040"
        Me.cmb159MSR010C040.Location = New System.Drawing.Point(160, 170)
        Me.cmb159MSR010C040.MaxLength = 2
        Me.cmb159MSR010C040.Name = "cmb159MSR010C040"
        Me.cmb159MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb159MSR010C040.TabIndex = 34
        Me.cmb159MSR010C040.ValueMember = "CNT_CD"
        Me.cmb159MSR010C040.Visible = False
        '
        'lbl160MSR010C040
        '
        Me.lbl160MSR010C040.AutoEllipsis = True
        Me.lbl160MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl160MSR010C040.Location = New System.Drawing.Point(218, 171)
        Me.lbl160MSR010C040.Name = "lbl160MSR010C040"
        Me.lbl160MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl160MSR010C040.TabIndex = 35
        Me.lbl160MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl160MSR010C040.Visible = False
        '
        'chk155MSR010C040
        '
        Me.chk155MSR010C040.Comment = "内容コード"
        Me.chk155MSR010C040.LinkControls = New String() {"cmb156MSR010C040"}
        Me.chk155MSR010C040.Location = New System.Drawing.Point(20, 145)
        Me.chk155MSR010C040.Name = "chk155MSR010C040"
        Me.chk155MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk155MSR010C040.TabIndex = 30
        Me.chk155MSR010C040.Text = "※分娩様式２－"
        Me.chk155MSR010C040.UseVisualStyleBackColor = True
        Me.chk155MSR010C040.Visible = False
        '
        'cmb156MSR010C040
        '
        Me.cmb156MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb156MSR010C040.DisplayMember = "CNT_CD"
        Me.cmb156MSR010C040.DisplayMemberEx = "CNT_NM"
        Me.cmb156MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb156MSR010C040.DropDownWidth = 188
        Me.cmb156MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb156MSR010C040.FormattingEnabled = True
        Me.cmb156MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb156MSR010C040.LinkControl = "lbl157MSR010C040"
    End Sub

End Class
