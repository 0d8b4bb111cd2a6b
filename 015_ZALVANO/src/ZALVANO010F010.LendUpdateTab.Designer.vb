Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.btn437ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn437ZALVANO010F010.TabIndex = 2
        Me.btn437ZALVANO010F010.TabStop = False
        Me.btn437ZALVANO010F010.UseVisualStyleBackColor = True

        Me.pnl427ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl427ZALVANO010F010.Controls.Add(Me.lbl428ZALVANO010F010)
        Me.pnl427ZALVANO010F010.Location = New System.Drawing.Point(908, 510)
        Me.pnl427ZALVANO010F010.Name = "pnl427ZALVANO010F010"
        Me.pnl427ZALVANO010F010.Size = New System.Drawing.Size(67, 22)
        Me.pnl427ZALVANO010F010.TabIndex = 44

        Me.lbl428ZALVANO010F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl428ZALVANO010F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl428ZALVANO010F010.Name = "lbl428ZALVANO010F010"
        Me.lbl428ZALVANO010F010.Size = New System.Drawing.Size(63, 18)
        Me.lbl428ZALVANO010F010.TabIndex = 0
        Me.lbl428ZALVANO010F010.Text = "貸出票"
        Me.lbl428ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        '
        'cmb399ZALVANO010F010
        '
        Me.cmb399ZALVANO010F010.ColWidths = New String() {"2", "40"}
        Me.cmb399ZALVANO010F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDAIM
        Me.cmb399ZALVANO010F010.DisplayMember = "LENDAIM_CD"
        Me.cmb399ZALVANO010F010.DisplayMemberEx = "LENDAIM_NM"
        Me.cmb399ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb399ZALVANO010F010.DropDownWidth = 188
        Me.cmb399ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb399ZALVANO010F010.LinkControl = "lbl400ZALVANO010F010"
        Me.cmb399ZALVANO010F010.Location = New System.Drawing.Point(100, 439)
        Me.cmb399ZALVANO010F010.MaxLength = 2
        Me.cmb399ZALVANO010F010.Name = "cmb399ZALVANO010F010"
        Me.cmb399ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb399ZALVANO010F010.TabIndex = 16
        Me.cmb399ZALVANO010F010.ValueMember = "LENDAIM_CD"

        '
        'lbl398ZALVANO010F010
        '
        Me.lbl398ZALVANO010F010.Location = New System.Drawing.Point(6, 443)
        Me.lbl398ZALVANO010F010.Name = "lbl398ZALVANO010F010"
        Me.lbl398ZALVANO010F010.Size = New System.Drawing.Size(93, 15)
        Me.lbl398ZALVANO010F010.TabIndex = 15
        Me.lbl398ZALVANO010F010.Text = "  目  的"

        '
        'lbl400ZALVANO010F010
        '
        Me.lbl400ZALVANO010F010.AutoEllipsis = True
        Me.lbl400ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl400ZALVANO010F010.Location = New System.Drawing.Point(152, 440)
        Me.lbl400ZALVANO010F010.Name = "lbl400ZALVANO010F010"
        Me.lbl400ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl400ZALVANO010F010.TabIndex = 17
        Me.lbl400ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        '
        'cmb410ZALVANO010F010
        '
        Me.cmb410ZALVANO010F010.ColWidths = New String() {"3", "40"}
        Me.cmb410ZALVANO010F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDITEM_LCT
        Me.cmb410ZALVANO010F010.DisplayMember = "LCT_CD"
        Me.cmb410ZALVANO010F010.DisplayMemberEx = "LCT_NM"
        Me.cmb410ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb410ZALVANO010F010.DropDownWidth = 196
        Me.cmb410ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb410ZALVANO010F010.LinkControl = "lbl411ZALVANO010F010"
        Me.cmb410ZALVANO010F010.Location = New System.Drawing.Point(100, 463)
        Me.cmb410ZALVANO010F010.MaxLength = 3
        Me.cmb410ZALVANO010F010.Name = "cmb410ZALVANO010F010"
        Me.cmb410ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb410ZALVANO010F010.TabIndex = 27
        Me.cmb410ZALVANO010F010.ValueMember = "LCT_CD"

        '
        'lbl409ZALVANO010F010
        '
        Me.lbl409ZALVANO010F010.Location = New System.Drawing.Point(6, 467)
        Me.lbl409ZALVANO010F010.Name = "lbl409ZALVANO010F010"
        Me.lbl409ZALVANO010F010.Size = New System.Drawing.Size(93, 15)
        Me.lbl409ZALVANO010F010.TabIndex = 26
        Me.lbl409ZALVANO010F010.Text = "  場  所"

        '
        'lbl411ZALVANO010F010
        '
        Me.lbl411ZALVANO010F010.AutoEllipsis = True
        Me.lbl411ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl411ZALVANO010F010.Location = New System.Drawing.Point(152, 464)
        Me.lbl411ZALVANO010F010.Name = "lbl411ZALVANO010F010"
        Me.lbl411ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl411ZALVANO010F010.TabIndex = 28
        Me.lbl411ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        '
        'cmb407ZALVANO010F010
        '
        Me.cmb407ZALVANO010F010.ColWidths = New String() {"3", "20"}
        Me.cmb407ZALVANO010F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFFDIV
        Me.cmb407ZALVANO010F010.DisplayMember = "STAFFDIV_CD"
        Me.cmb407ZALVANO010F010.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb407ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb407ZALVANO010F010.DropDownWidth = 196
        Me.cmb407ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb407ZALVANO010F010.LinkControl = "lbl408ZALVANO010F010"
        Me.cmb407ZALVANO010F010.Location = New System.Drawing.Point(925, 438)
        Me.cmb407ZALVANO010F010.MaxLength = 3
        Me.cmb407ZALVANO010F010.Name = "cmb407ZALVANO010F010"
        Me.cmb407ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb407ZALVANO010F010.TabIndex = 24
        Me.cmb407ZALVANO010F010.ValueMember = "STAFFDIV_CD"

        '
        'lbl408ZALVANO010F010
        '
        Me.lbl408ZALVANO010F010.AutoEllipsis = True
        Me.lbl408ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl408ZALVANO010F010.Location = New System.Drawing.Point(977, 439)
        Me.lbl408ZALVANO010F010.Name = "lbl408ZALVANO010F010"
        Me.lbl408ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl408ZALVANO010F010.TabIndex = 25
        Me.lbl408ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        '
        'cmb404ZALVANO010F010
        '
        Me.cmb404ZALVANO010F010.ColWidths = New String() {"8", "40"}
        Me.cmb404ZALVANO010F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFF
        Me.cmb404ZALVANO010F010.DisplayMember = "STAFF_CD"
        Me.cmb404ZALVANO010F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb404ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb404ZALVANO010F010.DropDownWidth = 389
        Me.cmb404ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb404ZALVANO010F010.LinkControl = "txt405ZALVANO010F010"
        Me.cmb404ZALVANO010F010.LinkControlClearFlg = False
        Me.cmb404ZALVANO010F010.Location = New System.Drawing.Point(586, 439)
        Me.cmb404ZALVANO010F010.MaxLength = 8
        Me.cmb404ZALVANO010F010.Name = "cmb404ZALVANO010F010"
        Me.cmb404ZALVANO010F010.Size = New System.Drawing.Size(88, 23)
        Me.cmb404ZALVANO010F010.StaffCombo = True
        Me.cmb404ZALVANO010F010.TabIndex = 21
        Me.cmb404ZALVANO010F010.ValueMember = "STAFF_CD"

        '
        'cmb418ZALVANO010F010
        '
        Me.cmb418ZALVANO010F010.ColWidths = New String() {"3", "20"}
        Me.cmb418ZALVANO010F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFFDIV
        Me.cmb418ZALVANO010F010.DisplayMember = "STAFFDIV_CD"
        Me.cmb418ZALVANO010F010.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb418ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb418ZALVANO010F010.DropDownWidth = 196
        Me.cmb418ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb418ZALVANO010F010.LinkControl = "lbl419ZALVANO010F010"
        Me.cmb418ZALVANO010F010.Location = New System.Drawing.Point(925, 462)
        Me.cmb418ZALVANO010F010.MaxLength = 3
        Me.cmb418ZALVANO010F010.Name = "cmb418ZALVANO010F010"
        Me.cmb418ZALVANO010F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb418ZALVANO010F010.TabIndex = 35
        Me.cmb418ZALVANO010F010.ValueMember = "STAFFDIV_CD"

        '
        'lbl417ZALVANO010F010
        '
        Me.lbl417ZALVANO010F010.Location = New System.Drawing.Point(884, 466)
        Me.lbl417ZALVANO010F010.Name = "lbl417ZALVANO010F010"
        Me.lbl417ZALVANO010F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl417ZALVANO010F010.TabIndex = 34
        Me.lbl417ZALVANO010F010.Text = "部門"

        '
        'lbl419ZALVANO010F010
        '
        Me.lbl419ZALVANO010F010.AutoEllipsis = True
        Me.lbl419ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl419ZALVANO010F010.Location = New System.Drawing.Point(977, 463)
        Me.lbl419ZALVANO010F010.Name = "lbl419ZALVANO010F010"
        Me.lbl419ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl419ZALVANO010F010.TabIndex = 36
        Me.lbl419ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        '
        'btn426ZALVANO010F010
        '
        Me.btn426ZALVANO010F010.Location = New System.Drawing.Point(753, 535)
        Me.btn426ZALVANO010F010.Name = "btn426ZALVANO010F010"
        Me.btn426ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn426ZALVANO010F010.TabIndex = 43
        Me.btn426ZALVANO010F010.TabStop = False
        Me.btn426ZALVANO010F010.Text = "貸出更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn426ZALVANO010F010.UseVisualStyleBackColor = True

        '
        'cmb423ZALVANO010F010
        '
        Me.cmb423ZALVANO010F010.ColWidths = New String() {"8", "40"}
        Me.cmb423ZALVANO010F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFF
        Me.cmb423ZALVANO010F010.DisplayMember = "STAFF_CD"
        Me.cmb423ZALVANO010F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb423ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb423ZALVANO010F010.DropDownWidth = 389
        Me.cmb423ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb423ZALVANO010F010.LinkControl = "lbl424ZALVANO010F010"
        Me.cmb423ZALVANO010F010.Location = New System.Drawing.Point(100, 510)
        Me.cmb423ZALVANO010F010.MaxLength = 8
        Me.cmb423ZALVANO010F010.Name = "cmb423ZALVANO010F010"
        Me.cmb423ZALVANO010F010.Size = New System.Drawing.Size(88, 23)
        Me.cmb423ZALVANO010F010.StaffCombo = True
        Me.cmb423ZALVANO010F010.TabIndex = 40
        Me.cmb423ZALVANO010F010.ValueMember = "STAFF_CD"

        '
        'lbl424ZALVANO010F010
        '
        Me.lbl424ZALVANO010F010.AutoEllipsis = True
        Me.lbl424ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl424ZALVANO010F010.Location = New System.Drawing.Point(190, 511)
        Me.lbl424ZALVANO010F010.Name = "lbl424ZALVANO010F010"
        Me.lbl424ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl424ZALVANO010F010.TabIndex = 41
        Me.lbl424ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        '
        'cmb415ZALVANO010F010
        '
        Me.cmb415ZALVANO010F010.ColWidths = New String() {"8", "40"}
        Me.cmb415ZALVANO010F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFF
        Me.cmb415ZALVANO010F010.DisplayMember = "STAFF_CD"
        Me.cmb415ZALVANO010F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb415ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb415ZALVANO010F010.DropDownWidth = 389
        Me.cmb415ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb415ZALVANO010F010.LinkControl = "txt416ZALVANO010F010"
        Me.cmb415ZALVANO010F010.LinkControlClearFlg = False
        Me.cmb415ZALVANO010F010.Location = New System.Drawing.Point(586, 463)
        Me.cmb415ZALVANO010F010.MaxLength = 8
        Me.cmb415ZALVANO010F010.Name = "cmb415ZALVANO010F010"
        Me.cmb415ZALVANO010F010.Size = New System.Drawing.Size(88, 23)
        Me.cmb415ZALVANO010F010.StaffCombo = True
        Me.cmb415ZALVANO010F010.TabIndex = 32
        Me.cmb415ZALVANO010F010.ValueMember = "STAFF_CD"

        '
        'txt421ZALVANO010F010
        '
        Me.txt421ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt421ZALVANO010F010.Location = New System.Drawing.Point(100, 487)
        Me.txt421ZALVANO010F010.MaxLength = 100
        Me.txt421ZALVANO010F010.Name = "txt421ZALVANO010F010"
        Me.txt421ZALVANO010F010.Size = New System.Drawing.Size(1071, 22)
        Me.txt421ZALVANO010F010.TabIndex = 38

        '
        'lbl420ZALVANO010F010
        '
        Me.lbl420ZALVANO010F010.Location = New System.Drawing.Point(6, 490)
        Me.lbl420ZALVANO010F010.Name = "lbl420ZALVANO010F010"
        Me.lbl420ZALVANO010F010.Size = New System.Drawing.Size(93, 15)
        Me.lbl420ZALVANO010F010.TabIndex = 37
        Me.lbl420ZALVANO010F010.Text = " コメント"

        '
        'btn422ZALVANO010F010
        '
        Me.btn422ZALVANO010F010.ButtonText = "貸出取扱者"
        Me.btn422ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn422ZALVANO010F010.Location = New System.Drawing.Point(2, 510)
        Me.btn422ZALVANO010F010.Name = "btn422ZALVANO010F010"
        Me.btn422ZALVANO010F010.Size = New System.Drawing.Size(96, 23)
        Me.btn422ZALVANO010F010.TabIndex = 39
        Me.btn422ZALVANO010F010.TabStop = False

        '
        'btn425ZALVANO010F010
        '
        Me.btn425ZALVANO010F010.Location = New System.Drawing.Point(1174, 464)
        Me.btn425ZALVANO010F010.Name = "btn425ZALVANO010F010"
        Me.btn425ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn425ZALVANO010F010.TabIndex = 42
        Me.btn425ZALVANO010F010.TabStop = False
        Me.btn425ZALVANO010F010.Text = "貸出情報ｸﾘｱ(&M)"
        Me.btn425ZALVANO010F010.UseVisualStyleBackColor = True

        '
        'pnl429ZALVANO010F010
        '
        Me.pnl429ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl429ZALVANO010F010.Controls.Add(Me.btn431ZALVANO010F010)
        Me.pnl429ZALVANO010F010.Controls.Add(Me.btn430ZALVANO010F010)
        Me.pnl429ZALVANO010F010.Location = New System.Drawing.Point(908, 532)
        Me.pnl429ZALVANO010F010.Name = "pnl429ZALVANO010F010"
        Me.pnl429ZALVANO010F010.Size = New System.Drawing.Size(67, 50)
        Me.pnl429ZALVANO010F010.TabIndex = 45

        Me.btn431ZALVANO010F010.Location = New System.Drawing.Point(33, 12)
        Me.btn431ZALVANO010F010.Name = "btn431ZALVANO010F010"
        Me.btn431ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn431ZALVANO010F010.TabIndex = 1
        Me.btn431ZALVANO010F010.TabStop = False
        Me.btn431ZALVANO010F010.UseVisualStyleBackColor = True

        Me.btn430ZALVANO010F010.Location = New System.Drawing.Point(8, 12)
        Me.btn430ZALVANO010F010.Name = "btn430ZALVANO010F010"
        Me.btn430ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn430ZALVANO010F010.TabIndex = 0
        Me.btn430ZALVANO010F010.TabStop = False
        Me.btn430ZALVANO010F010.UseVisualStyleBackColor = True

        '
        'grp445ZALVANO010F010
        '
        Me.grp445ZALVANO010F010.Controls.Add(Me.rdo446ZALVANO010F010)
        Me.grp445ZALVANO010F010.Controls.Add(Me.rdo447ZALVANO010F010)
        Me.grp445ZALVANO010F010.Location = New System.Drawing.Point(1186, 522)
        Me.grp445ZALVANO010F010.Name = "grp445ZALVANO010F010"
        Me.grp445ZALVANO010F010.Size = New System.Drawing.Size(71, 60)
        Me.grp445ZALVANO010F010.TabIndex = 51
        Me.grp445ZALVANO010F010.TabStop = False

        Me.rdo446ZALVANO010F010.Checked = True
        Me.rdo446ZALVANO010F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo446ZALVANO010F010.Name = "rdo446ZALVANO010F010"
        Me.rdo446ZALVANO010F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo446ZALVANO010F010.TabIndex = 0
        Me.rdo446ZALVANO010F010.TabStop = True
        Me.rdo446ZALVANO010F010.Text = "有り"
        Me.rdo446ZALVANO010F010.UseVisualStyleBackColor = True

        Me.rdo447ZALVANO010F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo447ZALVANO010F010.Name = "rdo447ZALVANO010F010"
        Me.rdo447ZALVANO010F010.Size = New System.Drawing.Size(58, 19)
        Me.rdo447ZALVANO010F010.TabIndex = 1
        Me.rdo447ZALVANO010F010.Text = "無し"
        Me.rdo447ZALVANO010F010.UseVisualStyleBackColor = True

        Me.lbl406ZALVANO010F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl406ZALVANO010F010.Location = New System.Drawing.Point(884, 442)
        Me.lbl406ZALVANO010F010.Name = "lbl406ZALVANO010F010"
        Me.lbl406ZALVANO010F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl406ZALVANO010F010.TabIndex = 23
        Me.lbl406ZALVANO010F010.Text = "部門"

        Me.dte413ZALVANO010F010.DateValue = New Date(CType(0, Long))
        Me.dte413ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte413ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte413ZALVANO010F010.Location = New System.Drawing.Point(386, 463)
        Me.dte413ZALVANO010F010.Name = "dte413ZALVANO010F010"
        Me.dte413ZALVANO010F010.Size = New System.Drawing.Size(114, 24)
        Me.dte413ZALVANO010F010.TabIndex = 30

        Me.dte402ZALVANO010F010.DateValue = New Date(CType(0, Long))
        Me.dte402ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte402ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte402ZALVANO010F010.Location = New System.Drawing.Point(386, 440)
        Me.dte402ZALVANO010F010.Name = "dte402ZALVANO010F010"
        Me.dte402ZALVANO010F010.Size = New System.Drawing.Size(114, 24)
        Me.dte402ZALVANO010F010.TabIndex = 19

        Me.lbl412ZALVANO010F010.Location = New System.Drawing.Point(300, 467)
        Me.lbl412ZALVANO010F010.Name = "lbl412ZALVANO010F010"
        Me.lbl412ZALVANO010F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl412ZALVANO010F010.TabIndex = 29
        Me.lbl412ZALVANO010F010.Text = "返却予定日"

        Me.lbl401ZALVANO010F010.BackColor = System.Drawing.SystemColors.Control
        Me.lbl401ZALVANO010F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl401ZALVANO010F010.Location = New System.Drawing.Point(300, 443)
        Me.lbl401ZALVANO010F010.Name = "lbl401ZALVANO010F010"
        Me.lbl401ZALVANO010F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl401ZALVANO010F010.TabIndex = 18
        Me.lbl401ZALVANO010F010.Text = "  貸出日"

        Me.dgv397ZALVANO010F010.AllowUserToAddRows = False
        Me.dgv397ZALVANO010F010.AllowUserToDeleteRows = False
        Me.dgv397ZALVANO010F010.AllowUserToResizeRows = False
        Me.dgv397ZALVANO010F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv397ZALVANO010F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01397ZALVANO010F010, Me.c02397ZALVANO010F010, Me.c03397ZALVANO010F010, Me.c04397ZALVANO010F010, Me.c05397ZALVANO010F010, Me.c06397ZALVANO010F010, Me.c07397ZALVANO010F010, Me.c08397ZALVANO010F010, Me.c09397ZALVANO010F010, Me.c10397ZALVANO010F010, Me.c11397ZALVANO010F010, Me.c12397ZALVANO010F010, Me.c13397ZALVANO010F010, Me.c14397ZALVANO010F010, Me.c15397ZALVANO010F010})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv397ZALVANO010F010.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgv397ZALVANO010F010.EnableHeadersVisualStyles = False
        Me.dgv397ZALVANO010F010.Location = New System.Drawing.Point(6, 107)
        Me.dgv397ZALVANO010F010.MultiSelect = False
        Me.dgv397ZALVANO010F010.Name = "dgv397ZALVANO010F010"
        Me.dgv397ZALVANO010F010.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv397ZALVANO010F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv397ZALVANO010F010.RowHeadersVisible = False
        Me.dgv397ZALVANO010F010.RowTemplate.Height = 23
        Me.dgv397ZALVANO010F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv397ZALVANO010F010.Size = New System.Drawing.Size(1251, 324)
        Me.dgv397ZALVANO010F010.TabIndex = 14
        Me.dgv397ZALVANO010F010.TabStop = False

        'c01397ZALVANO010F010
        Me.c01397ZALVANO010F010.DataPropertyName = "SELECTED"
        Me.c01397ZALVANO010F010.FalseValue = "0"
        Me.c01397ZALVANO010F010.HeaderText = ""
        Me.c01397ZALVANO010F010.Name = C_COL_LENDUPDATE_SELECTED
        Me.c01397ZALVANO010F010.ReadOnly = True
        Me.c01397ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c01397ZALVANO010F010.TrueValue = "-1"
        Me.c01397ZALVANO010F010.Width = 25

        'c02397ZALVANO010F010
        Me.c02397ZALVANO010F010.DataPropertyName = "SLIP_CD"
        Me.c02397ZALVANO010F010.FillWeight = 95.0!
        Me.c02397ZALVANO010F010.HeaderText = C_SLIP_LABEL
        Me.c02397ZALVANO010F010.Name = "c02397ZALVANO010F010"
        Me.c02397ZALVANO010F010.ReadOnly = True
        Me.c02397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02397ZALVANO010F010.ToolTipText = C_SLIP_LABEL
        Me.c02397ZALVANO010F010.Width = 95

        'c03397ZALVANO010F010
        Me.c03397ZALVANO010F010.DataPropertyName = "PATIENT_NO"
        Me.c03397ZALVANO010F010.FillWeight = 95.0!
        Me.c03397ZALVANO010F010.HeaderText = "患者番号"
        Me.c03397ZALVANO010F010.Name = C_COL_LENDUPDATE_PATIENT_NO
        Me.c03397ZALVANO010F010.ReadOnly = True
        Me.c03397ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c03397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03397ZALVANO010F010.ToolTipText = "患者番号"
        Me.c03397ZALVANO010F010.Width = 95

        'c04397ZALVANO010F010
        Me.c04397ZALVANO010F010.DataPropertyName = C_SORT_HISTORY_NO_SRC
        Me.c04397ZALVANO010F010.FillWeight = 70.0!
        Me.c04397ZALVANO010F010.HeaderText = "歴番号"
        Me.c04397ZALVANO010F010.Name = "c04397ZALVANO010F010"
        Me.c04397ZALVANO010F010.ReadOnly = True
        Me.c04397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04397ZALVANO010F010.ToolTipText = "歴番号"
        Me.c04397ZALVANO010F010.Width = 70

        'c05397ZALVANO010F010
        Me.c05397ZALVANO010F010.DataPropertyName = "BYOREKI_NO"
        Me.c05397ZALVANO010F010.FillWeight = 95.0!
        Me.c05397ZALVANO010F010.HeaderText = "病歴番号"
        Me.c05397ZALVANO010F010.Name = "c05397ZALVANO010F010"
        Me.c05397ZALVANO010F010.ReadOnly = True
        Me.c05397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05397ZALVANO010F010.ToolTipText = "病歴番号"
        Me.c05397ZALVANO010F010.Width = 95

        'c06397ZALVANO010F010
        Me.c06397ZALVANO010F010.DataPropertyName = "PATIENT_NM"
        Me.c06397ZALVANO010F010.FillWeight = 120.0!
        Me.c06397ZALVANO010F010.HeaderText = "氏名"
        Me.c06397ZALVANO010F010.Name = "c06397ZALVANO010F010"
        Me.c06397ZALVANO010F010.ReadOnly = True
        Me.c06397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06397ZALVANO010F010.ToolTipText = "氏名"
        Me.c06397ZALVANO010F010.Width = 120

        'c07397ZALVANO010F010
        Me.c07397ZALVANO010F010.DataPropertyName = "DEPT_RNM"
        Me.c07397ZALVANO010F010.FillWeight = 65.0!
        Me.c07397ZALVANO010F010.HeaderText = "診療科"
        Me.c07397ZALVANO010F010.Name = "c07397ZALVANO010F010"
        Me.c07397ZALVANO010F010.ReadOnly = True
        Me.c07397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07397ZALVANO010F010.ToolTipText = "診療科"
        Me.c07397ZALVANO010F010.Width = 65

        'c08397ZALVANO010F010
        Me.c08397ZALVANO010F010.DataPropertyName = "START_DT"
        Me.c08397ZALVANO010F010.FillWeight = 110.0!
        Me.c08397ZALVANO010F010.HeaderText = C_GRDTITLE_START_KONZAI
        Me.c08397ZALVANO010F010.Name = C_COL_LENDUPDATE_START_DT
        Me.c08397ZALVANO010F010.ReadOnly = True
        Me.c08397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08397ZALVANO010F010.ToolTipText = C_GRDTITLE_START_KONZAI
        Me.c08397ZALVANO010F010.Width = 110

        'c09397ZALVANO010F010
        Me.c09397ZALVANO010F010.DataPropertyName = "END_DT"
        Me.c09397ZALVANO010F010.FillWeight = 110.0!
        Me.c09397ZALVANO010F010.HeaderText = C_GRDTITLE_END_KONZAI
        Me.c09397ZALVANO010F010.Name = C_COL_LENDUPDATE_END_DT
        Me.c09397ZALVANO010F010.ReadOnly = True
        Me.c09397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09397ZALVANO010F010.ToolTipText = C_GRDTITLE_END_KONZAI
        Me.c09397ZALVANO010F010.Width = 110

        'c10397ZALVANO010F010
        Me.c10397ZALVANO010F010.DataPropertyName = "DOCTOR_NM"
        Me.c10397ZALVANO010F010.FillWeight = 120.0!
        Me.c10397ZALVANO010F010.HeaderText = "医師"
        Me.c10397ZALVANO010F010.Name = "c10397ZALVANO010F010"
        Me.c10397ZALVANO010F010.ReadOnly = True
        Me.c10397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10397ZALVANO010F010.ToolTipText = "医師"
        Me.c10397ZALVANO010F010.Width = 120

        'c11397ZALVANO010F010
        Me.c11397ZALVANO010F010.DataPropertyName = "CNT"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c11397ZALVANO010F010.DefaultCellStyle = DataGridViewCellStyle3
        Me.c11397ZALVANO010F010.FillWeight = 50.0!
        Me.c11397ZALVANO010F010.HeaderText = "数"
        Me.c11397ZALVANO010F010.Name = "c11397ZALVANO010F010"
        Me.c11397ZALVANO010F010.ReadOnly = True
        Me.c11397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11397ZALVANO010F010.ToolTipText = "数"
        Me.c11397ZALVANO010F010.Width = 50

        'c12397ZALVANO010F010
        Me.c12397ZALVANO010F010.DataPropertyName = "LENDITEM_RNM"
        Me.c12397ZALVANO010F010.FillWeight = 65.0!
        Me.c12397ZALVANO010F010.HeaderText = "貸出物"
        Me.c12397ZALVANO010F010.Name = "c12397ZALVANO010F010"
        Me.c12397ZALVANO010F010.ReadOnly = True
        Me.c12397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12397ZALVANO010F010.ToolTipText = "貸出物"
        Me.c12397ZALVANO010F010.Width = 65

        'c13397ZALVANO010F010
        Me.c13397ZALVANO010F010.DataPropertyName = "MNGSTATUS1_RNM"
        Me.c13397ZALVANO010F010.FillWeight = 65.0!
        Me.c13397ZALVANO010F010.HeaderText = "管理"
        Me.c13397ZALVANO010F010.Name = C_COL_LENDUPDATE_MNGSTATUS
        Me.c13397ZALVANO010F010.ReadOnly = True
        Me.c13397ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c13397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13397ZALVANO010F010.ToolTipText = "管理状況"
        Me.c13397ZALVANO010F010.Width = 65

        'c14397ZALVANO010F010
        Me.c14397ZALVANO010F010.DataPropertyName = "KEEPLCT_RNM"
        Me.c14397ZALVANO010F010.FillWeight = 65.0!
        Me.c14397ZALVANO010F010.HeaderText = "保場所"
        Me.c14397ZALVANO010F010.Name = "c14397ZALVANO010F010"
        Me.c14397ZALVANO010F010.ReadOnly = True
        Me.c14397ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14397ZALVANO010F010.ToolTipText = "保管場所"
        Me.c14397ZALVANO010F010.Width = 65

        'c15397ZALVANO010F010
        Me.c15397ZALVANO010F010.HeaderText = ""
        Me.c15397ZALVANO010F010.ImageIdx = TELREMEX.clsBmp.Enum_BmpType.Delete
        Me.c15397ZALVANO010F010.Name = C_COL_LENDUPDATE_DEL
        Me.c15397ZALVANO010F010.ReadOnly = True
        Me.c15397ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c15397ZALVANO010F010.Width = 24

        Me.chk387ZALVANO010F010.Comment = ""
        Me.chk387ZALVANO010F010.LinkControls = New String() {""}
        Me.chk387ZALVANO010F010.Location = New System.Drawing.Point(1055, 66)
        Me.chk387ZALVANO010F010.Name = "chk387ZALVANO010F010"
        Me.chk387ZALVANO010F010.Size = New System.Drawing.Size(155, 19)
        Me.chk387ZALVANO010F010.TabIndex = 3
        Me.chk387ZALVANO010F010.Text = "表示と同時に選択"
        Me.chk387ZALVANO010F010.UseVisualStyleBackColor = True

        '
        'grp382ZALVANO010F010
        '
        Me.grp382ZALVANO010F010.Controls.Add(Me.rdo385ZALVANO010F010)
        Me.grp382ZALVANO010F010.Controls.Add(Me.rdo384ZALVANO010F010)
        Me.grp382ZALVANO010F010.Controls.Add(Me.rdo383ZALVANO010F010)
        Me.grp382ZALVANO010F010.Controls.Add(Me.msk386ZALVANO010F010)
        Me.grp382ZALVANO010F010.Location = New System.Drawing.Point(4, 17)
        Me.grp382ZALVANO010F010.Name = "grp382ZALVANO010F010"
        Me.grp382ZALVANO010F010.Size = New System.Drawing.Size(306, 64)
        Me.grp382ZALVANO010F010.TabIndex = 0
        Me.grp382ZALVANO010F010.TabStop = False

        Me.rdo385ZALVANO010F010.Location = New System.Drawing.Point(197, 14)
        Me.rdo385ZALVANO010F010.Name = "rdo385ZALVANO010F010"
        Me.rdo385ZALVANO010F010.Size = New System.Drawing.Size(107, 19)
        Me.rdo385ZALVANO010F010.TabIndex = 3
        Me.rdo385ZALVANO010F010.Text = "バーコード"
        Me.rdo385ZALVANO010F010.UseVisualStyleBackColor = True

        Me.rdo384ZALVANO010F010.Location = New System.Drawing.Point(102, 14)
        Me.rdo384ZALVANO010F010.Name = "rdo384ZALVANO010F010"
        Me.rdo384ZALVANO010F010.Size = New System.Drawing.Size(90, 19)
        Me.rdo384ZALVANO010F010.TabIndex = 2
        Me.rdo384ZALVANO010F010.Text = C_SLIP_LABEL
        Me.rdo384ZALVANO010F010.UseVisualStyleBackColor = True

        Me.rdo383ZALVANO010F010.Checked = True
        Me.rdo383ZALVANO010F010.Location = New System.Drawing.Point(7, 14)
        Me.rdo383ZALVANO010F010.Name = "rdo383ZALVANO010F010"
        Me.rdo383ZALVANO010F010.Size = New System.Drawing.Size(90, 19)
        Me.rdo383ZALVANO010F010.TabIndex = 0
        Me.rdo383ZALVANO010F010.TabStop = True
        Me.rdo383ZALVANO010F010.Text = "患者番号"
        Me.rdo383ZALVANO010F010.UseVisualStyleBackColor = True

        Me.msk386ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk386ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk386ZALVANO010F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk386ZALVANO010F010.Location = New System.Drawing.Point(6, 38)
        Me.msk386ZALVANO010F010.Mask = "9999999999"
        Me.msk386ZALVANO010F010.Name = "msk386ZALVANO010F010"
        Me.msk386ZALVANO010F010.ResetOnSpace = False
        Me.msk386ZALVANO010F010.Size = New System.Drawing.Size(86, 22)
        Me.msk386ZALVANO010F010.TabIndex = 4
        Me.msk386ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right

        '
        'tpg448ZALVANO010F010
        '
        Me.tpg448ZALVANO010F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg448ZALVANO010F010.Controls.Add(Me.btn463ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.lbl472ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.lbl473ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.btn467ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.btn468ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.btn469ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.btn465ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.btn466ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.lbl470ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.lbl471ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.dgv474ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.grp449ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.chk464ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Controls.Add(Me.btn475ZALVANO010F010)
        Me.tpg448ZALVANO010F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg448ZALVANO010F010.Name = "tpg448ZALVANO010F010"
        Me.tpg448ZALVANO010F010.Size = New System.Drawing.Size(1262, 584)
        Me.tpg448ZALVANO010F010.TabIndex = 203
        Me.tpg448ZALVANO010F010.Text = "監査"

        Me.btn463ZALVANO010F010.Location = New System.Drawing.Point(734, 32)
        Me.btn463ZALVANO010F010.Name = "btn463ZALVANO010F010"
        Me.btn463ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn463ZALVANO010F010.TabIndex = 2
        Me.btn463ZALVANO010F010.TabStop = False
        Me.btn463ZALVANO010F010.Text = "条件検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&W)"
        Me.btn463ZALVANO010F010.UseVisualStyleBackColor = True

        Me.lbl472ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl472ZALVANO010F010.Location = New System.Drawing.Point(1169, 86)
        Me.lbl472ZALVANO010F010.Name = "lbl472ZALVANO010F010"
        Me.lbl472ZALVANO010F010.Size = New System.Drawing.Size(64, 20)
        Me.lbl472ZALVANO010F010.TabIndex = 12
        Me.lbl472ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lbl473ZALVANO010F010.Location = New System.Drawing.Point(1232, 89)
        Me.lbl473ZALVANO010F010.Name = "lbl473ZALVANO010F010"
        Me.lbl473ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl473ZALVANO010F010.TabIndex = 13
        Me.lbl473ZALVANO010F010.Text = "件"

        Me.btn467ZALVANO010F010.Location = New System.Drawing.Point(236, 84)
        Me.btn467ZALVANO010F010.Name = "btn467ZALVANO010F010"
        Me.btn467ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
        Me.btn467ZALVANO010F010.TabIndex = 6
        Me.btn467ZALVANO010F010.TabStop = False
        Me.btn467ZALVANO010F010.Text = "並べ替え"
        Me.btn467ZALVANO010F010.UseVisualStyleBackColor = True

        Me.btn468ZALVANO010F010.Location = New System.Drawing.Point(351, 84)
        Me.btn468ZALVANO010F010.Name = "btn468ZALVANO010F010"
        Me.btn468ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
        Me.btn468ZALVANO010F010.TabIndex = 7
        Me.btn468ZALVANO010F010.TabStop = False
        Me.btn468ZALVANO010F010.Text = "選択外クリア"
        Me.btn468ZALVANO010F010.UseVisualStyleBackColor = True

        Me.btn469ZALVANO010F010.Location = New System.Drawing.Point(466, 84)
        Me.btn469ZALVANO010F010.Name = "btn469ZALVANO010F010"
        Me.btn469ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
        Me.btn469ZALVANO010F010.TabIndex = 8
        Me.btn469ZALVANO010F010.TabStop = False
        Me.btn469ZALVANO010F010.Text = "全クリア"
        Me.btn469ZALVANO010F010.UseVisualStyleBackColor = True

        Me.btn465ZALVANO010F010.Location = New System.Drawing.Point(6, 84)
        Me.btn465ZALVANO010F010.Name = "btn465ZALVANO010F010"
        Me.btn465ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
        Me.btn465ZALVANO010F010.TabIndex = 4
        Me.btn465ZALVANO010F010.TabStop = False
        Me.btn465ZALVANO010F010.Text = "全選択"
        Me.btn465ZALVANO010F010.UseVisualStyleBackColor = True

        Me.btn466ZALVANO010F010.Location = New System.Drawing.Point(121, 84)
        Me.btn466ZALVANO010F010.Name = "btn466ZALVANO010F010"
        Me.btn466ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
        Me.btn466ZALVANO010F010.TabIndex = 5
        Me.btn466ZALVANO010F010.TabStop = False
        Me.btn466ZALVANO010F010.Text = "全解除"
        Me.btn466ZALVANO010F010.UseVisualStyleBackColor = True

        Me.lbl470ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl470ZALVANO010F010.Location = New System.Drawing.Point(1092, 86)
        Me.lbl470ZALVANO010F010.Name = "lbl470ZALVANO010F010"
        Me.lbl470ZALVANO010F010.Size = New System.Drawing.Size(64, 20)
        Me.lbl470ZALVANO010F010.TabIndex = 10
        Me.lbl470ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight

        Me.lbl471ZALVANO010F010.Location = New System.Drawing.Point(1155, 89)
        Me.lbl471ZALVANO010F010.Name = "lbl471ZALVANO010F010"
        Me.lbl471ZALVANO010F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl471ZALVANO010F010.TabIndex = 11
        Me.lbl471ZALVANO010F010.Text = "/"

        Me.dgv474ZALVANO010F010.AllowUserToAddRows = False
        Me.dgv474ZALVANO010F010.AllowUserToDeleteRows = False
        Me.dgv474ZALVANO010F010.AllowUserToResizeRows = False
        Me.dgv474ZALVANO010F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv474ZALVANO010F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01474ZALVANO010F010, Me.c02474ZALVANO010F010, Me.c03474ZALVANO010F010, Me.c04474ZALVANO010F010, Me.c05474ZALVANO010F010, Me.c06474ZALVANO010F010, Me.c07474ZALVANO010F010, Me.c08474ZALVANO010F010, Me.c09474ZALVANO010F010, Me.c10474ZALVANO010F010, Me.c11474ZALVANO010F010, Me.c12474ZALVANO010F010, Me.c13474ZALVANO010F010, Me.c14474ZALVANO010F010, Me.c15474ZALVANO010F010, Me.c16474ZALVANO010F010})
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle91.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle91.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle91.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle91.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle91.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle91.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv474ZALVANO010F010.DefaultCellStyle = DataGridViewCellStyle91
        Me.dgv474ZALVANO010F010.EnableHeadersVisualStyles = False
        Me.dgv474ZALVANO010F010.Location = New System.Drawing.Point(6, 107)
        Me.dgv474ZALVANO010F010.MultiSelect = False
        Me.dgv474ZALVANO010F010.Name = "dgv474ZALVANO010F010"
        Me.dgv474ZALVANO010F010.ReadOnly = True
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle92.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle92.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle92.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv474ZALVANO010F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle92
        Me.dgv474ZALVANO010F010.RowHeadersVisible = False
        Me.dgv474ZALVANO010F010.RowTemplate.Height = 23
        Me.dgv474ZALVANO010F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv474ZALVANO010F010.Size = New System.Drawing.Size(1251, 416)
        Me.dgv474ZALVANO010F010.TabIndex = 14

        'c01474ZALVANO010F010
        Me.c01474ZALVANO010F010.DataPropertyName = "SELECTED"
        Me.c01474ZALVANO010F010.FalseValue = "0"
        Me.c01474ZALVANO010F010.HeaderText = ""
        Me.c01474ZALVANO010F010.Name = C_COL_INSPECT_SELECTED
        Me.c01474ZALVANO010F010.ReadOnly = True
        Me.c01474ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c01474ZALVANO010F010.TrueValue = "-1"
        Me.c01474ZALVANO010F010.Width = 25

        'c02474ZALVANO010F010
        Me.c02474ZALVANO010F010.DataPropertyName = "PATIENT_NO"
        Me.c02474ZALVANO010F010.FillWeight = 95.0!
        Me.c02474ZALVANO010F010.HeaderText = "患者番号"
        Me.c02474ZALVANO010F010.Name = C_COL_INSPECT_PATIENT_NO
        Me.c02474ZALVANO010F010.ReadOnly = True
        Me.c02474ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c02474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02474ZALVANO010F010.ToolTipText = "患者番号"
        Me.c02474ZALVANO010F010.Width = 95

        'c03474ZALVANO010F010
        Me.c03474ZALVANO010F010.DataPropertyName = C_SORT_HISTORY_NO_SRC
        Me.c03474ZALVANO010F010.FillWeight = 70.0!
        Me.c03474ZALVANO010F010.HeaderText = "歴番号"
        Me.c03474ZALVANO010F010.Name = "c03474ZALVANO010F010"
        Me.c03474ZALVANO010F010.ReadOnly = True
        Me.c03474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03474ZALVANO010F010.ToolTipText = "歴番号"
        Me.c03474ZALVANO010F010.Width = 70

        'c04474ZALVANO010F010
        Me.c04474ZALVANO010F010.DataPropertyName = "BYOREKI_NO"
        Me.c04474ZALVANO010F010.FillWeight = 95.0!
        Me.c04474ZALVANO010F010.HeaderText = "病歴番号"
        Me.c04474ZALVANO010F010.Name = "c04474ZALVANO010F010"
        Me.c04474ZALVANO010F010.ReadOnly = True
        Me.c04474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04474ZALVANO010F010.ToolTipText = "病歴番号"
        Me.c04474ZALVANO010F010.Width = 95

        'c05474ZALVANO010F010
        Me.c05474ZALVANO010F010.DataPropertyName = "PATIENT_NM"
        Me.c05474ZALVANO010F010.FillWeight = 120.0!
        Me.c05474ZALVANO010F010.HeaderText = "氏名"
        Me.c05474ZALVANO010F010.Name = "c05474ZALVANO010F010"
        Me.c05474ZALVANO010F010.ReadOnly = True
        Me.c05474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05474ZALVANO010F010.ToolTipText = "氏名"
        Me.c05474ZALVANO010F010.Width = 120

        'c06474ZALVANO010F010
        Me.c06474ZALVANO010F010.DataPropertyName = "DEPT_RNM"
        Me.c06474ZALVANO010F010.FillWeight = 65.0!
        Me.c06474ZALVANO010F010.HeaderText = "診療科"
        Me.c06474ZALVANO010F010.Name = "c06474ZALVANO010F010"
        Me.c06474ZALVANO010F010.ReadOnly = True
        Me.c06474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06474ZALVANO010F010.ToolTipText = "診療科"
        Me.c06474ZALVANO010F010.Width = 65

        'c07474ZALVANO010F010
        Me.c07474ZALVANO010F010.DataPropertyName = "START_DT"
        Me.c07474ZALVANO010F010.FillWeight = 95.0!
        Me.c07474ZALVANO010F010.HeaderText = C_GRDTITLE_START
        Me.c07474ZALVANO010F010.Name = C_COL_INSPECT_START_DT
        Me.c07474ZALVANO010F010.ReadOnly = True
        Me.c07474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07474ZALVANO010F010.ToolTipText = C_GRDTITLE_START
        Me.c07474ZALVANO010F010.Width = 95

        'c08474ZALVANO010F010
        Me.c08474ZALVANO010F010.DataPropertyName = "END_DT"
        Me.c08474ZALVANO010F010.FillWeight = 95.0!
        Me.c08474ZALVANO010F010.HeaderText = "終了日"
        Me.c08474ZALVANO010F010.Name = C_COL_INSPECT_END_DT
        Me.c08474ZALVANO010F010.ReadOnly = True
        Me.c08474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08474ZALVANO010F010.ToolTipText = "終了日"
        Me.c08474ZALVANO010F010.Width = 95

        'c09474ZALVANO010F010
        Me.c09474ZALVANO010F010.DataPropertyName = "DOCTOR_NM"
        Me.c09474ZALVANO010F010.FillWeight = 120.0!
        Me.c09474ZALVANO010F010.HeaderText = "医師"
        Me.c09474ZALVANO010F010.Name = "c09474ZALVANO010F010"
        Me.c09474ZALVANO010F010.ReadOnly = True
        Me.c09474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09474ZALVANO010F010.ToolTipText = "医師"
        Me.c09474ZALVANO010F010.Width = 120

        'c10474ZALVANO010F010
        Me.c10474ZALVANO010F010.DataPropertyName = "AUDIT"
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.c10474ZALVANO010F010.DefaultCellStyle = DataGridViewCellStyle93
        Me.c10474ZALVANO010F010.FillWeight = 55.0!
        Me.c10474ZALVANO010F010.HeaderText = "監査"
        Me.c10474ZALVANO010F010.Name = C_COL_INSPECT_AUDIT
        Me.c10474ZALVANO010F010.ReadOnly = True
        Me.c10474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10474ZALVANO010F010.ToolTipText = "監査"
        Me.c10474ZALVANO010F010.Width = 55

        'c11474ZALVANO010F010
        Me.c11474ZALVANO010F010.DataPropertyName = "FINISH"
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.c11474ZALVANO010F010.DefaultCellStyle = DataGridViewCellStyle94
        Me.c11474ZALVANO010F010.FillWeight = 55.0!
        Me.c11474ZALVANO010F010.HeaderText = "完了"
        Me.c11474ZALVANO010F010.Name = C_COL_INSPECT_FINISH
        Me.c11474ZALVANO010F010.ReadOnly = True
        Me.c11474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11474ZALVANO010F010.ToolTipText = "完了"
        Me.c11474ZALVANO010F010.Width = 55

        'c12474ZALVANO010F010
        Me.c12474ZALVANO010F010.DataPropertyName = "INSPECT_FINISHING_DT"
        Me.c12474ZALVANO010F010.FillWeight = 95.0!
        Me.c12474ZALVANO010F010.HeaderText = "完了日"
        Me.c12474ZALVANO010F010.Name = "c12474ZALVANO010F010"
        Me.c12474ZALVANO010F010.ReadOnly = True
        Me.c12474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12474ZALVANO010F010.ToolTipText = "完了日"
        Me.c12474ZALVANO010F010.Width = 95

        'c13474ZALVANO010F010
        Me.c13474ZALVANO010F010.DataPropertyName = "RECORD_MNGSTATUS_RNM"
        Me.c13474ZALVANO010F010.FillWeight = 65.0!
        Me.c13474ZALVANO010F010.HeaderText = "診管理"
        Me.c13474ZALVANO010F010.Name = C_COL_INSPECT_RECORD_MNGSTATUS
        Me.c13474ZALVANO010F010.ReadOnly = True
        Me.c13474ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c13474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13474ZALVANO010F010.ToolTipText = "診療録管理状況"
        Me.c13474ZALVANO010F010.Width = 65

        'c14474ZALVANO010F010
        Me.c14474ZALVANO010F010.DataPropertyName = "RECORD_ARG_STATUS_RNM"
        Me.c14474ZALVANO010F010.FillWeight = 65.0!
        Me.c14474ZALVANO010F010.HeaderText = "診整理"
        Me.c14474ZALVANO010F010.Name = C_COL_INSPECT_ARG_MNGSTATUS
        Me.c14474ZALVANO010F010.ReadOnly = True
        Me.c14474ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c14474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14474ZALVANO010F010.ToolTipText = "診療録整理状況"
        Me.c14474ZALVANO010F010.Width = 65

        'c15474ZALVANO010F010
        Me.c15474ZALVANO010F010.DataPropertyName = "SUMMARY_MNGSTATUS_RNM"
        Me.c15474ZALVANO010F010.FillWeight = 65.0!
        Me.c15474ZALVANO010F010.HeaderText = "サ管理"
        Me.c15474ZALVANO010F010.Name = C_COL_INSPECT_SUMMARY_MNGSTATUS
        Me.c15474ZALVANO010F010.ReadOnly = True
        Me.c15474ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c15474ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic

    End Sub

End Class
