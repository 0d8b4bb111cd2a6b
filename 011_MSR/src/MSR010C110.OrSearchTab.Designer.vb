Partial Class MSR010C110
    Inherits MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'lbl036MSR010C110
        '
        Me.lbl036MSR010C110.Location = New System.Drawing.Point(20, 10)
        Me.lbl036MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl036MSR010C110.Name = "lbl036MSR010C110"
        Me.lbl036MSR010C110.Size = New System.Drawing.Size(190, 23)
        Me.lbl036MSR010C110.TabIndex = 1
        Me.lbl036MSR010C110.Text = "２．在院患者検索２"
        Me.lbl036MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg050MSR010C110
        '
        Me.tpg050MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.tpg050MSR010C110.Controls.Add(Me.lbl051MSR010C110)
        Me.tpg050MSR010C110.Controls.Add(Me.pnl052MSR010C110)
        Me.tpg050MSR010C110.Location = New System.Drawing.Point(25, 4)
        Me.tpg050MSR010C110.Name = "tpg050MSR010C110"
        Me.tpg050MSR010C110.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg050MSR010C110.Size = New System.Drawing.Size(1111, 432)
        Me.tpg050MSR010C110.TabIndex = 2
        Me.tpg050MSR010C110.Text = "３"
        '
        'lbl051MSR010C110
        '
        Me.lbl051MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl051MSR010C110.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl051MSR010C110.Location = New System.Drawing.Point(20, 10)
        Me.lbl051MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl051MSR010C110.Name = "lbl051MSR010C110"
        Me.lbl051MSR010C110.Size = New System.Drawing.Size(140, 23)
        Me.lbl051MSR010C110.TabIndex = 1
        Me.lbl051MSR010C110.Text = "３．ＯＲ検索"
        Me.lbl051MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl052MSR010C110
        '
        Me.pnl052MSR010C110.Controls.Add(Me.cmb157MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb155MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl156MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl154MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb152MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl153MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl151MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb149MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl150MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.chk148MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb147MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb145MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl146MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl144MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb142MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl143MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl141MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb139MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl140MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.chk138MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb137MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb135MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl136MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl134MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb132MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl133MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl131MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb129MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl130MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.chk128MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb127MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb125MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl126MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl124MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb122MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl123MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl121MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb119MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl120MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.chk118MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb117MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb115MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl116MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.chk114MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb113MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb111MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl112MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl110MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb108MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl109MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl107MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb105MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl106MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.chk104MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb103MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb084MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.txt102MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.txt100MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl101MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.txt096MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.txt094MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl095MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.txt090MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.txt088MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl089MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb098MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl099MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl097MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb092MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl093MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl091MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb086MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl087MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.chk085MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb082MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl083MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl081MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb079MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl080MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl078MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.cmb076MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl077MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.chk075MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl074MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.num073MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl072MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.num071MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl070MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl069MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.num068MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl067MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.num066MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.chk065MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl064MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.num063MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl062MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.num061MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl060MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl059MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.num058MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.lbl057MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.num056MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.chk055MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.rdo054MSR010C110)
        Me.pnl052MSR010C110.Controls.Add(Me.rdo053MSR010C110)
        Me.pnl052MSR010C110.Location = New System.Drawing.Point(70, 51)
        Me.pnl052MSR010C110.Name = "pnl052MSR010C110"
        Me.pnl052MSR010C110.Size = New System.Drawing.Size(956, 355)
        Me.pnl052MSR010C110.TabIndex = 2
        '
        'cmb157MSR010C110
        '
        Me.cmb157MSR010C110.ColWidths = New String() {"0", "4"}
        Me.cmb157MSR010C110.DisplayMember = "NOT_NM"
        Me.cmb157MSR010C110.DisplayMemberEx = "NOT_NM"
        Me.cmb157MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb157MSR010C110.DropDownWidth = 48
        Me.cmb157MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb157MSR010C110.FormattingEnabled = True
        Me.cmb157MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb157MSR010C110.Location = New System.Drawing.Point(876, 326)
        Me.cmb157MSR010C110.MaxLength = 3
        Me.cmb157MSR010C110.Name = "cmb157MSR010C110"
        Me.cmb157MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb157MSR010C110.TabIndex = 107
        Me.cmb157MSR010C110.ValueMember = "NOT_CD"
        '
        'cmb155MSR010C110
        '
        Me.cmb155MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb155MSR010C110.DisplayMember = "MNGSTATUS_CD"
        Me.cmb155MSR010C110.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb155MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb155MSR010C110.DropDownWidth = 37
        Me.cmb155MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb155MSR010C110.FormattingEnabled = True
        Me.cmb155MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb155MSR010C110.LinkControl = "lbl156MSR010C110"
        Me.cmb155MSR010C110.Location = New System.Drawing.Point(643, 326)
        Me.cmb155MSR010C110.MaxLength = 2
        Me.cmb155MSR010C110.Name = "cmb155MSR010C110"
        Me.cmb155MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb155MSR010C110.TabIndex = 105
        Me.cmb155MSR010C110.ValueMember = "MNGSTATUS_CD"
        '
        'lbl156MSR010C110
        '
        Me.lbl156MSR010C110.AutoEllipsis = True
        Me.lbl156MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl156MSR010C110.Location = New System.Drawing.Point(701, 327)
        Me.lbl156MSR010C110.Name = "lbl156MSR010C110"
        Me.lbl156MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl156MSR010C110.TabIndex = 106
        Me.lbl156MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl154MSR010C110
        '
        Me.lbl154MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl154MSR010C110.Location = New System.Drawing.Point(618, 326)
        Me.lbl154MSR010C110.Name = "lbl154MSR010C110"
        Me.lbl154MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl154MSR010C110.TabIndex = 104
        Me.lbl154MSR010C110.Text = "or"
        Me.lbl154MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb152MSR010C110
        '
        Me.cmb152MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb152MSR010C110.DisplayMember = "MNGSTATUS_CD"
        Me.cmb152MSR010C110.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb152MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb152MSR010C110.DropDownWidth = 37
        Me.cmb152MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb152MSR010C110.FormattingEnabled = True
        Me.cmb152MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb152MSR010C110.LinkControl = "lbl153MSR010C110"
        Me.cmb152MSR010C110.Location = New System.Drawing.Point(388, 326)
        Me.cmb152MSR010C110.MaxLength = 2
        Me.cmb152MSR010C110.Name = "cmb152MSR010C110"
        Me.cmb152MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb152MSR010C110.TabIndex = 102
        Me.cmb152MSR010C110.ValueMember = "MNGSTATUS_CD"
        '
        'lbl153MSR010C110
        '
        Me.lbl153MSR010C110.AutoEllipsis = True
        Me.lbl153MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl153MSR010C110.Location = New System.Drawing.Point(446, 327)
        Me.lbl153MSR010C110.Name = "lbl153MSR010C110"
        Me.lbl153MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl153MSR010C110.TabIndex = 103
        Me.lbl153MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl151MSR010C110
        '
        Me.lbl151MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl151MSR010C110.Location = New System.Drawing.Point(365, 326)
        Me.lbl151MSR010C110.Name = "lbl151MSR010C110"
        Me.lbl151MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl151MSR010C110.TabIndex = 101
        Me.lbl151MSR010C110.Text = "or"
        Me.lbl151MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb149MSR010C110
        '
        Me.cmb149MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb149MSR010C110.DisplayMember = "MNGSTATUS_CD"
        Me.cmb149MSR010C110.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb149MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb149MSR010C110.DropDownWidth = 37
        Me.cmb149MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb149MSR010C110.FormattingEnabled = True
        Me.cmb149MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb149MSR010C110.LinkControl = "lbl150MSR010C110"
        Me.cmb149MSR010C110.Location = New System.Drawing.Point(135, 326)
        Me.cmb149MSR010C110.MaxLength = 2
        Me.cmb149MSR010C110.Name = "cmb149MSR010C110"
        Me.cmb149MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb149MSR010C110.TabIndex = 99
        Me.cmb149MSR010C110.ValueMember = "MNGSTATUS_CD"
        '
        'lbl150MSR010C110
        '
        Me.lbl150MSR010C110.AutoEllipsis = True
        Me.lbl150MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl150MSR010C110.Location = New System.Drawing.Point(193, 327)
        Me.lbl150MSR010C110.Name = "lbl150MSR010C110"
        Me.lbl150MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl150MSR010C110.TabIndex = 100
        Me.lbl150MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk148MSR010C110
        '
        Me.chk148MSR010C110.LinkControls = New String() {"cmb149MSR010C110", "cmb152MSR010C110", "cmb155MSR010C110", "cmb157MSR010C110"}
        Me.chk148MSR010C110.Location = New System.Drawing.Point(5, 328)
        Me.chk148MSR010C110.Name = "chk148MSR010C110"
        Me.chk148MSR010C110.Size = New System.Drawing.Size(130, 19)
        Me.chk148MSR010C110.TabIndex = 98
        Me.chk148MSR010C110.Text = "サマリ管理"
        Me.chk148MSR010C110.UseVisualStyleBackColor = True
        '
        'cmb147MSR010C110
        '
        Me.cmb147MSR010C110.ColWidths = New String() {"0", "4"}
        Me.cmb147MSR010C110.DisplayMember = "NOT_NM"
        Me.cmb147MSR010C110.DisplayMemberEx = "NOT_NM"
        Me.cmb147MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb147MSR010C110.DropDownWidth = 48
        Me.cmb147MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb147MSR010C110.FormattingEnabled = True
        Me.cmb147MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb147MSR010C110.Location = New System.Drawing.Point(876, 296)
        Me.cmb147MSR010C110.MaxLength = 3
        Me.cmb147MSR010C110.Name = "cmb147MSR010C110"
        Me.cmb147MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb147MSR010C110.TabIndex = 97
        Me.cmb147MSR010C110.ValueMember = "NOT_CD"
        '
        'cmb145MSR010C110
        '
        Me.cmb145MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb145MSR010C110.DisplayMember = "MNGSTATUS_CD"
        Me.cmb145MSR010C110.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb145MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb145MSR010C110.DropDownWidth = 37
        Me.cmb145MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb145MSR010C110.FormattingEnabled = True
        Me.cmb145MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb145MSR010C110.LinkControl = "lbl146MSR010C110"
        Me.cmb145MSR010C110.Location = New System.Drawing.Point(643, 296)
        Me.cmb145MSR010C110.MaxLength = 2
        Me.cmb145MSR010C110.Name = "cmb145MSR010C110"
        Me.cmb145MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb145MSR010C110.TabIndex = 95
        Me.cmb145MSR010C110.ValueMember = "MNGSTATUS_CD"
        '
        'lbl146MSR010C110
        '
        Me.lbl146MSR010C110.AutoEllipsis = True
        Me.lbl146MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl146MSR010C110.Location = New System.Drawing.Point(701, 297)
        Me.lbl146MSR010C110.Name = "lbl146MSR010C110"
        Me.lbl146MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl146MSR010C110.TabIndex = 96
        Me.lbl146MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl144MSR010C110
        '
        Me.lbl144MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl144MSR010C110.Location = New System.Drawing.Point(618, 296)
        Me.lbl144MSR010C110.Name = "lbl144MSR010C110"
        Me.lbl144MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl144MSR010C110.TabIndex = 94
        Me.lbl144MSR010C110.Text = "or"
        Me.lbl144MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb142MSR010C110
        '
        Me.cmb142MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb142MSR010C110.DisplayMember = "MNGSTATUS_CD"
        Me.cmb142MSR010C110.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb142MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb142MSR010C110.DropDownWidth = 37
        Me.cmb142MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb142MSR010C110.FormattingEnabled = True
        Me.cmb142MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb142MSR010C110.LinkControl = "lbl143MSR010C110"
        Me.cmb142MSR010C110.Location = New System.Drawing.Point(388, 296)
        Me.cmb142MSR010C110.MaxLength = 2
        Me.cmb142MSR010C110.Name = "cmb142MSR010C110"
        Me.cmb142MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb142MSR010C110.TabIndex = 92
        Me.cmb142MSR010C110.ValueMember = "MNGSTATUS_CD"
        '
        'lbl143MSR010C110
        '
        Me.lbl143MSR010C110.AutoEllipsis = True
        Me.lbl143MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl143MSR010C110.Location = New System.Drawing.Point(446, 297)
        Me.lbl143MSR010C110.Name = "lbl143MSR010C110"
        Me.lbl143MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl143MSR010C110.TabIndex = 93
        Me.lbl143MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl141MSR010C110
        '
        Me.lbl141MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl141MSR010C110.Location = New System.Drawing.Point(365, 296)
        Me.lbl141MSR010C110.Name = "lbl141MSR010C110"
        Me.lbl141MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl141MSR010C110.TabIndex = 91
        Me.lbl141MSR010C110.Text = "or"
        Me.lbl141MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb139MSR010C110
        '
        Me.cmb139MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb139MSR010C110.DisplayMember = "MNGSTATUS_CD"
        Me.cmb139MSR010C110.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb139MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb139MSR010C110.DropDownWidth = 37
        Me.cmb139MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb139MSR010C110.FormattingEnabled = True
        Me.cmb139MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb139MSR010C110.LinkControl = "lbl140MSR010C110"
        Me.cmb139MSR010C110.Location = New System.Drawing.Point(135, 296)
        Me.cmb139MSR010C110.MaxLength = 2
        Me.cmb139MSR010C110.Name = "cmb139MSR010C110"
        Me.cmb139MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb139MSR010C110.TabIndex = 89
        Me.cmb139MSR010C110.ValueMember = "MNGSTATUS_CD"
        '
        'lbl140MSR010C110
        '
        Me.lbl140MSR010C110.AutoEllipsis = True
        Me.lbl140MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl140MSR010C110.Location = New System.Drawing.Point(193, 297)
        Me.lbl140MSR010C110.Name = "lbl140MSR010C110"
        Me.lbl140MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl140MSR010C110.TabIndex = 90
        Me.lbl140MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk138MSR010C110
        '
        Me.chk138MSR010C110.LinkControls = New String() {"cmb139MSR010C110", "cmb142MSR010C110", "cmb145MSR010C110", "cmb147MSR010C110"}
        Me.chk138MSR010C110.Location = New System.Drawing.Point(5, 298)
        Me.chk138MSR010C110.Name = "chk138MSR010C110"
        Me.chk138MSR010C110.Size = New System.Drawing.Size(130, 19)
        Me.chk138MSR010C110.TabIndex = 88
        Me.chk138MSR010C110.Text = "診療録管理"
        Me.chk138MSR010C110.UseVisualStyleBackColor = True
        '
        'cmb137MSR010C110
        '
        Me.cmb137MSR010C110.ColWidths = New String() {"0", "4"}
        Me.cmb137MSR010C110.DisplayMember = "NOT_NM"
        Me.cmb137MSR010C110.DisplayMemberEx = "NOT_NM"
        Me.cmb137MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb137MSR010C110.DropDownWidth = 48
        Me.cmb137MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb137MSR010C110.FormattingEnabled = True
        Me.cmb137MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb137MSR010C110.Location = New System.Drawing.Point(876, 266)
        Me.cmb137MSR010C110.MaxLength = 3
        Me.cmb137MSR010C110.Name = "cmb137MSR010C110"
        Me.cmb137MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb137MSR010C110.TabIndex = 87
        Me.cmb137MSR010C110.ValueMember = "NOT_CD"
        '
        'cmb135MSR010C110
        '
        Me.cmb135MSR010C110.ColWidths = New String() {"6", "20"}
        Me.cmb135MSR010C110.DisplayMember = "INSURANCE_CD"
        Me.cmb135MSR010C110.DisplayMemberEx = "INSURANCE_NM"
        Me.cmb135MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb135MSR010C110.DropDownWidth = 37
        Me.cmb135MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb135MSR010C110.FormattingEnabled = True
        Me.cmb135MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb135MSR010C110.LinkControl = "lbl136MSR010C110"
        Me.cmb135MSR010C110.Location = New System.Drawing.Point(643, 266)
        Me.cmb135MSR010C110.MaxLength = 6
        Me.cmb135MSR010C110.Name = "cmb135MSR010C110"
        Me.cmb135MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb135MSR010C110.TabIndex = 85
        Me.cmb135MSR010C110.ValueMember = "INSURANCE_CD"
        '
        'lbl136MSR010C110
        '
        Me.lbl136MSR010C110.AutoEllipsis = True
        Me.lbl136MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl136MSR010C110.Location = New System.Drawing.Point(701, 267)
        Me.lbl136MSR010C110.Name = "lbl136MSR010C110"
        Me.lbl136MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl136MSR010C110.TabIndex = 86
        Me.lbl136MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl134MSR010C110
        '
        Me.lbl134MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl134MSR010C110.Location = New System.Drawing.Point(618, 266)
        Me.lbl134MSR010C110.Name = "lbl134MSR010C110"
        Me.lbl134MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl134MSR010C110.TabIndex = 84
        Me.lbl134MSR010C110.Text = "or"
        Me.lbl134MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb132MSR010C110
        '
        Me.cmb132MSR010C110.ColWidths = New String() {"6", "20"}
        Me.cmb132MSR010C110.DisplayMember = "INSURANCE_CD"
        Me.cmb132MSR010C110.DisplayMemberEx = "INSURANCE_NM"
        Me.cmb132MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb132MSR010C110.DropDownWidth = 37
        Me.cmb132MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb132MSR010C110.FormattingEnabled = True
        Me.cmb132MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb132MSR010C110.LinkControl = "lbl133MSR010C110"
        Me.cmb132MSR010C110.Location = New System.Drawing.Point(388, 266)
        Me.cmb132MSR010C110.MaxLength = 6
        Me.cmb132MSR010C110.Name = "cmb132MSR010C110"
        Me.cmb132MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb132MSR010C110.TabIndex = 82
        Me.cmb132MSR010C110.ValueMember = "INSURANCE_CD"
        '
        'lbl133MSR010C110
        '
        Me.lbl133MSR010C110.AutoEllipsis = True
        Me.lbl133MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl133MSR010C110.Location = New System.Drawing.Point(446, 267)
        Me.lbl133MSR010C110.Name = "lbl133MSR010C110"
        Me.lbl133MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl133MSR010C110.TabIndex = 83
        Me.lbl133MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl131MSR010C110
        '
        Me.lbl131MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl131MSR010C110.Location = New System.Drawing.Point(365, 266)
        Me.lbl131MSR010C110.Name = "lbl131MSR010C110"
        Me.lbl131MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl131MSR010C110.TabIndex = 81
        Me.lbl131MSR010C110.Text = "or"
        Me.lbl131MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb129MSR010C110
        '
        Me.cmb129MSR010C110.ColWidths = New String() {"6", "20"}
        Me.cmb129MSR010C110.DisplayMember = "INSURANCE_CD"
        Me.cmb129MSR010C110.DisplayMemberEx = "INSURANCE_NM"
        Me.cmb129MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb129MSR010C110.DropDownWidth = 196
        Me.cmb129MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb129MSR010C110.FormattingEnabled = True
        Me.cmb129MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb129MSR010C110.LinkControl = "lbl130MSR010C110"
        Me.cmb129MSR010C110.Location = New System.Drawing.Point(135, 266)
        Me.cmb129MSR010C110.MaxLength = 6
        Me.cmb129MSR010C110.Name = "cmb129MSR010C110"
        Me.cmb129MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb129MSR010C110.TabIndex = 79
        Me.cmb129MSR010C110.ValueMember = "INSURANCE_CD"
        '
        'lbl130MSR010C110
        '
        Me.lbl130MSR010C110.AutoEllipsis = True
        Me.lbl130MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl130MSR010C110.Location = New System.Drawing.Point(193, 267)
        Me.lbl130MSR010C110.Name = "lbl130MSR010C110"
        Me.lbl130MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl130MSR010C110.TabIndex = 80
        Me.lbl130MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk128MSR010C110
        '
        Me.chk128MSR010C110.AutoSize = True
        Me.chk128MSR010C110.LinkControls = New String() {"cmb129MSR010C110", "cmb132MSR010C110", "cmb135MSR010C110", "cmb137MSR010C110"}
        Me.chk128MSR010C110.Location = New System.Drawing.Point(5, 268)
        Me.chk128MSR010C110.Name = "chk128MSR010C110"
        Me.chk128MSR010C110.Size = New System.Drawing.Size(58, 19)
        Me.chk128MSR010C110.TabIndex = 78
        Me.chk128MSR010C110.Text = "保険"
        Me.chk128MSR010C110.UseVisualStyleBackColor = True
        '
        'cmb127MSR010C110
        '
        Me.cmb127MSR010C110.ColWidths = New String() {"0", "4"}
        Me.cmb127MSR010C110.DisplayMember = "NOT_NM"
        Me.cmb127MSR010C110.DisplayMemberEx = "NOT_NM"
        Me.cmb127MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb127MSR010C110.DropDownWidth = 48
        Me.cmb127MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb127MSR010C110.FormattingEnabled = True
        Me.cmb127MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb127MSR010C110.Location = New System.Drawing.Point(876, 236)
        Me.cmb127MSR010C110.MaxLength = 3
        Me.cmb127MSR010C110.Name = "cmb127MSR010C110"
        Me.cmb127MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb127MSR010C110.TabIndex = 77
        Me.cmb127MSR010C110.ValueMember = "NOT_CD"
        '
        'cmb125MSR010C110
        '
        Me.cmb125MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb125MSR010C110.DisplayMember = "DEPT_CD"
        Me.cmb125MSR010C110.DisplayMemberEx = "DEPT_NM"
        Me.cmb125MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb125MSR010C110.DropDownWidth = 37
        Me.cmb125MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb125MSR010C110.FormattingEnabled = True
        Me.cmb125MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb125MSR010C110.LinkControl = "lbl126MSR010C110"
        Me.cmb125MSR010C110.Location = New System.Drawing.Point(643, 236)
        Me.cmb125MSR010C110.MaxLength = 2
        Me.cmb125MSR010C110.Name = "cmb125MSR010C110"
        Me.cmb125MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb125MSR010C110.TabIndex = 75
        Me.cmb125MSR010C110.ValueMember = "DEPT_CD"
        '
        'lbl126MSR010C110
        '
        Me.lbl126MSR010C110.AutoEllipsis = True
        Me.lbl126MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl126MSR010C110.Location = New System.Drawing.Point(701, 237)
        Me.lbl126MSR010C110.Name = "lbl126MSR010C110"
        Me.lbl126MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl126MSR010C110.TabIndex = 76
        Me.lbl126MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl124MSR010C110
        '
        Me.lbl124MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl124MSR010C110.Location = New System.Drawing.Point(618, 236)
        Me.lbl124MSR010C110.Name = "lbl124MSR010C110"
        Me.lbl124MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl124MSR010C110.TabIndex = 74
        Me.lbl124MSR010C110.Text = "or"
        Me.lbl124MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb122MSR010C110
        '
        Me.cmb122MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb122MSR010C110.DisplayMember = "DEPT_CD"
        Me.cmb122MSR010C110.DisplayMemberEx = "DEPT_NM"
        Me.cmb122MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb122MSR010C110.DropDownWidth = 37
        Me.cmb122MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb122MSR010C110.FormattingEnabled = True
        Me.cmb122MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb122MSR010C110.LinkControl = "lbl123MSR010C110"
        Me.cmb122MSR010C110.Location = New System.Drawing.Point(388, 236)
        Me.cmb122MSR010C110.MaxLength = 2
        Me.cmb122MSR010C110.Name = "cmb122MSR010C110"
        Me.cmb122MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb122MSR010C110.TabIndex = 72
        Me.cmb122MSR010C110.ValueMember = "DEPT_CD"
        '
        'lbl123MSR010C110
        '
        Me.lbl123MSR010C110.AutoEllipsis = True
        Me.lbl123MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl123MSR010C110.Location = New System.Drawing.Point(446, 237)
        Me.lbl123MSR010C110.Name = "lbl123MSR010C110"
        Me.lbl123MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl123MSR010C110.TabIndex = 73
        Me.lbl123MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl121MSR010C110
        '
        Me.lbl121MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl121MSR010C110.Location = New System.Drawing.Point(365, 236)
        Me.lbl121MSR010C110.Name = "lbl121MSR010C110"
        Me.lbl121MSR010C110.Size = New System.Drawing.Size(23, 23)
        Me.lbl121MSR010C110.TabIndex = 71
        Me.lbl121MSR010C110.Text = "or"
        Me.lbl121MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb119MSR010C110
        '
        Me.cmb119MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb119MSR010C110.DisplayMember = "DEPT_CD"
        Me.cmb119MSR010C110.DisplayMemberEx = "DEPT_NM"
        Me.cmb119MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb119MSR010C110.DropDownWidth = 37
        Me.cmb119MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb119MSR010C110.FormattingEnabled = True
        Me.cmb119MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb119MSR010C110.LinkControl = "lbl120MSR010C110"
        Me.cmb119MSR010C110.Location = New System.Drawing.Point(135, 236)
        Me.cmb119MSR010C110.MaxLength = 2
        Me.cmb119MSR010C110.Name = "cmb119MSR010C110"
        Me.cmb119MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb119MSR010C110.TabIndex = 69
        Me.cmb119MSR010C110.ValueMember = "DEPT_CD"
        '
        'lbl120MSR010C110
        '
        Me.lbl120MSR010C110.AutoEllipsis = True
        Me.lbl120MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl120MSR010C110.Location = New System.Drawing.Point(193, 237)
        Me.lbl120MSR010C110.Name = "lbl120MSR010C110"
        Me.lbl120MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl120MSR010C110.TabIndex = 70
        Me.lbl120MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk118MSR010C110
        '
        Me.chk118MSR010C110.LinkControls = New String() {"cmb119MSR010C110", "cmb122MSR010C110", "cmb125MSR010C110", "cmb127MSR010C110"}
        Me.chk118MSR010C110.Location = New System.Drawing.Point(5, 238)
        Me.chk118MSR010C110.Name = "chk118MSR010C110"
        Me.chk118MSR010C110.Size = New System.Drawing.Size(130, 19)
        Me.chk118MSR010C110.TabIndex = 68
        Me.chk118MSR010C110.Text = "診療科"
        Me.chk118MSR010C110.UseVisualStyleBackColor = True
        '
        'cmb117MSR010C110
        '
        Me.cmb117MSR010C110.ColWidths = New String() {"0", "4"}
        Me.cmb117MSR010C110.DisplayMember = "NOT_NM"
        Me.cmb117MSR010C110.DisplayMemberEx = "NOT_NM"
        Me.cmb117MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb117MSR010C110.DropDownWidth = 48
        Me.cmb117MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb117MSR010C110.FormattingEnabled = True
        Me.cmb117MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb117MSR010C110.Location = New System.Drawing.Point(876, 206)
        Me.cmb117MSR010C110.MaxLength = 3
        Me.cmb117MSR010C110.Name = "cmb117MSR010C110"
        Me.cmb117MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb117MSR010C110.TabIndex = 67
        Me.cmb117MSR010C110.ValueMember = "NOT_CD"
        '
        'cmb115MSR010C110
        '
        Me.cmb115MSR010C110.ColWidths = New String() {"3", "20"}
        Me.cmb115MSR010C110.DisplayMember = "WARD_GRP_CD"
        Me.cmb115MSR010C110.DisplayMemberEx = "WARD_GRP_NM"
        Me.cmb115MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb115MSR010C110.DropDownWidth = 37
        Me.cmb115MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb115MSR010C110.FormattingEnabled = True
        Me.cmb115MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb115MSR010C110.LinkControl = "lbl116MSR010C110"
        Me.cmb115MSR010C110.Location = New System.Drawing.Point(135, 206)
        Me.cmb115MSR010C110.MaxLength = 3
        Me.cmb115MSR010C110.Name = "cmb115MSR010C110"
        Me.cmb115MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb115MSR010C110.TabIndex = 65
        Me.cmb115MSR010C110.ValueMember = "WARD_GRP_CD"
        '
        'lbl116MSR010C110
        '
        Me.lbl116MSR010C110.AutoEllipsis = True
        Me.lbl116MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl116MSR010C110.Location = New System.Drawing.Point(193, 207)
        Me.lbl116MSR010C110.Name = "lbl116MSR010C110"
        Me.lbl116MSR010C110.Size = New System.Drawing.Size(170, 20)
        Me.lbl116MSR010C110.TabIndex = 66
        Me.lbl116MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk114MSR010C110
        '
        Me.chk114MSR010C110.LinkControls = New String() {"cmb115MSR010C110", "cmb117MSR010C110"}
        Me.chk114MSR010C110.Location = New System.Drawing.Point(5, 208)
        Me.chk114MSR010C110.Name = "chk114MSR010C110"
        Me.chk114MSR010C110.Size = New System.Drawing.Size(130, 19)
        Me.chk114MSR010C110.TabIndex = 64
        Me.chk114MSR010C110.Text = "病棟グループ"
        Me.chk114MSR010C110.UseVisualStyleBackColor = True
        '
        'cmb113MSR010C110
        '
        Me.cmb113MSR010C110.ColWidths = New String() {"0", "4"}
        Me.cmb113MSR010C110.DisplayMember = "NOT_NM"
        Me.cmb113MSR010C110.DisplayMemberEx = "NOT_NM"
        Me.cmb113MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb113MSR010C110.DropDownWidth = 48
        Me.cmb113MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb113MSR010C110.FormattingEnabled = True
        Me.cmb113MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb113MSR010C110.Location = New System.Drawing.Point(876, 176)
        Me.cmb113MSR010C110.MaxLength = 3
        Me.cmb113MSR010C110.Name = "cmb113MSR010C110"
        Me.cmb113MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb113MSR010C110.TabIndex = 63
        Me.cmb113MSR010C110.ValueMember = "NOT_CD"
        '
        'cmb111MSR010C110
        '
        Me.cmb111MSR010C110.ColWidths = New String() {"3", "20"}
        Me.cmb111MSR010C110.DisplayMember = "WARD_CD"
        Me.cmb111MSR010C110.DisplayMemberEx = "WARD_NM"
        Me.cmb111MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb111MSR010C110.DropDownWidth = 37
    End Sub

End Class
