Partial Class MSR010C020
    Inherits MSR.MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'lik470MSR010C020
        '
        Me.lik470MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik470MSR010C020.TabIndex = 52
        '
        'txt469MSR010C020
        '
        Me.txt469MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt469MSR010C020.Location = New System.Drawing.Point(706, 169)
        Me.txt469MSR010C020.MaxLength = 20
        Me.txt469MSR010C020.Name = "txt469MSR010C020"
        Me.txt469MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt469MSR010C020.TabIndex = 51
        Me.txt469MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk468MSR010C020
        '
        Me.chk468MSR010C020.Comment = "感染症他"
        Me.chk468MSR010C020.LinkControls = New String() {"txt469MSR010C020", "lik470MSR010C020"}
        Me.chk468MSR010C020.Location = New System.Drawing.Point(566, 172)
        Me.chk468MSR010C020.Name = "chk468MSR010C020"
        Me.chk468MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk468MSR010C020.TabIndex = 50
        Me.chk468MSR010C020.Text = "感染症他"
        Me.chk468MSR010C020.UseVisualStyleBackColor = True
        '
        'chk465MSR010C020
        '
        Me.chk465MSR010C020.Comment = "感染フラグコード"
        Me.chk465MSR010C020.LinkControls = New String() {"cmb466MSR010C020"}
        Me.chk465MSR010C020.Location = New System.Drawing.Point(566, 145)
        Me.chk465MSR010C020.Name = "chk465MSR010C020"
        Me.chk465MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk465MSR010C020.TabIndex = 47
        Me.chk465MSR010C020.Text = "※感染症６－"
        Me.chk465MSR010C020.UseVisualStyleBackColor = True
        Me.chk465MSR010C020.Visible = False
        '
        'cmb466MSR010C020
        '
        Me.cmb466MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb466MSR010C020.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb466MSR010C020.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb466MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb466MSR010C020.DropDownWidth = 57
        Me.cmb466MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb466MSR010C020.LinkControl = "lbl467MSR010C020"
        Me.cmb466MSR010C020.Location = New System.Drawing.Point(706, 143)
        Me.cmb466MSR010C020.MaxLength = 1
        Me.cmb466MSR010C020.Name = "cmb466MSR010C020"
        Me.cmb466MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb466MSR010C020.TabIndex = 48
        Me.cmb466MSR010C020.ValueMember = "INFECTION_FLG_CD"
        Me.cmb466MSR010C020.Visible = False
        '
        'lbl467MSR010C020
        '
        Me.lbl467MSR010C020.AutoEllipsis = True
        Me.lbl467MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl467MSR010C020.Location = New System.Drawing.Point(764, 144)
        Me.lbl467MSR010C020.Name = "lbl467MSR010C020"
        Me.lbl467MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl467MSR010C020.TabIndex = 49
        Me.lbl467MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl467MSR010C020.Visible = False
        '
        'chk462MSR010C020
        '
        Me.chk462MSR010C020.Comment = "感染フラグコード"
        Me.chk462MSR010C020.LinkControls = New String() {"cmb463MSR010C020"}
        Me.chk462MSR010C020.Location = New System.Drawing.Point(566, 118)
        Me.chk462MSR010C020.Name = "chk462MSR010C020"
        Me.chk462MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk462MSR010C020.TabIndex = 44
        Me.chk462MSR010C020.Text = "※感染症５－"
        Me.chk462MSR010C020.UseVisualStyleBackColor = True
        Me.chk462MSR010C020.Visible = False
        '
        'cmb463MSR010C020
        '
        Me.cmb463MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb463MSR010C020.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb463MSR010C020.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb463MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb463MSR010C020.DropDownWidth = 57
        Me.cmb463MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb463MSR010C020.LinkControl = "lbl464MSR010C020"
        Me.cmb463MSR010C020.Location = New System.Drawing.Point(706, 116)
        Me.cmb463MSR010C020.MaxLength = 1
        Me.cmb463MSR010C020.Name = "cmb463MSR010C020"
        Me.cmb463MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb463MSR010C020.TabIndex = 45
        Me.cmb463MSR010C020.ValueMember = "INFECTION_FLG_CD"
        Me.cmb463MSR010C020.Visible = False
        '
        'lbl464MSR010C020
        '
        Me.lbl464MSR010C020.AutoEllipsis = True
        Me.lbl464MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl464MSR010C020.Location = New System.Drawing.Point(764, 117)
        Me.lbl464MSR010C020.Name = "lbl464MSR010C020"
        Me.lbl464MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl464MSR010C020.TabIndex = 46
        Me.lbl464MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl464MSR010C020.Visible = False
        '
        'chk459MSR010C020
        '
        Me.chk459MSR010C020.Comment = "感染フラグコード"
        Me.chk459MSR010C020.LinkControls = New String() {"cmb460MSR010C020"}
        Me.chk459MSR010C020.Location = New System.Drawing.Point(566, 91)
        Me.chk459MSR010C020.Name = "chk459MSR010C020"
        Me.chk459MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk459MSR010C020.TabIndex = 41
        Me.chk459MSR010C020.Text = "※感染症４－"
        Me.chk459MSR010C020.UseVisualStyleBackColor = True
        Me.chk459MSR010C020.Visible = False
        '
        'cmb460MSR010C020
        '
        Me.cmb460MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb460MSR010C020.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb460MSR010C020.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb460MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb460MSR010C020.DropDownWidth = 57
        Me.cmb460MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb460MSR010C020.LinkControl = "lbl461MSR010C020"
        Me.cmb460MSR010C020.Location = New System.Drawing.Point(706, 89)
        Me.cmb460MSR010C020.MaxLength = 1
        Me.cmb460MSR010C020.Name = "cmb460MSR010C020"
        Me.cmb460MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb460MSR010C020.TabIndex = 42
        Me.cmb460MSR010C020.ValueMember = "INFECTION_FLG_CD"
        Me.cmb460MSR010C020.Visible = False
        '
        'lbl461MSR010C020
        '
        Me.lbl461MSR010C020.AutoEllipsis = True
        Me.lbl461MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl461MSR010C020.Location = New System.Drawing.Point(764, 90)
        Me.lbl461MSR010C020.Name = "lbl461MSR010C020"
        Me.lbl461MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl461MSR010C020.TabIndex = 43
        Me.lbl461MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl461MSR010C020.Visible = False
        '
        'chk456MSR010C020
        '
        Me.chk456MSR010C020.Comment = "感染フラグコード"
        Me.chk456MSR010C020.LinkControls = New String() {"cmb457MSR010C020"}
        Me.chk456MSR010C020.Location = New System.Drawing.Point(566, 64)
        Me.chk456MSR010C020.Name = "chk456MSR010C020"
        Me.chk456MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk456MSR010C020.TabIndex = 38
        Me.chk456MSR010C020.Text = "※感染症３－"
        Me.chk456MSR010C020.UseVisualStyleBackColor = True
        Me.chk456MSR010C020.Visible = False
        '
        'cmb457MSR010C020
        '
        Me.cmb457MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb457MSR010C020.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb457MSR010C020.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb457MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb457MSR010C020.DropDownWidth = 57
        Me.cmb457MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb457MSR010C020.LinkControl = "lbl458MSR010C020"
        Me.cmb457MSR010C020.Location = New System.Drawing.Point(706, 62)
        Me.cmb457MSR010C020.MaxLength = 1
        Me.cmb457MSR010C020.Name = "cmb457MSR010C020"
        Me.cmb457MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb457MSR010C020.TabIndex = 39
        Me.cmb457MSR010C020.ValueMember = "INFECTION_FLG_CD"
        Me.cmb457MSR010C020.Visible = False
        '
        'lbl458MSR010C020
        '
        Me.lbl458MSR010C020.AutoEllipsis = True
        Me.lbl458MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl458MSR010C020.Location = New System.Drawing.Point(764, 63)
        Me.lbl458MSR010C020.Name = "lbl458MSR010C020"
        Me.lbl458MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl458MSR010C020.TabIndex = 40
        Me.lbl458MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl458MSR010C020.Visible = False
        '
        'chk453MSR010C020
        '
        Me.chk453MSR010C020.Comment = "感染フラグコード"
        Me.chk453MSR010C020.LinkControls = New String() {"cmb454MSR010C020"}
        Me.chk453MSR010C020.Location = New System.Drawing.Point(566, 37)
        Me.chk453MSR010C020.Name = "chk453MSR010C020"
        Me.chk453MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk453MSR010C020.TabIndex = 35
        Me.chk453MSR010C020.Text = "※感染症２－"
        Me.chk453MSR010C020.UseVisualStyleBackColor = True
        Me.chk453MSR010C020.Visible = False
        '
        'cmb454MSR010C020
        '
        Me.cmb454MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb454MSR010C020.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb454MSR010C020.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb454MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb454MSR010C020.DropDownWidth = 57
        Me.cmb454MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb454MSR010C020.LinkControl = "lbl455MSR010C020"
        Me.cmb454MSR010C020.Location = New System.Drawing.Point(706, 35)
        Me.cmb454MSR010C020.MaxLength = 1
        Me.cmb454MSR010C020.Name = "cmb454MSR010C020"
        Me.cmb454MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb454MSR010C020.TabIndex = 36
        Me.cmb454MSR010C020.ValueMember = "INFECTION_FLG_CD"
        Me.cmb454MSR010C020.Visible = False
        '
        'lbl455MSR010C020
        '
        Me.lbl455MSR010C020.AutoEllipsis = True
        Me.lbl455MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl455MSR010C020.Location = New System.Drawing.Point(764, 36)
        Me.lbl455MSR010C020.Name = "lbl455MSR010C020"
        Me.lbl455MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl455MSR010C020.TabIndex = 37
        Me.lbl455MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl455MSR010C020.Visible = False
        '
        'chk450MSR010C020
        '
        Me.chk450MSR010C020.Comment = "感染フラグコード"
        Me.chk450MSR010C020.LinkControls = New String() {"cmb451MSR010C020"}
        Me.chk450MSR010C020.Location = New System.Drawing.Point(566, 10)
        Me.chk450MSR010C020.Name = "chk450MSR010C020"
        Me.chk450MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk450MSR010C020.TabIndex = 32
        Me.chk450MSR010C020.Text = "※感染症１－"
        Me.chk450MSR010C020.UseVisualStyleBackColor = True
        Me.chk450MSR010C020.Visible = False
        '
        'cmb451MSR010C020
        '
        Me.cmb451MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb451MSR010C020.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb451MSR010C020.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb451MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb451MSR010C020.DropDownWidth = 57
        Me.cmb451MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb451MSR010C020.LinkControl = "lbl452MSR010C020"
        Me.cmb451MSR010C020.Location = New System.Drawing.Point(706, 8)
        Me.cmb451MSR010C020.MaxLength = 1
        Me.cmb451MSR010C020.Name = "cmb451MSR010C020"
        Me.cmb451MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb451MSR010C020.TabIndex = 33
        Me.cmb451MSR010C020.ValueMember = "INFECTION_FLG_CD"
        Me.cmb451MSR010C020.Visible = False
        '
        'lbl452MSR010C020
        '
        Me.lbl452MSR010C020.AutoEllipsis = True
        Me.lbl452MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl452MSR010C020.Location = New System.Drawing.Point(764, 9)
        Me.lbl452MSR010C020.Name = "lbl452MSR010C020"
        Me.lbl452MSR010C020.Size = New System.Drawing.Size(55, 20)
        Me.lbl452MSR010C020.TabIndex = 34
        Me.lbl452MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl452MSR010C020.Visible = False
        '
        'chk447MSR010C020
        '
        Me.chk447MSR010C020.Comment = "保険コード"
        Me.chk447MSR010C020.LinkControls = New String() {"cmb448MSR010C020"}
        Me.chk447MSR010C020.Location = New System.Drawing.Point(20, 359)
        Me.chk447MSR010C020.Name = "chk447MSR010C020"
        Me.chk447MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk447MSR010C020.TabIndex = 29
        Me.chk447MSR010C020.Text = "保険"
        Me.chk447MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb448MSR010C020
        '
        Me.cmb448MSR010C020.ColWidths = New String() {"6", "30"}
        Me.cmb448MSR010C020.DisplayMember = "INSURANCE_CD"
        Me.cmb448MSR010C020.DisplayMemberEx = "INSURANCE_NM"
        Me.cmb448MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb448MSR010C020.DropDownWidth = 296
        Me.cmb448MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb448MSR010C020.LinkControl = "lbl449MSR010C020"
        Me.cmb448MSR010C020.Location = New System.Drawing.Point(160, 357)
        Me.cmb448MSR010C020.MaxLength = 6
        Me.cmb448MSR010C020.Name = "cmb448MSR010C020"
        Me.cmb448MSR010C020.Size = New System.Drawing.Size(75, 23)
        Me.cmb448MSR010C020.TabIndex = 30
        Me.cmb448MSR010C020.ValueMember = "INSURANCE_CD"
        '
        'lbl449MSR010C020
        '
        Me.lbl449MSR010C020.AutoEllipsis = True
        Me.lbl449MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl449MSR010C020.Location = New System.Drawing.Point(238, 358)
        Me.lbl449MSR010C020.Name = "lbl449MSR010C020"
        Me.lbl449MSR010C020.Size = New System.Drawing.Size(250, 20)
        Me.lbl449MSR010C020.TabIndex = 31
        Me.lbl449MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb439MSR010C020
        '
        Me.cmb439MSR010C020.ColWidths = New String() {"9", "30"}
        Me.cmb439MSR010C020.DisplayMember = "MED_AGENCY_CD"
        Me.cmb439MSR010C020.DisplayMemberEx = "MED_AGENCY_NM"
        Me.cmb439MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb439MSR010C020.DropDownWidth = 320
        Me.cmb439MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb439MSR010C020.LinkControl = "lbl440MSR010C020"
        Me.cmb439MSR010C020.Location = New System.Drawing.Point(160, 224)
        Me.cmb439MSR010C020.MaxLength = 9
        Me.cmb439MSR010C020.Name = "cmb439MSR010C020"
        Me.cmb439MSR010C020.Size = New System.Drawing.Size(100, 23)
        Me.cmb439MSR010C020.TabIndex = 21
        Me.cmb439MSR010C020.ValueMember = "MED_AGENCY_CD"
        '
        'cmb426MSR010C020
        '
        Me.cmb426MSR010C020.ColWidths = New String() {"9", "30"}
        Me.cmb426MSR010C020.DisplayMember = "MED_AGENCY_CD"
        Me.cmb426MSR010C020.DisplayMemberEx = "MED_AGENCY_NM"
        Me.cmb426MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb426MSR010C020.DropDownWidth = 320
        Me.cmb426MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb426MSR010C020.LinkControl = "lbl427MSR010C020"
        Me.cmb426MSR010C020.Location = New System.Drawing.Point(160, 62)
        Me.cmb426MSR010C020.MaxLength = 9
        Me.cmb426MSR010C020.Name = "cmb426MSR010C020"
        Me.cmb426MSR010C020.Size = New System.Drawing.Size(100, 23)
        Me.cmb426MSR010C020.TabIndex = 8
        Me.cmb426MSR010C020.ValueMember = "MED_AGENCY_CD"
        '
        'lik446MSR010C020
        '
        Me.lik446MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik446MSR010C020.LinkNextFocusControl = "txt445MSR010C020"
        Me.lik446MSR010C020.Location = New System.Drawing.Point(160, 325)
        Me.lik446MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik446MSR010C020.Name = "lik446MSR010C020"
        Me.lik446MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik446MSR010C020.TabIndex = 28
        '
        'txt445MSR010C020
        '
        Me.txt445MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt445MSR010C020.Location = New System.Drawing.Point(160, 302)
        Me.txt445MSR010C020.MaxLength = 20
        Me.txt445MSR010C020.Name = "txt445MSR010C020"
        Me.txt445MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt445MSR010C020.TabIndex = 27
        Me.txt445MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk444MSR010C020
        '
        Me.chk444MSR010C020.Comment = "　　　医師名"
        Me.chk444MSR010C020.LinkControls = New String() {"txt445MSR010C020", "lik446MSR010C020"}
        Me.chk444MSR010C020.Location = New System.Drawing.Point(20, 305)
        Me.chk444MSR010C020.Name = "chk444MSR010C020"
        Me.chk444MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk444MSR010C020.TabIndex = 26
        Me.chk444MSR010C020.Text = "　　　医師名"
        Me.chk444MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl440MSR010C020
        '
        Me.lbl440MSR010C020.AutoEllipsis = True
        Me.lbl440MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl440MSR010C020.Location = New System.Drawing.Point(263, 225)
        Me.lbl440MSR010C020.Name = "lbl440MSR010C020"
        Me.lbl440MSR010C020.Size = New System.Drawing.Size(250, 20)
        Me.lbl440MSR010C020.TabIndex = 22
        Me.lbl440MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn438MSR010C020
        '
        Me.btn438MSR010C020.Location = New System.Drawing.Point(36, 223)
        Me.btn438MSR010C020.Name = "btn438MSR010C020"
        Me.btn438MSR010C020.Size = New System.Drawing.Size(119, 23)
        Me.btn438MSR010C020.TabIndex = 20
        Me.btn438MSR010C020.TabStop = False
        Me.btn438MSR010C020.Text = "  医療機関"
        Me.btn438MSR010C020.UseVisualStyleBackColor = True
        '
        'chk437MSR010C020
        '
        Me.chk437MSR010C020.Comment = "医師コード"
        Me.chk437MSR010C020.LinkControls = New String() {"cmb439MSR010C020", "btn438MSR010C020"}
        Me.chk437MSR010C020.Location = New System.Drawing.Point(20, 226)
        Me.chk437MSR010C020.Name = "chk437MSR010C020"
        Me.chk437MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk437MSR010C020.TabIndex = 19
        Me.chk437MSR010C020.Tag = "　"
        Me.chk437MSR010C020.UseVisualStyleBackColor = True
        '
        'lik443MSR010C020
        '
        Me.lik443MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik443MSR010C020.LinkNextFocusControl = "txt442MSR010C020"
        Me.lik443MSR010C020.Location = New System.Drawing.Point(160, 274)
        Me.lik443MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik443MSR010C020.Name = "lik443MSR010C020"
        Me.lik443MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik443MSR010C020.TabIndex = 25
        '
        'txt442MSR010C020
        '
        Me.txt442MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt442MSR010C020.Location = New System.Drawing.Point(160, 251)
        Me.txt442MSR010C020.MaxLength = 40
        Me.txt442MSR010C020.Name = "txt442MSR010C020"
        Me.txt442MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt442MSR010C020.TabIndex = 24
        Me.txt442MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk441MSR010C020
        '
        Me.chk441MSR010C020.Comment = "　　　医療機関名"
        Me.chk441MSR010C020.LinkControls = New String() {"txt442MSR010C020", "lik443MSR010C020"}
        Me.chk441MSR010C020.Location = New System.Drawing.Point(20, 253)
        Me.chk441MSR010C020.Name = "chk441MSR010C020"
        Me.chk441MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk441MSR010C020.TabIndex = 23
        Me.chk441MSR010C020.Text = "    医療機関名"
        Me.chk441MSR010C020.UseVisualStyleBackColor = True
        '
        'chk434MSR010C020
        '
        Me.chk434MSR010C020.Comment = "医療機関グループコード"
        Me.chk434MSR010C020.LinkControls = New String() {"cmb435MSR010C020"}
        Me.chk434MSR010C020.Location = New System.Drawing.Point(20, 199)
        Me.chk434MSR010C020.Name = "chk434MSR010C020"
        Me.chk434MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk434MSR010C020.TabIndex = 16
        Me.chk434MSR010C020.Text = "紹介先グループ"
        Me.chk434MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb435MSR010C020
        '
        Me.cmb435MSR010C020.ColWidths = New String() {"9", "30"}
        Me.cmb435MSR010C020.DisplayMember = "MED_AGENCY_GRP_CD"
        Me.cmb435MSR010C020.DisplayMemberEx = "MED_AGENCY_GRP_NM"
        Me.cmb435MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb435MSR010C020.DropDownWidth = 320
        Me.cmb435MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb435MSR010C020.LinkControl = "lbl436MSR010C020"
        Me.cmb435MSR010C020.Location = New System.Drawing.Point(160, 197)
        Me.cmb435MSR010C020.MaxLength = 9
        Me.cmb435MSR010C020.Name = "cmb435MSR010C020"
        Me.cmb435MSR010C020.Size = New System.Drawing.Size(100, 23)
        Me.cmb435MSR010C020.TabIndex = 17
        Me.cmb435MSR010C020.ValueMember = "MED_AGENCY_GRP_CD"
        '
        'lbl436MSR010C020
        '
        Me.lbl436MSR010C020.AutoEllipsis = True
        Me.lbl436MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl436MSR010C020.Location = New System.Drawing.Point(263, 198)
        Me.lbl436MSR010C020.Name = "lbl436MSR010C020"
        Me.lbl436MSR010C020.Size = New System.Drawing.Size(250, 20)
        Me.lbl436MSR010C020.TabIndex = 18
        Me.lbl436MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lik433MSR010C020
        '
        Me.lik433MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik433MSR010C020.LinkNextFocusControl = "txt432MSR010C020"
        Me.lik433MSR010C020.Location = New System.Drawing.Point(160, 165)
        Me.lik433MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik433MSR010C020.Name = "lik433MSR010C020"
        Me.lik433MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik433MSR010C020.TabIndex = 15
        '
        'txt432MSR010C020
        '
        Me.txt432MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt432MSR010C020.Location = New System.Drawing.Point(160, 142)
        Me.txt432MSR010C020.MaxLength = 20
        Me.txt432MSR010C020.Name = "txt432MSR010C020"
        Me.txt432MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt432MSR010C020.TabIndex = 14
        Me.txt432MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk431MSR010C020
        '
        Me.chk431MSR010C020.Comment = "　　　医師名"
        Me.chk431MSR010C020.LinkControls = New String() {"txt432MSR010C020", "lik433MSR010C020"}
        Me.chk431MSR010C020.Location = New System.Drawing.Point(20, 145)
        Me.chk431MSR010C020.Name = "chk431MSR010C020"
        Me.chk431MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk431MSR010C020.TabIndex = 13
        Me.chk431MSR010C020.Text = "　　　医師名"
        Me.chk431MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl427MSR010C020
        '
        Me.lbl427MSR010C020.AutoEllipsis = True
        Me.lbl427MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl427MSR010C020.Location = New System.Drawing.Point(263, 63)
        Me.lbl427MSR010C020.Name = "lbl427MSR010C020"
        Me.lbl427MSR010C020.Size = New System.Drawing.Size(250, 20)
        Me.lbl427MSR010C020.TabIndex = 9
        Me.lbl427MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn425MSR010C020
        '
        Me.btn425MSR010C020.Location = New System.Drawing.Point(36, 61)
        Me.btn425MSR010C020.Name = "btn425MSR010C020"
        Me.btn425MSR010C020.Size = New System.Drawing.Size(119, 23)
        Me.btn425MSR010C020.TabIndex = 7
        Me.btn425MSR010C020.TabStop = False
        Me.btn425MSR010C020.Text = "  医療機関"
        Me.btn425MSR010C020.UseVisualStyleBackColor = True
        '
        'chk424MSR010C020
        '
        Me.chk424MSR010C020.Comment = "医師コード"
        Me.chk424MSR010C020.LinkControls = New String() {"cmb426MSR010C020", "btn425MSR010C020"}
        Me.chk424MSR010C020.Location = New System.Drawing.Point(20, 64)
        Me.chk424MSR010C020.Name = "chk424MSR010C020"
        Me.chk424MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk424MSR010C020.TabIndex = 6
        Me.chk424MSR010C020.Tag = "　"
        Me.chk424MSR010C020.UseVisualStyleBackColor = True
        '
        'lik430MSR010C020
        '
        Me.lik430MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik430MSR010C020.LinkNextFocusControl = "txt429MSR010C020"
        Me.lik430MSR010C020.Location = New System.Drawing.Point(160, 111)
        Me.lik430MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik430MSR010C020.Name = "lik430MSR010C020"
        Me.lik430MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik430MSR010C020.TabIndex = 12
        '
        'txt429MSR010C020
        '
        Me.txt429MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt429MSR010C020.Location = New System.Drawing.Point(160, 88)
        Me.txt429MSR010C020.MaxLength = 40
        Me.txt429MSR010C020.Name = "txt429MSR010C020"
        Me.txt429MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt429MSR010C020.TabIndex = 11
        Me.txt429MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk428MSR010C020
        '
        Me.chk428MSR010C020.Comment = "　　　医療機関名"
        Me.chk428MSR010C020.LinkControls = New String() {"txt429MSR010C020", "lik430MSR010C020"}
        Me.chk428MSR010C020.Location = New System.Drawing.Point(20, 91)
        Me.chk428MSR010C020.Name = "chk428MSR010C020"
        Me.chk428MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk428MSR010C020.TabIndex = 10
        Me.chk428MSR010C020.Text = "    医療機関名"
        Me.chk428MSR010C020.UseVisualStyleBackColor = True
        '
        'chk421MSR010C020
        '
        Me.chk421MSR010C020.Comment = "医療機関グループコード"
        Me.chk421MSR010C020.LinkControls = New String() {"cmb422MSR010C020"}
        Me.chk421MSR010C020.Location = New System.Drawing.Point(20, 37)
        Me.chk421MSR010C020.Name = "chk421MSR010C020"
        Me.chk421MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk421MSR010C020.TabIndex = 3
        Me.chk421MSR010C020.Text = "紹介元グループ"
        Me.chk421MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb422MSR010C020
        '
        Me.cmb422MSR010C020.ColWidths = New String() {"9", "30"}
        Me.cmb422MSR010C020.DisplayMember = "MED_AGENCY_GRP_CD"
        Me.cmb422MSR010C020.DisplayMemberEx = "MED_AGENCY_GRP_NM"
        Me.cmb422MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb422MSR010C020.DropDownWidth = 320
        Me.cmb422MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb422MSR010C020.LinkControl = "lbl423MSR010C020"
        Me.cmb422MSR010C020.Location = New System.Drawing.Point(160, 35)
        Me.cmb422MSR010C020.MaxLength = 9
        Me.cmb422MSR010C020.Name = "cmb422MSR010C020"
        Me.cmb422MSR010C020.Size = New System.Drawing.Size(100, 23)
        Me.cmb422MSR010C020.TabIndex = 4
        Me.cmb422MSR010C020.ValueMember = "MED_AGENCY_GRP_CD"
        '
        'lbl423MSR010C020
        '
        Me.lbl423MSR010C020.AutoEllipsis = True
        Me.lbl423MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl423MSR010C020.Location = New System.Drawing.Point(263, 36)
        Me.lbl423MSR010C020.Name = "lbl423MSR010C020"
        Me.lbl423MSR010C020.Size = New System.Drawing.Size(250, 20)
        Me.lbl423MSR010C020.TabIndex = 5
        Me.lbl423MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb420MSR010C020
        '
        Me.cmb420MSR010C020.ColWidths = New String() {"1", "4"}
        Me.cmb420MSR010C020.DisplayMember = "CHK_CD"
        Me.cmb420MSR010C020.DisplayMemberEx = "CHK_NM"
        Me.cmb420MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb420MSR010C020.DropDownWidth = 57
        Me.cmb420MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb420MSR010C020.LinkControl = "lbl558MSR010C020"
        Me.cmb420MSR010C020.Location = New System.Drawing.Point(160, 8)
        Me.cmb420MSR010C020.MaxLength = 6
        Me.cmb420MSR010C020.Name = "cmb420MSR010C020"
        Me.cmb420MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb420MSR010C020.TabIndex = 2
        Me.cmb420MSR010C020.ValueMember = "CHK_CD"
        '
        'chk419MSR010C020
        '
        Me.chk419MSR010C020.Comment = "紹介状有無"
        Me.chk419MSR010C020.LinkControls = New String() {"cmb420MSR010C020"}
        Me.chk419MSR010C020.Location = New System.Drawing.Point(20, 10)
        Me.chk419MSR010C020.Name = "chk419MSR010C020"
        Me.chk419MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk419MSR010C020.TabIndex = 1
        Me.chk419MSR010C020.Text = "紹介状有無"
        Me.chk419MSR010C020.UseVisualStyleBackColor = True
        '
        'tpg487MSR010C020
        '
        Me.tpg487MSR010C020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg487MSR010C020.Controls.Add(Me.cmb529MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.dte552MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.dte550MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl551MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk549MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.dte548MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.dte546MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl547MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk545MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.dte544MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.dte542MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl543MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk541MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.cmb540MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk539MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.btn536MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl538MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.cmb537MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk535MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.dte534MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.dte532MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl533MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk531MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl530MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk528MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num527MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl526MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num525MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk524MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num523MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl522MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num521MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk520MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.cmb515MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk514MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num513MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl512MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num511MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk510MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.cmb509MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk508MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.cmb507MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk506MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.cmb505MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk504MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num503MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl502MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num501MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk500MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num499MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl498MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num497MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk496MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num495MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl494MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num493MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk492MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num491MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl490MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num489MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk488MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num519MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.lbl518MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.num517MSR010C020)
        Me.tpg487MSR010C020.Controls.Add(Me.chk516MSR010C020)
        Me.tpg487MSR010C020.Location = New System.Drawing.Point(4, 25)
        Me.tpg487MSR010C020.Name = "tpg487MSR010C020"
        Me.tpg487MSR010C020.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg487MSR010C020.Size = New System.Drawing.Size(1132, 411)
        Me.tpg487MSR010C020.TabIndex = 6
        Me.tpg487MSR010C020.Text = "科歴４"
        '
        'cmb529MSR010C020
        '
        Me.cmb529MSR010C020.ColWidths = New String() {"2", "20"}
        Me.cmb529MSR010C020.DisplayMember = "REG_STATUS_CD"
        Me.cmb529MSR010C020.DisplayMemberEx = "REG_STATUS_NM"
        Me.cmb529MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb529MSR010C020.DropDownWidth = 188
        Me.cmb529MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb529MSR010C020.LinkControl = "lbl530MSR010C020"
        Me.cmb529MSR010C020.Location = New System.Drawing.Point(727, 8)
        Me.cmb529MSR010C020.MaxLength = 2
        Me.cmb529MSR010C020.Name = "cmb529MSR010C020"
        Me.cmb529MSR010C020.Size = New System.Drawing.Size(55, 23)
        Me.cmb529MSR010C020.TabIndex = 42
        Me.cmb529MSR010C020.ValueMember = "REG_STATUS_CD"
        '
        'dte552MSR010C020
        '
        Me.dte552MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte552MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte552MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte552MSR010C020.Location = New System.Drawing.Point(865, 170)
        Me.dte552MSR010C020.Name = "dte552MSR010C020"
        Me.dte552MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte552MSR010C020.TabIndex = 65
        '
        'dte550MSR010C020
        '
        Me.dte550MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte550MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte550MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte550MSR010C020.Location = New System.Drawing.Point(727, 170)
        Me.dte550MSR010C020.Name = "dte550MSR010C020"
        Me.dte550MSR010C020.Size = New System.Drawing.Size(111, 24)
        Me.dte550MSR010C020.TabIndex = 63
        Me.dte550MSR010C020.ToDateLinkControl = "dte552MSR010C020"
        '
        'lbl551MSR010C020
        '
        Me.lbl551MSR010C020.Location = New System.Drawing.Point(839, 175)
        Me.lbl551MSR010C020.Name = "lbl551MSR010C020"
        Me.lbl551MSR010C020.Size = New System.Drawing.Size(23, 15)
        Me.lbl551MSR010C020.TabIndex = 64
        Me.lbl551MSR010C020.Text = "～"
        '
        'chk549MSR010C020
        '
        Me.chk549MSR010C020.Comment = "新規登録日"
        Me.chk549MSR010C020.LinkControls = New String() {"dte550MSR010C020", "dte552MSR010C020"}
        Me.chk549MSR010C020.Location = New System.Drawing.Point(566, 172)
        Me.chk549MSR010C020.Name = "chk549MSR010C020"
        Me.chk549MSR010C020.Size = New System.Drawing.Size(160, 19)
        Me.chk549MSR010C020.TabIndex = 62
        Me.chk549MSR010C020.Text = "新規登録日"
        Me.chk549MSR010C020.UseVisualStyleBackColor = True
        '
        'dte548MSR010C020
        '
        Me.dte548MSR010C020.DateValue = New Date(CType(0, Long))
        Me.dte548MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))

    End Sub

End Class
