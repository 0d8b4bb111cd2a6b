Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl199ZALVANO010F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl199ZALVANO010F010.Name = "lbl199ZALVANO010F010"
        Me.lbl199ZALVANO010F010.Size = New System.Drawing.Size(210, 18)
        Me.lbl199ZALVANO010F010.TabIndex = 0
        Me.lbl199ZALVANO010F010.Text = "貸出一覧"
        Me.lbl199ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl200ZALVANO010F010
        '
        Me.pnl200ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl200ZALVANO010F010.Controls.Add(Me.btn203ZALVANO010F010)
        Me.pnl200ZALVANO010F010.Controls.Add(Me.rdo201ZALVANO010F010)
        Me.pnl200ZALVANO010F010.Controls.Add(Me.btn204ZALVANO010F010)
        Me.pnl200ZALVANO010F010.Controls.Add(Me.rdo202ZALVANO010F010)
        Me.pnl200ZALVANO010F010.Controls.Add(Me.btn205ZALVANO010F010)
        Me.pnl200ZALVANO010F010.Location = New System.Drawing.Point(923, 532)
        Me.pnl200ZALVANO010F010.Name = "pnl200ZALVANO010F010"
        Me.pnl200ZALVANO010F010.Size = New System.Drawing.Size(214, 50)
        Me.pnl200ZALVANO010F010.TabIndex = 56
        '
        'btn203ZALVANO010F010
        '
        Me.btn203ZALVANO010F010.Location = New System.Drawing.Point(81, 12)
        Me.btn203ZALVANO010F010.Name = "btn203ZALVANO010F010"
        Me.btn203ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn203ZALVANO010F010.TabIndex = 2
        Me.btn203ZALVANO010F010.TabStop = False
        Me.btn203ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo201ZALVANO010F010
        '
        Me.rdo201ZALVANO010F010.Checked = True
        Me.rdo201ZALVANO010F010.Location = New System.Drawing.Point(5, 4)
        Me.rdo201ZALVANO010F010.Name = "rdo201ZALVANO010F010"
        Me.rdo201ZALVANO010F010.Size = New System.Drawing.Size(70, 19)
        Me.rdo201ZALVANO010F010.TabIndex = 0
        Me.rdo201ZALVANO010F010.TabStop = True
        Me.rdo201ZALVANO010F010.Text = "ﾚﾎﾟｰﾄ"
        Me.rdo201ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'btn204ZALVANO010F010
        '
        Me.btn204ZALVANO010F010.Location = New System.Drawing.Point(106, 12)
        Me.btn204ZALVANO010F010.Name = "btn204ZALVANO010F010"
        Me.btn204ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn204ZALVANO010F010.TabIndex = 3
        Me.btn204ZALVANO010F010.TabStop = False
        Me.btn204ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo202ZALVANO010F010
        '
        Me.rdo202ZALVANO010F010.Location = New System.Drawing.Point(5, 26)
        Me.rdo202ZALVANO010F010.Name = "rdo202ZALVANO010F010"
        Me.rdo202ZALVANO010F010.Size = New System.Drawing.Size(70, 19)
        Me.rdo202ZALVANO010F010.TabIndex = 1
        Me.rdo202ZALVANO010F010.Text = "Excel"
        Me.rdo202ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'btn205ZALVANO010F010
        '
        Me.btn205ZALVANO010F010.Location = New System.Drawing.Point(131, 12)
        Me.btn205ZALVANO010F010.Name = "btn205ZALVANO010F010"
        Me.btn205ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn205ZALVANO010F010.TabIndex = 4
        Me.btn205ZALVANO010F010.TabStop = False
        Me.btn205ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'pnl193ZALVANO010F010
        '
        Me.pnl193ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl193ZALVANO010F010.Controls.Add(Me.lbl194ZALVANO010F010)
        Me.pnl193ZALVANO010F010.Location = New System.Drawing.Point(855, 510)
        Me.pnl193ZALVANO010F010.Name = "pnl193ZALVANO010F010"
        Me.pnl193ZALVANO010F010.Size = New System.Drawing.Size(67, 22)
        Me.pnl193ZALVANO010F010.TabIndex = 53
        '
        'lbl194ZALVANO010F010
        '
        Me.lbl194ZALVANO010F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl194ZALVANO010F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl194ZALVANO010F010.Name = "lbl194ZALVANO010F010"
        Me.lbl194ZALVANO010F010.Size = New System.Drawing.Size(63, 18)
        Me.lbl194ZALVANO010F010.TabIndex = 0
        Me.lbl194ZALVANO010F010.Text = "貸出票"
        Me.lbl194ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb164ZALVANO010F010
        '
        Me.cmb164ZALVANO010F010.ColWidths = New String() {"2", "40"}
        Me.cmb164ZALVANO010F010.DisplayMember = "LENDAIM_CD"
        Me.cmb164ZALVANO010F010.DisplayMemberEx = "LENDAIM_NM"
        Me.cmb164ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb164ZALVANO010F010.DropDownWidth = 188
        Me.cmb164ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb164ZALVANO010F010.LinkControl = "lbl165ZALVANO010F010"
        Me.cmb164ZALVANO010F010.Location = New System.Drawing.Point(100, 439)
        Me.cmb164ZALVANO010F010.MaxLength = 2
        Me.cmb164ZALVANO010F010.Name = "cmb164ZALVANO010F010"
        Me.cmb164ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb164ZALVANO010F010.TabIndex = 24
        Me.cmb164ZALVANO010F010.ValueMember = "LENDAIM_CD"
        '
        'lbl163ZALVANO010F010
        '
        Me.lbl163ZALVANO010F010.Location = New System.Drawing.Point(6, 443)
        Me.lbl163ZALVANO010F010.Name = "lbl163ZALVANO010F010"
        Me.lbl163ZALVANO010F010.Size = New System.Drawing.Size(93, 15)
        Me.lbl163ZALVANO010F010.TabIndex = 23
        Me.lbl163ZALVANO010F010.Text = "  目  的"
        '
        'lbl165ZALVANO010F010
        '
        Me.lbl165ZALVANO010F010.AutoEllipsis = True
        Me.lbl165ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl165ZALVANO010F010.Location = New System.Drawing.Point(152, 440)
        Me.lbl165ZALVANO010F010.Name = "lbl165ZALVANO010F010"
        Me.lbl165ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl165ZALVANO010F010.TabIndex = 25
        Me.lbl165ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb176ZALVANO010F010
        '
        Me.cmb176ZALVANO010F010.ColWidths = New String() {"3", "40"}
        Me.cmb176ZALVANO010F010.DisplayMember = "LCT_CD"
        Me.cmb176ZALVANO010F010.DisplayMemberEx = "LCT_NM"
        Me.cmb176ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb176ZALVANO010F010.DropDownWidth = 196
        Me.cmb176ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb176ZALVANO010F010.LinkControl = "lbl177ZALVANO010F010"
        Me.cmb176ZALVANO010F010.Location = New System.Drawing.Point(100, 463)
        Me.cmb176ZALVANO010F010.MaxLength = 3
        Me.cmb176ZALVANO010F010.Name = "cmb176ZALVANO010F010"
        Me.cmb176ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb176ZALVANO010F010.TabIndex = 36
        Me.cmb176ZALVANO010F010.ValueMember = "LCT_CD"
        '
        'lbl175ZALVANO010F010
        '
        Me.lbl175ZALVANO010F010.Location = New System.Drawing.Point(6, 467)
        Me.lbl175ZALVANO010F010.Name = "lbl175ZALVANO010F010"
        Me.lbl175ZALVANO010F010.Size = New System.Drawing.Size(93, 15)
        Me.lbl175ZALVANO010F010.TabIndex = 35
        Me.lbl175ZALVANO010F010.Text = "  場  所"
        '
        'lbl177ZALVANO010F010
        '
        Me.lbl177ZALVANO010F010.AutoEllipsis = True
        Me.lbl177ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl177ZALVANO010F010.Location = New System.Drawing.Point(152, 464)
        Me.lbl177ZALVANO010F010.Name = "lbl177ZALVANO010F010"
        Me.lbl177ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl177ZALVANO010F010.TabIndex = 37
        Me.lbl177ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb172ZALVANO010F010
        '
        Me.cmb172ZALVANO010F010.ColWidths = New String() {"3", "20"}
        Me.cmb172ZALVANO010F010.DisplayMember = "STAFFDIV_CD"
        Me.cmb172ZALVANO010F010.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb172ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb172ZALVANO010F010.DropDownWidth = 196
        Me.cmb172ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb172ZALVANO010F010.LinkControl = "lbl173ZALVANO010F010"
        Me.cmb172ZALVANO010F010.Location = New System.Drawing.Point(925, 438)
        Me.cmb172ZALVANO010F010.MaxLength = 3
        Me.cmb172ZALVANO010F010.Name = "cmb172ZALVANO010F010"
        Me.cmb172ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb172ZALVANO010F010.TabIndex = 32
        Me.cmb172ZALVANO010F010.ValueMember = "STAFFDIV_CD"
        '
        'lbl173ZALVANO010F010
        '
        Me.lbl173ZALVANO010F010.AutoEllipsis = True
        Me.lbl173ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl173ZALVANO010F010.Location = New System.Drawing.Point(977, 439)
        Me.lbl173ZALVANO010F010.Name = "lbl173ZALVANO010F010"
        Me.lbl173ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl173ZALVANO010F010.TabIndex = 33
        Me.lbl173ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb169ZALVANO010F010
        '
        Me.cmb169ZALVANO010F010.ColWidths = New String() {"8", "40"}
        Me.cmb169ZALVANO010F010.ComboTbl = CType(83, TELREMEX.BT_MultiComboBox.Enum_ComboTbl)
        Me.cmb169ZALVANO010F010.DisplayMember = "STAFF_CD"
        Me.cmb169ZALVANO010F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb169ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb169ZALVANO010F010.DropDownWidth = 389
        Me.cmb169ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb169ZALVANO010F010.LinkControl = "txt170ZALVANO010F010"
        Me.cmb169ZALVANO010F010.LinkControlClearFlg = False
        Me.cmb169ZALVANO010F010.Location = New System.Drawing.Point(586, 439)
        Me.cmb169ZALVANO010F010.MaxLength = 8
        Me.cmb169ZALVANO010F010.Name = "cmb169ZALVANO010F010"
        Me.cmb169ZALVANO010F010.Size = New System.Drawing.Size(88, 23)
        Me.cmb169ZALVANO010F010.StaffCombo = True
        Me.cmb169ZALVANO010F010.TabIndex = 29
        Me.cmb169ZALVANO010F010.ValueMember = "STAFF_CD"
        '
        'cmb184ZALVANO010F010
        '
        Me.cmb184ZALVANO010F010.ColWidths = New String() {"3", "20"}
        Me.cmb184ZALVANO010F010.DisplayMember = "STAFFDIV_CD"
        Me.cmb184ZALVANO010F010.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb184ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb184ZALVANO010F010.DropDownWidth = 196
        Me.cmb184ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb184ZALVANO010F010.LinkControl = "lbl185ZALVANO010F010"
        Me.cmb184ZALVANO010F010.Location = New System.Drawing.Point(925, 462)
        Me.cmb184ZALVANO010F010.MaxLength = 3
        Me.cmb184ZALVANO010F010.Name = "cmb184ZALVANO010F010"
        Me.cmb184ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb184ZALVANO010F010.TabIndex = 44
        Me.cmb184ZALVANO010F010.ValueMember = "STAFFDIV_CD"
        '
        'lbl183ZALVANO010F010
        '
        Me.lbl183ZALVANO010F010.Location = New System.Drawing.Point(884, 466)
        Me.lbl183ZALVANO010F010.Name = "lbl183ZALVANO010F010"
        Me.lbl183ZALVANO010F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl183ZALVANO010F010.TabIndex = 43
        Me.lbl183ZALVANO010F010.Text = "部門"
        '
        'lbl185ZALVANO010F010
        '
        Me.lbl185ZALVANO010F010.AutoEllipsis = True
        Me.lbl185ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl185ZALVANO010F010.Location = New System.Drawing.Point(977, 463)
        Me.lbl185ZALVANO010F010.Name = "lbl185ZALVANO010F010"
        Me.lbl185ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl185ZALVANO010F010.TabIndex = 45
        Me.lbl185ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn192ZALVANO010F010
        '
        Me.btn192ZALVANO010F010.Location = New System.Drawing.Point(753, 535)
        Me.btn192ZALVANO010F010.Name = "btn192ZALVANO010F010"
        Me.btn192ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn192ZALVANO010F010.TabIndex = 52
        Me.btn192ZALVANO010F010.TabStop = False
        Me.btn192ZALVANO010F010.Text = "貸出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn192ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'cmb189ZALVANO010F010
        '
        Me.cmb189ZALVANO010F010.ColWidths = New String() {"8", "40"}
        Me.cmb189ZALVANO010F010.ComboTbl = CType(83, TELREMEX.BT_MultiComboBox.Enum_ComboTbl)
        Me.cmb189ZALVANO010F010.DisplayMember = "STAFF_CD"
        Me.cmb189ZALVANO010F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb189ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb189ZALVANO010F010.DropDownWidth = 389
        Me.cmb189ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb189ZALVANO010F010.LinkControl = "lbl190ZALVANO010F010"
        Me.cmb189ZALVANO010F010.Location = New System.Drawing.Point(100, 510)
        Me.cmb189ZALVANO010F010.MaxLength = 8
        Me.cmb189ZALVANO010F010.Name = "cmb189ZALVANO010F010"
        Me.cmb189ZALVANO010F010.Size = New System.Drawing.Size(88, 23)
        Me.cmb189ZALVANO010F010.StaffCombo = True
        Me.cmb189ZALVANO010F010.TabIndex = 49
        Me.cmb189ZALVANO010F010.ValueMember = "STAFF_CD"
        '
        'lbl190ZALVANO010F010
        '
        Me.lbl190ZALVANO010F010.AutoEllipsis = True
        Me.lbl190ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl190ZALVANO010F010.Location = New System.Drawing.Point(190, 511)
        Me.lbl190ZALVANO010F010.Name = "lbl190ZALVANO010F010"
        Me.lbl190ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl190ZALVANO010F010.TabIndex = 50
        Me.lbl190ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb181ZALVANO010F010
        '
        Me.cmb181ZALVANO010F010.ColWidths = New String() {"8", "40"}
        Me.cmb181ZALVANO010F010.ComboTbl = CType(83, TELREMEX.BT_MultiComboBox.Enum_ComboTbl)
        Me.cmb181ZALVANO010F010.DisplayMember = "STAFF_CD"
        Me.cmb181ZALVANO010F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb181ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb181ZALVANO010F010.DropDownWidth = 389
        Me.cmb181ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb181ZALVANO010F010.LinkControl = "txt182ZALVANO010F010"
        Me.cmb181ZALVANO010F010.LinkControlClearFlg = False
        Me.cmb181ZALVANO010F010.Location = New System.Drawing.Point(586, 463)
        Me.cmb181ZALVANO010F010.MaxLength = 8
        Me.cmb181ZALVANO010F010.Name = "cmb181ZALVANO010F010"
        Me.cmb181ZALVANO010F010.Size = New System.Drawing.Size(88, 23)
        Me.cmb181ZALVANO010F010.StaffCombo = True
        Me.cmb181ZALVANO010F010.TabIndex = 41
        Me.cmb181ZALVANO010F010.ValueMember = "STAFF_CD"
        '
        'txt187ZALVANO010F010
        '
        Me.txt187ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt187ZALVANO010F010.Location = New System.Drawing.Point(100, 487)
        Me.txt187ZALVANO010F010.MaxLength = 100
        Me.txt187ZALVANO010F010.Name = "txt187ZALVANO010F010"
        Me.txt187ZALVANO010F010.Size = New System.Drawing.Size(1071, 22)
        Me.txt187ZALVANO010F010.TabIndex = 47
        '
        'lbl186ZALVANO010F010
        '
        Me.lbl186ZALVANO010F010.Location = New System.Drawing.Point(6, 490)
        Me.lbl186ZALVANO010F010.Name = "lbl186ZALVANO010F010"
        Me.lbl186ZALVANO010F010.Size = New System.Drawing.Size(93, 15)
        Me.lbl186ZALVANO010F010.TabIndex = 46
        Me.lbl186ZALVANO010F010.Text = " コメント"
        '
        'btn188ZALVANO010F010
        '
        Me.btn188ZALVANO010F010.ButtonText = "貸出取扱者"
        Me.btn188ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn188ZALVANO010F010.Location = New System.Drawing.Point(2, 510)
        Me.btn188ZALVANO010F010.Name = "btn188ZALVANO010F010"
        Me.btn188ZALVANO010F010.Size = New System.Drawing.Size(96, 23)
        Me.btn188ZALVANO010F010.TabIndex = 48
        Me.btn188ZALVANO010F010.TabStop = False
        '
        'btn174ZALVANO010F010
        '
        Me.btn174ZALVANO010F010.Location = New System.Drawing.Point(1119, 438)
        Me.btn174ZALVANO010F010.Name = "btn174ZALVANO010F010"
        Me.btn174ZALVANO010F010.Size = New System.Drawing.Size(120, 22)
        Me.btn174ZALVANO010F010.TabIndex = 34
        Me.btn174ZALVANO010F010.TabStop = False
        Me.btn174ZALVANO010F010.Text = "貸出中一覧(&K)"
        Me.btn174ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'btn191ZALVANO010F010
        '
        Me.btn191ZALVANO010F010.Location = New System.Drawing.Point(1174, 464)
        Me.btn191ZALVANO010F010.Name = "btn191ZALVANO010F010"
        Me.btn191ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn191ZALVANO010F010.TabIndex = 51
        Me.btn191ZALVANO010F010.TabStop = False
        Me.btn191ZALVANO010F010.Text = "貸出情報ｸﾘｱ(&M)"
        Me.btn191ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'pnl195ZALVANO010F010
        '
        Me.pnl195ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl195ZALVANO010F010.Controls.Add(Me.btn197ZALVANO010F010)
        Me.pnl195ZALVANO010F010.Controls.Add(Me.btn196ZALVANO010F010)
        Me.pnl195ZALVANO010F010.Location = New System.Drawing.Point(855, 532)
        Me.pnl195ZALVANO010F010.Name = "pnl195ZALVANO010F010"
        Me.pnl195ZALVANO010F010.Size = New System.Drawing.Size(67, 50)
        Me.pnl195ZALVANO010F010.TabIndex = 54
        '
        'btn197ZALVANO010F010
        '
        Me.btn197ZALVANO010F010.Location = New System.Drawing.Point(33, 12)
        Me.btn197ZALVANO010F010.Name = "btn197ZALVANO010F010"
        Me.btn197ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn197ZALVANO010F010.TabIndex = 1
        Me.btn197ZALVANO010F010.TabStop = False
        Me.btn197ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'btn196ZALVANO010F010
        '
        Me.btn196ZALVANO010F010.Location = New System.Drawing.Point(8, 12)
        Me.btn196ZALVANO010F010.Name = "btn196ZALVANO010F010"
        Me.btn196ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn196ZALVANO010F010.TabIndex = 0
        Me.btn196ZALVANO010F010.TabStop = False
        Me.btn196ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'grp211ZALVANO010F010
        '
        Me.grp211ZALVANO010F010.Controls.Add(Me.rdo212ZALVANO010F010)
        Me.grp211ZALVANO010F010.Controls.Add(Me.rdo213ZALVANO010F010)
        Me.grp211ZALVANO010F010.Location = New System.Drawing.Point(1186, 522)
        Me.grp211ZALVANO010F010.Name = "grp211ZALVANO010F010"
        Me.grp211ZALVANO010F010.Size = New System.Drawing.Size(71, 60)
        Me.grp211ZALVANO010F010.TabIndex = 60
        Me.grp211ZALVANO010F010.TabStop = False
        '
        'rdo212ZALVANO010F010
        '
        Me.rdo212ZALVANO010F010.Checked = True
        Me.rdo212ZALVANO010F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo212ZALVANO010F010.Name = "rdo212ZALVANO010F010"
        Me.rdo212ZALVANO010F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo212ZALVANO010F010.TabIndex = 0
        Me.rdo212ZALVANO010F010.TabStop = True
        Me.rdo212ZALVANO010F010.Text = "有り"
        Me.rdo212ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo213ZALVANO010F010
        '
        Me.rdo213ZALVANO010F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo213ZALVANO010F010.Name = "rdo213ZALVANO010F010"
        Me.rdo213ZALVANO010F010.Size = New System.Drawing.Size(58, 19)
        Me.rdo213ZALVANO010F010.TabIndex = 1
        Me.rdo213ZALVANO010F010.Text = "無し"
        Me.rdo213ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'lbl171ZALVANO010F010
        '
        Me.lbl171ZALVANO010F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl171ZALVANO010F010.Location = New System.Drawing.Point(884, 442)
        Me.lbl171ZALVANO010F010.Name = "lbl171ZALVANO010F010"
        Me.lbl171ZALVANO010F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl171ZALVANO010F010.TabIndex = 31
        Me.lbl171ZALVANO010F010.Text = "部門"
        '
        'dgv162ZALVANO010F010
        '
        Me.dgv162ZALVANO010F010.AllowUserToAddRows = False
        Me.dgv162ZALVANO010F010.AllowUserToDeleteRows = False
        Me.dgv162ZALVANO010F010.AllowUserToResizeRows = False
        Me.dgv162ZALVANO010F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv162ZALVANO010F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01162ZALVANO010F010, Me.c02162ZALVANO010F010, Me.c03162ZALVANO010F010, Me.c04162ZALVANO010F010, Me.c05162ZALVANO010F010, Me.c06162ZALVANO010F010, Me.c07162ZALVANO010F010, Me.c08162ZALVANO010F010, Me.c09162ZALVANO010F010, Me.c10162ZALVANO010F010, Me.c11162ZALVANO010F010, Me.c12162ZALVANO010F010, Me.c13162ZALVANO010F010, Me.c14162ZALVANO010F010, Me.c15162ZALVANO010F010})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv162ZALVANO010F010.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgv162ZALVANO010F010.EnableHeadersVisualStyles = False
        Me.dgv162ZALVANO010F010.Location = New System.Drawing.Point(6, 107)
        Me.dgv162ZALVANO010F010.MultiSelect = False
        Me.dgv162ZALVANO010F010.Name = "dgv162ZALVANO010F010"
        Me.dgv162ZALVANO010F010.ReadOnly = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv162ZALVANO010F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgv162ZALVANO010F010.RowHeadersVisible = False
        Me.dgv162ZALVANO010F010.RowTemplate.Height = 23
        Me.dgv162ZALVANO010F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv162ZALVANO010F010.Size = New System.Drawing.Size(1251, 324)
        Me.dgv162ZALVANO010F010.TabIndex = 22
        Me.dgv162ZALVANO010F010.TabStop = False
        '
        'c01162ZALVANO010F010
        '
        Me.c01162ZALVANO010F010.DataPropertyName = "SELECTED"
        Me.c01162ZALVANO010F010.FalseValue = "0"
        Me.c01162ZALVANO010F010.Frozen = True
        Me.c01162ZALVANO010F010.HeaderText = ""
        Me.c01162ZALVANO010F010.Name = C_COL_LEND_SELECTED
        Me.c01162ZALVANO010F010.ReadOnly = True
        Me.c01162ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c01162ZALVANO010F010.TrueValue = "-1"
        Me.c01162ZALVANO010F010.Width = 25
        '
        'c02162ZALVANO010F010
        '
        Me.c02162ZALVANO010F010.DataPropertyName = "SLIP_CD"
        Me.c02162ZALVANO010F010.FillWeight = 95.0!
        Me.c02162ZALVANO010F010.Frozen = True
        Me.c02162ZALVANO010F010.HeaderText = C_SLIP_LABEL
        Me.c02162ZALVANO010F010.Name = "c02162ZALVANO010F010"
        Me.c02162ZALVANO010F010.ReadOnly = True
        Me.c02162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02162ZALVANO010F010.ToolTipText = C_SLIP_LABEL
        Me.c02162ZALVANO010F010.Width = 95
        '
        'c03162ZALVANO010F010
        '
        Me.c03162ZALVANO010F010.DataPropertyName = "PATIENT_NO"
        Me.c03162ZALVANO010F010.FillWeight = 95.0!
        Me.c03162ZALVANO010F010.Frozen = True
        Me.c03162ZALVANO010F010.HeaderText = "患者番号"
        Me.c03162ZALVANO010F010.Name = C_COL_LEND_PATIENT_NO
        Me.c03162ZALVANO010F010.ReadOnly = True
        Me.c03162ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c03162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03162ZALVANO010F010.ToolTipText = "患者番号"
        Me.c03162ZALVANO010F010.Width = 95
        '
        'c04162ZALVANO010F010
        '
        Me.c04162ZALVANO010F010.DataPropertyName = C_SORT_HISTORY_NO_SRC
        Me.c04162ZALVANO010F010.FillWeight = 70.0!
        Me.c04162ZALVANO010F010.Frozen = True
        Me.c04162ZALVANO010F010.HeaderText = "歴番号"
        Me.c04162ZALVANO010F010.Name = "c04162ZALVANO010F010"
        Me.c04162ZALVANO010F010.ReadOnly = True
        Me.c04162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04162ZALVANO010F010.ToolTipText = "歴番号"
        Me.c04162ZALVANO010F010.Width = 70
        '
        'c05162ZALVANO010F010
        '
        Me.c05162ZALVANO010F010.DataPropertyName = "BYOREKI_NO"
        Me.c05162ZALVANO010F010.FillWeight = 95.0!
        Me.c05162ZALVANO010F010.Frozen = True
        Me.c05162ZALVANO010F010.HeaderText = "病歴番号"
        Me.c05162ZALVANO010F010.Name = "c05162ZALVANO010F010"
        Me.c05162ZALVANO010F010.ReadOnly = True
        Me.c05162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05162ZALVANO010F010.ToolTipText = "病歴番号"
        Me.c05162ZALVANO010F010.Width = 95
        '
        'c06162ZALVANO010F010
        '
        Me.c06162ZALVANO010F010.DataPropertyName = "PATIENT_NM"
        Me.c06162ZALVANO010F010.FillWeight = 120.0!
        Me.c06162ZALVANO010F010.Frozen = True
        Me.c06162ZALVANO010F010.HeaderText = "氏名"
        Me.c06162ZALVANO010F010.Name = "c06162ZALVANO010F010"
        Me.c06162ZALVANO010F010.ReadOnly = True
        Me.c06162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06162ZALVANO010F010.ToolTipText = "氏名"
        Me.c06162ZALVANO010F010.Width = 120
        '
        'c07162ZALVANO010F010
        '
        Me.c07162ZALVANO010F010.DataPropertyName = "DEPT_RNM"
        Me.c07162ZALVANO010F010.FillWeight = 65.0!
        Me.c07162ZALVANO010F010.HeaderText = "診療科"
        Me.c07162ZALVANO010F010.Name = "c07162ZALVANO010F010"
        Me.c07162ZALVANO010F010.ReadOnly = True
        Me.c07162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07162ZALVANO010F010.ToolTipText = "診療科"
        Me.c07162ZALVANO010F010.Width = 65
        '
        'c08162ZALVANO010F010
        '
        Me.c08162ZALVANO010F010.DataPropertyName = "START_DT"
        Me.c08162ZALVANO010F010.FillWeight = 110.0!
        Me.c08162ZALVANO010F010.HeaderText = C_GRDTITLE_START_KONZAI
        Me.c08162ZALVANO010F010.Name = C_COL_LEND_START_DT
        Me.c08162ZALVANO010F010.ReadOnly = True
        Me.c08162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08162ZALVANO010F010.ToolTipText = C_GRDTITLE_START_KONZAI
        Me.c08162ZALVANO010F010.Width = 110
        '
        'c09162ZALVANO010F010
        '
        Me.c09162ZALVANO010F010.DataPropertyName = "END_DT"
        Me.c09162ZALVANO010F010.FillWeight = 110.0!
        Me.c09162ZALVANO010F010.HeaderText = C_GRDTITLE_END_KONZAI
        Me.c09162ZALVANO010F010.Name = C_COL_LEND_END_DT
        Me.c09162ZALVANO010F010.ReadOnly = True
        Me.c09162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09162ZALVANO010F010.ToolTipText = C_GRDTITLE_END_KONZAI
        Me.c09162ZALVANO010F010.Width = 110
        '
        'c10162ZALVANO010F010
        '
        Me.c10162ZALVANO010F010.DataPropertyName = "DOCTOR_NM"
        Me.c10162ZALVANO010F010.FillWeight = 120.0!
        Me.c10162ZALVANO010F010.HeaderText = "医師"
        Me.c10162ZALVANO010F010.Name = "c10162ZALVANO010F010"
        Me.c10162ZALVANO010F010.ReadOnly = True
        Me.c10162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10162ZALVANO010F010.ToolTipText = "医師"
        Me.c10162ZALVANO010F010.Width = 120
        '
        'c11162ZALVANO010F010
        '
        Me.c11162ZALVANO010F010.DataPropertyName = "CNT"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c11162ZALVANO010F010.DefaultCellStyle = DataGridViewCellStyle14
        Me.c11162ZALVANO010F010.FillWeight = 50.0!
        Me.c11162ZALVANO010F010.HeaderText = "数"
        Me.c11162ZALVANO010F010.Name = "c11162ZALVANO010F010"
        Me.c11162ZALVANO010F010.ReadOnly = True
        Me.c11162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11162ZALVANO010F010.ToolTipText = "数"
        Me.c11162ZALVANO010F010.Width = 50
        '
        'c12162ZALVANO010F010
        '
        Me.c12162ZALVANO010F010.DataPropertyName = "LENDITEM_RNM"
        Me.c12162ZALVANO010F010.FillWeight = 65.0!
        Me.c12162ZALVANO010F010.HeaderText = "貸出物"
        Me.c12162ZALVANO010F010.Name = "c12162ZALVANO010F010"
        Me.c12162ZALVANO010F010.ReadOnly = True
        Me.c12162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12162ZALVANO010F010.ToolTipText = "貸出物"
        Me.c12162ZALVANO010F010.Width = 65
        '
        'c13162ZALVANO010F010
        '
        Me.c13162ZALVANO010F010.DataPropertyName = "MNGSTATUS1_RNM"
        Me.c13162ZALVANO010F010.FillWeight = 65.0!
        Me.c13162ZALVANO010F010.HeaderText = "管理"
        Me.c13162ZALVANO010F010.Name = C_COL_LEND_MNGSTATUS
        Me.c13162ZALVANO010F010.ReadOnly = True
        Me.c13162ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c13162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13162ZALVANO010F010.ToolTipText = "管理状況"
        Me.c13162ZALVANO010F010.Width = 65
        '
        'c14162ZALVANO010F010
        '
        Me.c14162ZALVANO010F010.DataPropertyName = "KEEPLCT_RNM"
        Me.c14162ZALVANO010F010.FillWeight = 65.0!
        Me.c14162ZALVANO010F010.HeaderText = "保場所"
        Me.c14162ZALVANO010F010.Name = "c14162ZALVANO010F010"
        Me.c14162ZALVANO010F010.ReadOnly = True
        Me.c14162ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14162ZALVANO010F010.ToolTipText = "保管場所"
        Me.c14162ZALVANO010F010.Width = 65
        '
        'c15162ZALVANO010F010
        '
        Me.c15162ZALVANO010F010.HeaderText = ""
        Me.c15162ZALVANO010F010.ImageIdx = CType(9, TELREMEX.clsBmp.Enum_BmpType)
        Me.c15162ZALVANO010F010.Name = C_COL_LEND_DEL
        Me.c15162ZALVANO010F010.ReadOnly = True
        Me.c15162ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c15162ZALVANO010F010.Width = 24
        '
        'chk128ZALVANO010F010
        '
        Me.chk128ZALVANO010F010.Comment = ""
        Me.chk128ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk128ZALVANO010F010.LinkControls = New String() {""}
        Me.chk128ZALVANO010F010.Location = New System.Drawing.Point(11, 4)
        Me.chk128ZALVANO010F010.Name = "chk128ZALVANO010F010"
        Me.chk128ZALVANO010F010.Size = New System.Drawing.Size(77, 19)
        Me.chk128ZALVANO010F010.TabIndex = 0
        Me.chk128ZALVANO010F010.Text = "診療録"
        Me.chk128ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'chk129ZALVANO010F010
        '
        Me.chk129ZALVANO010F010.Comment = ""
        Me.chk129ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk129ZALVANO010F010.LinkControls = New String() {""}
        Me.chk129ZALVANO010F010.Location = New System.Drawing.Point(113, 4)
        Me.chk129ZALVANO010F010.Name = "chk129ZALVANO010F010"
        Me.chk129ZALVANO010F010.Size = New System.Drawing.Size(77, 19)
        Me.chk129ZALVANO010F010.TabIndex = 1
        Me.chk129ZALVANO010F010.Text = "サマリ"
        Me.chk129ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'chk130ZALVANO010F010
        '
        Me.chk130ZALVANO010F010.Comment = ""
        Me.chk130ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk130ZALVANO010F010.LinkControls = New String() {""}
        Me.chk130ZALVANO010F010.Location = New System.Drawing.Point(222, 4)
        Me.chk130ZALVANO010F010.Name = "chk130ZALVANO010F010"
        Me.chk130ZALVANO010F010.Size = New System.Drawing.Size(77, 19)
        Me.chk130ZALVANO010F010.TabIndex = 2
        Me.chk130ZALVANO010F010.Text = "看護サ"
        Me.chk130ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'chk131ZALVANO010F010
        '
        Me.chk131ZALVANO010F010.Comment = ""
        Me.chk131ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk131ZALVANO010F010.LinkControls = New String() {""}
        Me.chk131ZALVANO010F010.Location = New System.Drawing.Point(331, 4)
        Me.chk131ZALVANO010F010.Name = "chk131ZALVANO010F010"
        Me.chk131ZALVANO010F010.Size = New System.Drawing.Size(77, 19)
        Me.chk131ZALVANO010F010.TabIndex = 3
        Me.chk131ZALVANO010F010.Text = "OPE記"
        Me.chk131ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'chk132ZALVANO010F010
        '
        Me.chk132ZALVANO010F010.Comment = ""
        Me.chk132ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk132ZALVANO010F010.LinkControls = New String() {""}
        Me.chk132ZALVANO010F010.Location = New System.Drawing.Point(440, 4)
        Me.chk132ZALVANO010F010.Name = "chk132ZALVANO010F010"
        Me.chk132ZALVANO010F010.Size = New System.Drawing.Size(77, 19)
        Me.chk132ZALVANO010F010.TabIndex = 4
        Me.chk132ZALVANO010F010.Text = "フルム"
        Me.chk132ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'grp135ZALVANO010F010
        '
        Me.grp135ZALVANO010F010.Controls.Add(Me.rdo490ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.rdo146ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.rdo143ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.rdo144ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.rdo145ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.msk147ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.lbl138ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.cmb137ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.chk149ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.num148ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.dte140ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.dte142ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.chk136ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.chk139ZALVANO010F010)
        Me.grp135ZALVANO010F010.Controls.Add(Me.lbl141ZALVANO010F010)
        Me.grp135ZALVANO010F010.Location = New System.Drawing.Point(4, 17)
        Me.grp135ZALVANO010F010.Name = "grp135ZALVANO010F010"
        Me.grp135ZALVANO010F010.Size = New System.Drawing.Size(917, 64)
        Me.grp135ZALVANO010F010.TabIndex = 7
        Me.grp135ZALVANO010F010.TabStop = False
        '
        'rdo490ZALVANO010F010
        '
        Me.rdo490ZALVANO010F010.Location = New System.Drawing.Point(615, 14)
        Me.rdo490ZALVANO010F010.Name = "rdo490ZALVANO010F010"
        Me.rdo490ZALVANO010F010.Size = New System.Drawing.Size(186, 19)
        Me.rdo490ZALVANO010F010.TabIndex = 14
        Me.rdo490ZALVANO010F010.Text = C_SLIP_LABEL
        Me.rdo490ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo146ZALVANO010F010
        '
        Me.rdo146ZALVANO010F010.Location = New System.Drawing.Point(804, 14)
        Me.rdo146ZALVANO010F010.Name = "rdo146ZALVANO010F010"
        Me.rdo146ZALVANO010F010.Size = New System.Drawing.Size(107, 19)
        Me.rdo146ZALVANO010F010.TabIndex = 10
        Me.rdo146ZALVANO010F010.Text = "バーコード"
        Me.rdo146ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo143ZALVANO010F010
        '
        Me.rdo143ZALVANO010F010.Checked = True
        Me.rdo143ZALVANO010F010.Location = New System.Drawing.Point(308, 14)
        Me.rdo143ZALVANO010F010.Name = "rdo143ZALVANO010F010"
        Me.rdo143ZALVANO010F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo143ZALVANO010F010.TabIndex = 7
        Me.rdo143ZALVANO010F010.TabStop = True
        Me.rdo143ZALVANO010F010.Text = "患者番号"
        Me.rdo143ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo144ZALVANO010F010
        '
        Me.rdo144ZALVANO010F010.Location = New System.Drawing.Point(403, 14)
        Me.rdo144ZALVANO010F010.Name = "rdo144ZALVANO010F010"
        Me.rdo144ZALVANO010F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo144ZALVANO010F010.TabIndex = 8
        Me.rdo144ZALVANO010F010.Text = "病歴番号"
        Me.rdo144ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo145ZALVANO010F010
        '
        Me.rdo145ZALVANO010F010.Location = New System.Drawing.Point(498, 14)
        Me.rdo145ZALVANO010F010.Name = "rdo145ZALVANO010F010"
        Me.rdo145ZALVANO010F010.Size = New System.Drawing.Size(113, 19)
        Me.rdo145ZALVANO010F010.TabIndex = 9
        Me.rdo145ZALVANO010F010.Text = "患者番+入番"
        Me.rdo145ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'msk147ZALVANO010F010
        '
        Me.msk147ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk147ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk147ZALVANO010F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk147ZALVANO010F010.Location = New System.Drawing.Point(327, 38)
        Me.msk147ZALVANO010F010.Mask = "9999999999"
        Me.msk147ZALVANO010F010.Name = "msk147ZALVANO010F010"
        Me.msk147ZALVANO010F010.ResetOnSpace = False
        Me.msk147ZALVANO010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk147ZALVANO010F010.TabIndex = 11
        Me.msk147ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl138ZALVANO010F010
        '
        Me.lbl138ZALVANO010F010.AutoEllipsis = True
        Me.lbl138ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl138ZALVANO010F010.Location = New System.Drawing.Point(124, 13)
        Me.lbl138ZALVANO010F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl138ZALVANO010F010.Name = "lbl138ZALVANO010F010"
        Me.lbl138ZALVANO010F010.Size = New System.Drawing.Size(168, 20)
        Me.lbl138ZALVANO010F010.TabIndex = 2
        Me.lbl138ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb137ZALVANO010F010
        '
        Me.cmb137ZALVANO010F010.ColWidths = New String() {"2", "32"}
        Me.cmb137ZALVANO010F010.DisplayMember = "DEPT_CD"
        Me.cmb137ZALVANO010F010.DisplayMemberEx = "DEPT_NM"
        Me.cmb137ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb137ZALVANO010F010.DropDownWidth = 157
        Me.cmb137ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb137ZALVANO010F010.LinkControl = "lbl138ZALVANO010F010"
        Me.cmb137ZALVANO010F010.Location = New System.Drawing.Point(76, 12)
        Me.cmb137ZALVANO010F010.MaxLength = 2
        Me.cmb137ZALVANO010F010.Name = "cmb137ZALVANO010F010"
        Me.cmb137ZALVANO010F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb137ZALVANO010F010.TabIndex = 1
        Me.cmb137ZALVANO010F010.ValueMember = "DEPT_CD"
        '
        'chk149ZALVANO010F010
        '
        Me.chk149ZALVANO010F010.Comment = ""
        Me.chk149ZALVANO010F010.LinkControls = New String() {""}
        Me.chk149ZALVANO010F010.Location = New System.Drawing.Point(499, 40)
        Me.chk149ZALVANO010F010.Name = "chk149ZALVANO010F010"
        Me.chk149ZALVANO010F010.Size = New System.Drawing.Size(122, 19)
        Me.chk149ZALVANO010F010.TabIndex = 13
        Me.chk149ZALVANO010F010.Text = "最新のみ表示"
        Me.chk149ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'num148ZALVANO010F010
        '
        Me.num148ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num148ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num148ZALVANO010F010.Location = New System.Drawing.Point(416, 38)
        Me.num148ZALVANO010F010.Maximum = "999"
        Me.num148ZALVANO010F010.MaxLength = 3
        Me.num148ZALVANO010F010.Minimum = "1"
        Me.num148ZALVANO010F010.Name = "num148ZALVANO010F010"
        Me.num148ZALVANO010F010.Size = New System.Drawing.Size(31, 22)
        Me.num148ZALVANO010F010.TabIndex = 12
        Me.num148ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dte140ZALVANO010F010
        '
        Me.dte140ZALVANO010F010.AutoSize = True
        Me.dte140ZALVANO010F010.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte140ZALVANO010F010.DateValue = New Date(CType(0, Long))
        Me.dte140ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte140ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte140ZALVANO010F010.Location = New System.Drawing.Point(76, 37)
        Me.dte140ZALVANO010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.dte140ZALVANO010F010.Name = "dte140ZALVANO010F010"
        Me.dte140ZALVANO010F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte140ZALVANO010F010.Size = New System.Drawing.Size(115, 25)
        Me.dte140ZALVANO010F010.TabIndex = 4
        Me.dte140ZALVANO010F010.ToDateLinkControl = "dte142ZALVANO010F010"
        '
        'dte142ZALVANO010F010
        '
        Me.dte142ZALVANO010F010.AutoSize = True
        Me.dte142ZALVANO010F010.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte142ZALVANO010F010.DateValue = New Date(CType(0, Long))
        Me.dte142ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte142ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte142ZALVANO010F010.Location = New System.Drawing.Point(213, 37)
        Me.dte142ZALVANO010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.dte142ZALVANO010F010.Name = "dte142ZALVANO010F010"
        Me.dte142ZALVANO010F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte142ZALVANO010F010.Size = New System.Drawing.Size(115, 25)
        Me.dte142ZALVANO010F010.TabIndex = 6
        '
        'chk136ZALVANO010F010
        '
        Me.chk136ZALVANO010F010.Comment = ""
        Me.chk136ZALVANO010F010.LinkControls = New String() {"cmb137ZALVANO010F010"}
        Me.chk136ZALVANO010F010.Location = New System.Drawing.Point(7, 14)
        Me.chk136ZALVANO010F010.Name = "chk136ZALVANO010F010"
        Me.chk136ZALVANO010F010.Size = New System.Drawing.Size(74, 19)
        Me.chk136ZALVANO010F010.TabIndex = 0
        Me.chk136ZALVANO010F010.Text = "診療科"
        Me.chk136ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'chk139ZALVANO010F010
        '
        Me.chk139ZALVANO010F010.Comment = ""
        Me.chk139ZALVANO010F010.LinkControls = New String() {"dte140ZALVANO010F010", "dte142ZALVANO010F010"}
        Me.chk139ZALVANO010F010.Location = New System.Drawing.Point(7, 40)
        Me.chk139ZALVANO010F010.Name = "chk139ZALVANO010F010"
        Me.chk139ZALVANO010F010.Size = New System.Drawing.Size(74, 19)
        Me.chk139ZALVANO010F010.TabIndex = 3
        Me.chk139ZALVANO010F010.Text = C_LBLTITLE_END_KONZAI
        Me.chk139ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'lbl141ZALVANO010F010
        '
        Me.lbl141ZALVANO010F010.Location = New System.Drawing.Point(188, 42)
        Me.lbl141ZALVANO010F010.Name = "lbl141ZALVANO010F010"
        Me.lbl141ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl141ZALVANO010F010.TabIndex = 5
        Me.lbl141ZALVANO010F010.Text = "～"
        '
        'chk151ZALVANO010F010
        '
        Me.chk151ZALVANO010F010.Comment = ""
        Me.chk151ZALVANO010F010.LinkControls = New String() {""}
        Me.chk151ZALVANO010F010.Location = New System.Drawing.Point(1055, 47)
        Me.chk151ZALVANO010F010.Name = "chk151ZALVANO010F010"
        Me.chk151ZALVANO010F010.Size = New System.Drawing.Size(202, 19)
        Me.chk151ZALVANO010F010.TabIndex = 10
        Me.chk151ZALVANO010F010.Text = "貸出できるもののみ表示"
        Me.chk151ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'chk152ZALVANO010F010
        '
        Me.chk152ZALVANO010F010.Comment = ""
        Me.chk152ZALVANO010F010.LinkControls = New String() {""}
        Me.chk152ZALVANO010F010.Location = New System.Drawing.Point(1055, 66)
        Me.chk152ZALVANO010F010.Name = "chk152ZALVANO010F010"
        Me.chk152ZALVANO010F010.Size = New System.Drawing.Size(154, 19)
        Me.chk152ZALVANO010F010.TabIndex = 11
        Me.chk152ZALVANO010F010.Text = "表示と同時に選択"
        Me.chk152ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'btn134ZALVANO010F010
        '
        Me.btn134ZALVANO010F010.Location = New System.Drawing.Point(1174, 3)
        Me.btn134ZALVANO010F010.Name = "btn134ZALVANO010F010"
    End Sub

End Class
