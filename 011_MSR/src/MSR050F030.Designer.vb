<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR050F030
    Inherits MSR.MSR000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chk001MSR050F030 = New TELREMEX.BT_CheckBox
        Me.lbl028MSR050F030 = New System.Windows.Forms.Label
        Me.grp009MSR050F030 = New System.Windows.Forms.GroupBox
        Me.dte008MSR050F030 = New TELREMEX.BT_Date
        Me.rdo007MSR050F030 = New TELREMEX.BT_RadioButton
        Me.rdo006MSR050F030 = New TELREMEX.BT_RadioButton
        Me.rdo005MSR050F030 = New TELREMEX.BT_RadioButton
        Me.chk004MSR050F030 = New TELREMEX.BT_CheckBox
        Me.chk010MSR050F030 = New TELREMEX.BT_CheckBox
        Me.chk012MSR050F030 = New TELREMEX.BT_CheckBox
        Me.chk013MSR050F030 = New TELREMEX.BT_CheckBox
        Me.chk026MSR050F030 = New TELREMEX.BT_CheckBox
        Me.chk024MSR050F030 = New TELREMEX.BT_CheckBox
        Me.chk021MSR050F030 = New TELREMEX.BT_CheckBox
        Me.chk018MSR050F030 = New TELREMEX.BT_CheckBox
        Me.lbl003MSR050F030 = New System.Windows.Forms.Label
        Me.cmb002MSR050F030 = New TELREMEX.BT_MultiComboBox
        Me.cmb011MSR050F030 = New TELREMEX.BT_MultiComboBox
        Me.lbl015MSR050F030 = New System.Windows.Forms.Label
        Me.cmb014MSR050F030 = New TELREMEX.BT_MultiComboBox
        Me.lbl017MSR050F030 = New System.Windows.Forms.Label
        Me.cmb016MSR050F030 = New TELREMEX.BT_MultiComboBox
        Me.lbl020MSR050F030 = New System.Windows.Forms.Label
        Me.cmb019MSR050F030 = New TELREMEX.BT_MultiComboBox
        Me.lbl023MSR050F030 = New System.Windows.Forms.Label
        Me.cmb022MSR050F030 = New TELREMEX.BT_MultiComboBox
        Me.cmb025MSR050F030 = New TELREMEX.BT_MultiComboBox
        Me.cmb027MSR050F030 = New TELREMEX.BT_MultiComboBox
        Me.pnl001MSR000F010.SuspendLayout()
        Me.grp009MSR050F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F010.Text = "検 索 結 果 更 新"
        '
        'chk001MSR050F030
        '
        Me.chk001MSR050F030.AutoSize = True
        Me.chk001MSR050F030.LinkControls = New String() {"cmb002MSR050F030"}
        Me.chk001MSR050F030.Location = New System.Drawing.Point(192, 85)
        Me.chk001MSR050F030.Name = "chk001MSR050F030"
        Me.chk001MSR050F030.Size = New System.Drawing.Size(90, 19)
        Me.chk001MSR050F030.TabIndex = 1
        Me.chk001MSR050F030.Text = "登録状況"
        Me.chk001MSR050F030.UseVisualStyleBackColor = True
        '
        'lbl028MSR050F030
        '
        Me.lbl028MSR050F030.AutoSize = True
        Me.lbl028MSR050F030.ForeColor = System.Drawing.Color.Blue
        Me.lbl028MSR050F030.Location = New System.Drawing.Point(211, 373)
        Me.lbl028MSR050F030.Name = "lbl028MSR050F030"
        Me.lbl028MSR050F030.Size = New System.Drawing.Size(263, 15)
        Me.lbl028MSR050F030.TabIndex = 2
        Me.lbl028MSR050F030.Text = "各科歴に選択した医師を追加します"
        '
        'grp009MSR050F030
        '
        Me.grp009MSR050F030.Controls.Add(Me.dte008MSR050F030)
        Me.grp009MSR050F030.Controls.Add(Me.rdo007MSR050F030)
        Me.grp009MSR050F030.Controls.Add(Me.rdo006MSR050F030)
        Me.grp009MSR050F030.Controls.Add(Me.rdo005MSR050F030)
        Me.grp009MSR050F030.Location = New System.Drawing.Point(327, 111)
        Me.grp009MSR050F030.Name = "grp009MSR050F030"
        Me.grp009MSR050F030.Size = New System.Drawing.Size(226, 114)
        Me.grp009MSR050F030.TabIndex = 4
        Me.grp009MSR050F030.TabStop = False
        '
        'dte008MSR050F030
        '
        Me.dte008MSR050F030.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Wst_Style
        Me.dte008MSR050F030.DateValue = New Date(0)
        Me.dte008MSR050F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte008MSR050F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte008MSR050F030.Location = New System.Drawing.Point(99, 17)
        Me.dte008MSR050F030.Name = "dte008MSR050F030"
        Me.dte008MSR050F030.Size = New System.Drawing.Size(117, 23)
        Me.dte008MSR050F030.TabIndex = 1
        '
        'rdo007MSR050F030
        '
        Me.rdo007MSR050F030.AutoSize = True
        Me.rdo007MSR050F030.BackColorLinkControls = New String(-1) {}
        Me.rdo007MSR050F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo007MSR050F030.LinkControls = New String(-1) {}
        Me.rdo007MSR050F030.Location = New System.Drawing.Point(12, 84)
        Me.rdo007MSR050F030.Name = "rdo007MSR050F030"
        Me.rdo007MSR050F030.Size = New System.Drawing.Size(59, 16)
        Me.rdo007MSR050F030.TabIndex = 0
        Me.rdo007MSR050F030.Text = "退院日"
        Me.rdo007MSR050F030.UseVisualStyleBackColor = True
        '
        'rdo006MSR050F030
        '
        Me.rdo006MSR050F030.AutoSize = True
        Me.rdo006MSR050F030.BackColorLinkControls = New String(-1) {}
        Me.rdo006MSR050F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo006MSR050F030.LinkControls = New String(-1) {}
        Me.rdo006MSR050F030.Location = New System.Drawing.Point(12, 51)
        Me.rdo006MSR050F030.Name = "rdo006MSR050F030"
        Me.rdo006MSR050F030.Size = New System.Drawing.Size(59, 16)
        Me.rdo006MSR050F030.TabIndex = 0
        Me.rdo006MSR050F030.Text = "終了日"
        Me.rdo006MSR050F030.UseVisualStyleBackColor = True
        '
        'rdo005MSR050F030
        '
        Me.rdo005MSR050F030.AutoSize = True
        Me.rdo005MSR050F030.BackColorLinkControls = New String(-1) {}
        Me.rdo005MSR050F030.Checked = True
        Me.rdo005MSR050F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo005MSR050F030.LinkControls = New String(-1) {}
        Me.rdo005MSR050F030.Location = New System.Drawing.Point(12, 19)
        Me.rdo005MSR050F030.Name = "rdo005MSR050F030"
        Me.rdo005MSR050F030.Size = New System.Drawing.Size(47, 16)
        Me.rdo005MSR050F030.TabIndex = 0
        Me.rdo005MSR050F030.TabStop = True
        Me.rdo005MSR050F030.Text = "指定"
        Me.rdo005MSR050F030.UseVisualStyleBackColor = True
        '
        'chk004MSR050F030
        '
        Me.chk004MSR050F030.AutoSize = True
        Me.chk004MSR050F030.LinkControls = New String() {"grp009MSR050F030"}
        Me.chk004MSR050F030.Location = New System.Drawing.Point(192, 121)
        Me.chk004MSR050F030.Name = "chk004MSR050F030"
        Me.chk004MSR050F030.Size = New System.Drawing.Size(106, 19)
        Me.chk004MSR050F030.TabIndex = 3
        Me.chk004MSR050F030.Text = "登録完了日"
        Me.chk004MSR050F030.UseVisualStyleBackColor = True
        '
        'chk010MSR050F030
        '
        Me.chk010MSR050F030.AutoSize = True
        Me.chk010MSR050F030.LinkControls = New String() {"cmb011MSR050F030"}
        Me.chk010MSR050F030.Location = New System.Drawing.Point(192, 238)
        Me.chk010MSR050F030.Name = "chk010MSR050F030"
        Me.chk010MSR050F030.Size = New System.Drawing.Size(106, 19)
        Me.chk010MSR050F030.TabIndex = 5
        Me.chk010MSR050F030.Text = "統計対象外"
        Me.chk010MSR050F030.UseVisualStyleBackColor = True
        '
        'chk012MSR050F030
        '
        Me.chk012MSR050F030.AutoSize = True
        Me.chk012MSR050F030.LinkControls = New String(-1) {}
        Me.chk012MSR050F030.Location = New System.Drawing.Point(192, 277)
        Me.chk012MSR050F030.Name = "chk012MSR050F030"
        Me.chk012MSR050F030.Size = New System.Drawing.Size(154, 19)
        Me.chk012MSR050F030.TabIndex = 7
        Me.chk012MSR050F030.Text = "病歴番号の再設定"
        Me.chk012MSR050F030.UseVisualStyleBackColor = True
        '
        'chk013MSR050F030
        '
        Me.chk013MSR050F030.AutoSize = True
        Me.chk013MSR050F030.LinkControls = New String() {"cmb014MSR050F030", "cmb016MSR050F030"}
        Me.chk013MSR050F030.Location = New System.Drawing.Point(192, 315)
        Me.chk013MSR050F030.Name = "chk013MSR050F030"
        Me.chk013MSR050F030.Size = New System.Drawing.Size(90, 19)
        Me.chk013MSR050F030.TabIndex = 8
        Me.chk013MSR050F030.Text = "医師追加"
        Me.chk013MSR050F030.UseVisualStyleBackColor = True
        '
        'chk026MSR050F030
        '
        Me.chk026MSR050F030.AutoSize = True
        Me.chk026MSR050F030.LinkControls = New String() {"cmb027MSR050F030"}
        Me.chk026MSR050F030.Location = New System.Drawing.Point(192, 512)
        Me.chk026MSR050F030.Name = "chk026MSR050F030"
        Me.chk026MSR050F030.Size = New System.Drawing.Size(170, 19)
        Me.chk026MSR050F030.TabIndex = 17
        Me.chk026MSR050F030.Text = "同一疾病自院再入院"
        Me.chk026MSR050F030.UseVisualStyleBackColor = True
        '
        'chk024MSR050F030
        '
        Me.chk024MSR050F030.AutoSize = True
        Me.chk024MSR050F030.LinkControls = New String() {"cmb025MSR050F030"}
        Me.chk024MSR050F030.Location = New System.Drawing.Point(192, 480)
        Me.chk024MSR050F030.Name = "chk024MSR050F030"
        Me.chk024MSR050F030.Size = New System.Drawing.Size(74, 19)
        Me.chk024MSR050F030.TabIndex = 15
        Me.chk024MSR050F030.Text = "再入院"
        Me.chk024MSR050F030.UseVisualStyleBackColor = True
        '
        'chk021MSR050F030
        '
        Me.chk021MSR050F030.AutoSize = True
        Me.chk021MSR050F030.LinkControls = New String() {"cmb022MSR050F030"}
        Me.chk021MSR050F030.Location = New System.Drawing.Point(192, 445)
        Me.chk021MSR050F030.Name = "chk021MSR050F030"
        Me.chk021MSR050F030.Size = New System.Drawing.Size(138, 19)
        Me.chk021MSR050F030.TabIndex = 13
        Me.chk021MSR050F030.Text = "紹介先医療機関"
        Me.chk021MSR050F030.UseVisualStyleBackColor = True
        '
        'chk018MSR050F030
        '
        Me.chk018MSR050F030.AutoSize = True
        Me.chk018MSR050F030.LinkControls = New String() {"cmb019MSR050F030"}
        Me.chk018MSR050F030.Location = New System.Drawing.Point(192, 412)
        Me.chk018MSR050F030.Name = "chk018MSR050F030"
        Me.chk018MSR050F030.Size = New System.Drawing.Size(138, 19)
        Me.chk018MSR050F030.TabIndex = 11
        Me.chk018MSR050F030.Text = "紹介元医療機関"
        Me.chk018MSR050F030.UseVisualStyleBackColor = True
        '
        'lbl003MSR050F030
        '
        Me.lbl003MSR050F030.AutoEllipsis = True
        Me.lbl003MSR050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003MSR050F030.Location = New System.Drawing.Point(375, 81)
        Me.lbl003MSR050F030.Name = "lbl003MSR050F030"
        Me.lbl003MSR050F030.Size = New System.Drawing.Size(170, 23)
        Me.lbl003MSR050F030.TabIndex = 14
        Me.lbl003MSR050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb002MSR050F030
        '
        Me.cmb002MSR050F030.ColWidths = New String() {"2", "20"}
        Me.cmb002MSR050F030.DisplayMember = "REG_STATUS_CD"
        Me.cmb002MSR050F030.DisplayMemberEx = "REG_STATUS_NM"
        Me.cmb002MSR050F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb002MSR050F030.DropDownWidth = 111
        Me.cmb002MSR050F030.FirstValue = Nothing
        Me.cmb002MSR050F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb002MSR050F030.FormattingEnabled = True
        Me.cmb002MSR050F030.LinkControl = "lbl003MSR050F030"
        Me.cmb002MSR050F030.Location = New System.Drawing.Point(327, 81)
        Me.cmb002MSR050F030.MaxLength = 2
        Me.cmb002MSR050F030.Name = "cmb002MSR050F030"
        Me.cmb002MSR050F030.Size = New System.Drawing.Size(45, 23)
        Me.cmb002MSR050F030.TabIndex = 2
        Me.cmb002MSR050F030.ValueMember = "REG_STATUS_CD"
        '
        'cmb011MSR050F030
        '
        Me.cmb011MSR050F030.ColWidths = New String() {"0", "6"}
        Me.cmb011MSR050F030.DisplayMember = "CHK_NM"
        Me.cmb011MSR050F030.DisplayMemberEx = "CHK_CD"
        Me.cmb011MSR050F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011MSR050F030.DropDownWidth = 20
        Me.cmb011MSR050F030.FirstValue = Nothing
        Me.cmb011MSR050F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb011MSR050F030.FormattingEnabled = True
        Me.cmb011MSR050F030.LinkControl = Nothing
        Me.cmb011MSR050F030.Location = New System.Drawing.Point(328, 234)
        Me.cmb011MSR050F030.Name = "cmb011MSR050F030"
        Me.cmb011MSR050F030.Size = New System.Drawing.Size(80, 23)
        Me.cmb011MSR050F030.TabIndex = 6
        Me.cmb011MSR050F030.ValueMember = "CHK_CD"
        '
        'lbl015MSR050F030
        '
        Me.lbl015MSR050F030.AutoEllipsis = True
        Me.lbl015MSR050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015MSR050F030.Location = New System.Drawing.Point(384, 315)
        Me.lbl015MSR050F030.Name = "lbl015MSR050F030"
        Me.lbl015MSR050F030.Size = New System.Drawing.Size(110, 23)
        Me.lbl015MSR050F030.TabIndex = 17
        Me.lbl015MSR050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb014MSR050F030
        '
        Me.cmb014MSR050F030.ColWidths = New String() {"2", "10"}
        Me.cmb014MSR050F030.DisplayMember = "DOCTOR_DIV_CD"
        Me.cmb014MSR050F030.DisplayMemberEx = "DOCTOR_DIV_NM"
        Me.cmb014MSR050F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb014MSR050F030.DropDownWidth = 20
        Me.cmb014MSR050F030.FirstValue = Nothing
        Me.cmb014MSR050F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb014MSR050F030.FormattingEnabled = True
        Me.cmb014MSR050F030.LinkControl = "lbl015MSR050F030"
        Me.cmb014MSR050F030.Location = New System.Drawing.Point(328, 315)
        Me.cmb014MSR050F030.MaxLength = 2
        Me.cmb014MSR050F030.Name = "cmb014MSR050F030"
        Me.cmb014MSR050F030.Size = New System.Drawing.Size(53, 23)
        Me.cmb014MSR050F030.TabIndex = 9
        Me.cmb014MSR050F030.ValueMember = "DOCTOR_DIV_CD"
        '
        'lbl017MSR050F030
        '
        Me.lbl017MSR050F030.AutoEllipsis = True
        Me.lbl017MSR050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017MSR050F030.Location = New System.Drawing.Point(424, 342)
        Me.lbl017MSR050F030.Name = "lbl017MSR050F030"
        Me.lbl017MSR050F030.Size = New System.Drawing.Size(170, 23)
        Me.lbl017MSR050F030.TabIndex = 19
        Me.lbl017MSR050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb016MSR050F030
        '
        Me.cmb016MSR050F030.ColWidths = New String() {"8", "20"}
        Me.cmb016MSR050F030.DisplayMember = "STAFF_CD"
        Me.cmb016MSR050F030.DisplayMemberEx = "STAFF_NM"
        Me.cmb016MSR050F030.DoctorFlg = True
        Me.cmb016MSR050F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb016MSR050F030.DropDownWidth = 235
        Me.cmb016MSR050F030.FirstValue = Nothing
        Me.cmb016MSR050F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb016MSR050F030.FormattingEnabled = True
        Me.cmb016MSR050F030.LinkControl = "lbl017MSR050F030"
        Me.cmb016MSR050F030.Location = New System.Drawing.Point(328, 342)
        Me.cmb016MSR050F030.MaxLength = 8
        Me.cmb016MSR050F030.Name = "cmb016MSR050F030"
        Me.cmb016MSR050F030.Size = New System.Drawing.Size(93, 23)
        Me.cmb016MSR050F030.StaffCombo = True
        Me.cmb016MSR050F030.TabIndex = 10
        Me.cmb016MSR050F030.ValueMember = "STAFF_CD"
        '
        'lbl020MSR050F030
        '
        Me.lbl020MSR050F030.AutoEllipsis = True
        Me.lbl020MSR050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MSR050F030.Location = New System.Drawing.Point(443, 410)
        Me.lbl020MSR050F030.Name = "lbl020MSR050F030"
        Me.lbl020MSR050F030.Size = New System.Drawing.Size(320, 23)
        Me.lbl020MSR050F030.TabIndex = 21
        Me.lbl020MSR050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb019MSR050F030
        '
        Me.cmb019MSR050F030.ColWidths = New String() {"9", "80"}
        Me.cmb019MSR050F030.DisplayMember = "MED_AGENCY_CD"
        Me.cmb019MSR050F030.DisplayMemberEx = "MED_AGENCY_NM"
        Me.cmb019MSR050F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb019MSR050F030.DropDownWidth = 320
        Me.cmb019MSR050F030.FirstValue = Nothing
        Me.cmb019MSR050F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb019MSR050F030.FormattingEnabled = True
        Me.cmb019MSR050F030.LinkControl = "lbl020MSR050F030"
        Me.cmb019MSR050F030.Location = New System.Drawing.Point(328, 410)
        Me.cmb019MSR050F030.MaxLength = 9
        Me.cmb019MSR050F030.Name = "cmb019MSR050F030"
        Me.cmb019MSR050F030.Size = New System.Drawing.Size(112, 23)
        Me.cmb019MSR050F030.TabIndex = 12
        Me.cmb019MSR050F030.ValueMember = "MED_AGENCY_CD"
        '
        'lbl023MSR050F030
        '
        Me.lbl023MSR050F030.AutoEllipsis = True
        Me.lbl023MSR050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023MSR050F030.Location = New System.Drawing.Point(443, 443)
        Me.lbl023MSR050F030.Name = "lbl023MSR050F030"
        Me.lbl023MSR050F030.Size = New System.Drawing.Size(320, 23)
        Me.lbl023MSR050F030.TabIndex = 23
        Me.lbl023MSR050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb022MSR050F030
        '
        Me.cmb022MSR050F030.ColWidths = New String() {"9", "80"}
        Me.cmb022MSR050F030.DisplayMember = "MED_AGENCY_CD"
        Me.cmb022MSR050F030.DisplayMemberEx = "MED_AGENCY_NM"
        Me.cmb022MSR050F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb022MSR050F030.DropDownWidth = 320
        Me.cmb022MSR050F030.FirstValue = Nothing
        Me.cmb022MSR050F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb022MSR050F030.FormattingEnabled = True
        Me.cmb022MSR050F030.LinkControl = "lbl023MSR050F030"
        Me.cmb022MSR050F030.Location = New System.Drawing.Point(328, 443)
        Me.cmb022MSR050F030.MaxLength = 9
        Me.cmb022MSR050F030.Name = "cmb022MSR050F030"
        Me.cmb022MSR050F030.Size = New System.Drawing.Size(112, 23)
        Me.cmb022MSR050F030.TabIndex = 14
        Me.cmb022MSR050F030.ValueMember = "MED_AGENCY_CD"
        '
        'cmb025MSR050F030
        '
        Me.cmb025MSR050F030.ColWidths = New String() {"0", "6"}
        Me.cmb025MSR050F030.DisplayMember = "CHK_NM"
        Me.cmb025MSR050F030.DisplayMemberEx = "CHK_CD"
        Me.cmb025MSR050F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb025MSR050F030.DropDownWidth = 20
        Me.cmb025MSR050F030.FirstValue = Nothing
        Me.cmb025MSR050F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb025MSR050F030.FormattingEnabled = True
        Me.cmb025MSR050F030.LinkControl = Nothing
        Me.cmb025MSR050F030.Location = New System.Drawing.Point(360, 477)
        Me.cmb025MSR050F030.Name = "cmb025MSR050F030"
        Me.cmb025MSR050F030.Size = New System.Drawing.Size(80, 23)
        Me.cmb025MSR050F030.TabIndex = 16
        Me.cmb025MSR050F030.ValueMember = "CHK_CD"
        '
        'cmb027MSR050F030
        '
        Me.cmb027MSR050F030.ColWidths = New String() {"0", "6"}
        Me.cmb027MSR050F030.DisplayMember = "CHK_NM"
        Me.cmb027MSR050F030.DisplayMemberEx = "CHK_CD"
        Me.cmb027MSR050F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb027MSR050F030.DropDownWidth = 20
        Me.cmb027MSR050F030.FirstValue = Nothing
        Me.cmb027MSR050F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb027MSR050F030.FormattingEnabled = True
        Me.cmb027MSR050F030.LinkControl = Nothing
        Me.cmb027MSR050F030.Location = New System.Drawing.Point(360, 509)
        Me.cmb027MSR050F030.Name = "cmb027MSR050F030"
        Me.cmb027MSR050F030.Size = New System.Drawing.Size(80, 23)
        Me.cmb027MSR050F030.TabIndex = 18
        Me.cmb027MSR050F030.ValueMember = "CHK_CD"
        '
        'MSR050F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 585)
        Me.Controls.Add(Me.cmb027MSR050F030)
        Me.Controls.Add(Me.cmb025MSR050F030)
        Me.Controls.Add(Me.lbl023MSR050F030)
        Me.Controls.Add(Me.cmb022MSR050F030)
        Me.Controls.Add(Me.lbl020MSR050F030)
        Me.Controls.Add(Me.cmb019MSR050F030)
        Me.Controls.Add(Me.lbl017MSR050F030)
        Me.Controls.Add(Me.cmb016MSR050F030)
        Me.Controls.Add(Me.lbl015MSR050F030)
        Me.Controls.Add(Me.cmb014MSR050F030)
        Me.Controls.Add(Me.cmb011MSR050F030)
        Me.Controls.Add(Me.lbl003MSR050F030)
        Me.Controls.Add(Me.cmb002MSR050F030)
        Me.Controls.Add(Me.chk026MSR050F030)
        Me.Controls.Add(Me.chk024MSR050F030)
        Me.Controls.Add(Me.chk021MSR050F030)
        Me.Controls.Add(Me.chk018MSR050F030)
        Me.Controls.Add(Me.chk013MSR050F030)
        Me.Controls.Add(Me.chk012MSR050F030)
        Me.Controls.Add(Me.chk010MSR050F030)
        Me.Controls.Add(Me.chk004MSR050F030)
        Me.Controls.Add(Me.grp009MSR050F030)
        Me.Controls.Add(Me.lbl028MSR050F030)
        Me.Controls.Add(Me.chk001MSR050F030)
        Me.Name = "MSR050F030"
        Me.Text = "検索結果更新"
        Me.Title = "検 索 結 果 更 新"
        Me.Controls.SetChildIndex(Me.chk001MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.lbl028MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.grp009MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.chk004MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.chk010MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.chk012MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.chk013MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.chk018MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.chk021MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.chk024MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.chk026MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.cmb002MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.lbl003MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.cmb011MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.cmb014MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.lbl015MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.cmb016MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.lbl017MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.cmb019MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.lbl020MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.cmb022MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.lbl023MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.cmb025MSR050F030, 0)
        Me.Controls.SetChildIndex(Me.cmb027MSR050F030, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.grp009MSR050F030.ResumeLayout(False)
        Me.grp009MSR050F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk001MSR050F030 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl028MSR050F030 As System.Windows.Forms.Label
    Friend WithEvents grp009MSR050F030 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo005MSR050F030 As TELREMEX.BT_RadioButton
    Friend WithEvents chk004MSR050F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk010MSR050F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk012MSR050F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk013MSR050F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk026MSR050F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk024MSR050F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk021MSR050F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk018MSR050F030 As TELREMEX.BT_CheckBox
    Friend WithEvents rdo007MSR050F030 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo006MSR050F030 As TELREMEX.BT_RadioButton
    Friend WithEvents dte008MSR050F030 As TELREMEX.BT_Date
    Friend WithEvents lbl003MSR050F030 As System.Windows.Forms.Label
    Friend WithEvents cmb002MSR050F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb011MSR050F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl015MSR050F030 As System.Windows.Forms.Label
    Friend WithEvents cmb014MSR050F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl017MSR050F030 As System.Windows.Forms.Label
    Friend WithEvents cmb016MSR050F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl020MSR050F030 As System.Windows.Forms.Label
    Friend WithEvents cmb019MSR050F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl023MSR050F030 As System.Windows.Forms.Label
    Friend WithEvents cmb022MSR050F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb025MSR050F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb027MSR050F030 As TELREMEX.BT_MultiComboBox
End Class
