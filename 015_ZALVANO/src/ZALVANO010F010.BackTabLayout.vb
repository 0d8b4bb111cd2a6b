Option Strict Off
Option Explicit On

Imports BRIVIVEL.BrivivelSubroutine
 
Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region " Windows フォーム デザイナによって生成されたコード "

'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
'Windows フォーム デザイナを使用して変更できます。  
'コード エディタを使って変更しないでください。
<System.Diagnostics.DebuggerStepThrough()>
Private Sub InitializeComponentPart5()

'
' dgv241ZALVANO010F010
'
Dim dgvCellStyle241 As New DataGridViewCellStyle
Dim dgvCellStyle242 As New DataGridViewCellStyle
Dim dgvCellStyle243 As New DataGridViewCellStyle

'
' btn134ZALVANO010F010
'
Me.btn134ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
Me.btn134ZALVANO010F010.TabIndex = 6
Me.btn134ZALVANO010F010.TabStop = False
Me.btn134ZALVANO010F010.Text = "貸出更新へ"
Me.btn134ZALVANO010F010.UseVisualStyleBackColor = True
'
' btn133ZALVANO010F010
'
Me.btn133ZALVANO010F010.Location = New System.Drawing.Point(1085, 3)
Me.btn133ZALVANO010F010.Name = "btn133ZALVANO010F010"
Me.btn133ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
Me.btn133ZALVANO010F010.TabIndex = 5
Me.btn133ZALVANO010F010.TabStop = False
Me.btn133ZALVANO010F010.Text = "返却へ"
Me.btn133ZALVANO010F010.UseVisualStyleBackColor = True
'
' dte179ZALVANO010F010
'
Me.dte179ZALVANO010F010.AutoSize = True
Me.dte179ZALVANO010F010.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.dte179ZALVANO010F010.DateValue = New Date(CType(0, Long))
Me.dte179ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.dte179ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.dte179ZALVANO010F010.Location = New System.Drawing.Point(386, 463)
Me.dte179ZALVANO010F010.Margin = New System.Windows.Forms.Padding(0)
Me.dte179ZALVANO010F010.Name = "dte179ZALVANO010F010"
Me.dte179ZALVANO010F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
Me.dte179ZALVANO010F010.Size = New System.Drawing.Size(115, 25)
Me.dte179ZALVANO010F010.TabIndex = 39
'
' dte167ZALVANO010F010
'
Me.dte167ZALVANO010F010.DateValue = New Date(CType(0, Long))
Me.dte167ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.dte167ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.dte167ZALVANO010F010.Location = New System.Drawing.Point(386, 440)
Me.dte167ZALVANO010F010.Name = "dte167ZALVANO010F010"
Me.dte167ZALVANO010F010.Size = New System.Drawing.Size(115, 25)
Me.dte167ZALVANO010F010.TabIndex = 27
'
' lbl178ZALVANO010F010
'
Me.lbl178ZALVANO010F010.Location = New System.Drawing.Point(300, 467)
Me.lbl178ZALVANO010F010.Name = "lbl178ZALVANO010F010"
Me.lbl178ZALVANO010F010.Size = New System.Drawing.Size(87, 15)
Me.lbl178ZALVANO010F010.TabIndex = 38
Me.lbl178ZALVANO010F010.Text = "返却予定日"
'
' lbl166ZALVANO010F010
'
Me.lbl166ZALVANO010F010.ForeColor = System.Drawing.Color.Blue
Me.lbl166ZALVANO010F010.Location = New System.Drawing.Point(300, 443)
Me.lbl166ZALVANO010F010.Name = "lbl166ZALVANO010F010"
Me.lbl166ZALVANO010F010.Size = New System.Drawing.Size(87, 15)
Me.lbl166ZALVANO010F010.TabIndex = 26
Me.lbl166ZALVANO010F010.Text = "  貸出日"
'
' tpg214ZALVANO010F010
'
Me.tpg214ZALVANO010F010.BackColor = System.Drawing.SystemColors.Control
Me.tpg214ZALVANO010F010.Controls.Add(Me.btn230ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.lbl239ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.lbl240ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.btn234ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.btn235ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.btn236ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.btn232ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.btn233ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.lbl237ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.lbl238ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.pnl250ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.pnl248ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.lbl256ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.grp257ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.lbl246ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.cmb245ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.btn244ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.dte243ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.lbl242ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.btn247ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.dgv241ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.chk215ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.chk216ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.chk217ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.chk218ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.chk219ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.btn220ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.chk231ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.btn221ZALVANO010F010)
Me.tpg214ZALVANO010F010.Controls.Add(Me.grp222ZALVANO010F010)
Me.tpg214ZALVANO010F010.Location = New System.Drawing.Point(4, 25)
Me.tpg214ZALVANO010F010.Name = "tpg214ZALVANO010F010"
Me.tpg214ZALVANO010F010.Size = New System.Drawing.Size(1262, 584)
Me.tpg214ZALVANO010F010.TabIndex = 97
Me.tpg214ZALVANO010F010.Text = C_MSG_BACK
'
' btn230ZALVANO010F010
'
Me.btn230ZALVANO010F010.Location = New System.Drawing.Point(734, 32)
Me.btn230ZALVANO010F010.Name = "btn230ZALVANO010F010"
Me.btn230ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
Me.btn230ZALVANO010F010.TabIndex = 9
Me.btn230ZALVANO010F010.TabStop = False
Me.btn230ZALVANO010F010.Text = "条件検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&W)"
Me.btn230ZALVANO010F010.UseVisualStyleBackColor = True
'
' lbl239ZALVANO010F010
'
Me.lbl239ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.lbl239ZALVANO010F010.Location = New System.Drawing.Point(1169, 86)
Me.lbl239ZALVANO010F010.Name = "lbl239ZALVANO010F010"
Me.lbl239ZALVANO010F010.Size = New System.Drawing.Size(64, 20)
Me.lbl239ZALVANO010F010.TabIndex = 19
Me.lbl239ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
' lbl240ZALVANO010F010
'
Me.lbl240ZALVANO010F010.Location = New System.Drawing.Point(1232, 89)
Me.lbl240ZALVANO010F010.Name = "lbl240ZALVANO010F010"
Me.lbl240ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
Me.lbl240ZALVANO010F010.TabIndex = 20
Me.lbl240ZALVANO010F010.Text = "件"
'
' btn234ZALVANO010F010
'
Me.btn234ZALVANO010F010.Location = New System.Drawing.Point(236, 84)
Me.btn234ZALVANO010F010.Name = "btn234ZALVANO010F010"
Me.btn234ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
Me.btn234ZALVANO010F010.TabIndex = 13
Me.btn234ZALVANO010F010.TabStop = False
Me.btn234ZALVANO010F010.Text = "並べ替え"
Me.btn234ZALVANO010F010.UseVisualStyleBackColor = True
'
' btn235ZALVANO010F010
'
Me.btn235ZALVANO010F010.Location = New System.Drawing.Point(351, 84)
Me.btn235ZALVANO010F010.Name = "btn235ZALVANO010F010"
Me.btn235ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
Me.btn235ZALVANO010F010.TabIndex = 14
Me.btn235ZALVANO010F010.TabStop = False
Me.btn235ZALVANO010F010.Text = "選択外クリア"
Me.btn235ZALVANO010F010.UseVisualStyleBackColor = True
'
' btn236ZALVANO010F010
'
Me.btn236ZALVANO010F010.Location = New System.Drawing.Point(466, 84)
Me.btn236ZALVANO010F010.Name = "btn236ZALVANO010F010"
Me.btn236ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
Me.btn236ZALVANO010F010.TabIndex = 15
Me.btn236ZALVANO010F010.TabStop = False
Me.btn236ZALVANO010F010.Text = "全クリア"
Me.btn236ZALVANO010F010.UseVisualStyleBackColor = True
'
' btn232ZALVANO010F010
'
Me.btn232ZALVANO010F010.Location = New System.Drawing.Point(6, 84)
Me.btn232ZALVANO010F010.Name = "btn232ZALVANO010F010"
Me.btn232ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
Me.btn232ZALVANO010F010.TabIndex = 11
Me.btn232ZALVANO010F010.TabStop = False
Me.btn232ZALVANO010F010.Text = "全選択"
Me.btn232ZALVANO010F010.UseVisualStyleBackColor = True
'
' btn233ZALVANO010F010
'
Me.btn233ZALVANO010F010.Location = New System.Drawing.Point(121, 84)
Me.btn233ZALVANO010F010.Name = "btn233ZALVANO010F010"
Me.btn233ZALVANO010F010.Size = New System.Drawing.Size(113, 23)
Me.btn233ZALVANO010F010.TabIndex = 12
Me.btn233ZALVANO010F010.TabStop = False
Me.btn233ZALVANO010F010.Text = "全解除"
Me.btn233ZALVANO010F010.UseVisualStyleBackColor = True
'
' lbl237ZALVANO010F010
'
Me.lbl237ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.lbl237ZALVANO010F010.Location = New System.Drawing.Point(1092, 86)
Me.lbl237ZALVANO010F010.Name = "lbl237ZALVANO010F010"
Me.lbl237ZALVANO010F010.Size = New System.Drawing.Size(64, 20)
Me.lbl237ZALVANO010F010.TabIndex = 17
Me.lbl237ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
' lbl238ZALVANO010F010
'
Me.lbl238ZALVANO010F010.Location = New System.Drawing.Point(1155, 89)
Me.lbl238ZALVANO010F010.Name = "lbl238ZALVANO010F010"
Me.lbl238ZALVANO010F010.Size = New System.Drawing.Size(15, 15)
Me.lbl238ZALVANO010F010.TabIndex = 18
Me.lbl238ZALVANO010F010.Text = "/"
'
' pnl250ZALVANO010F010
'
Me.pnl250ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.pnl250ZALVANO010F010.Controls.Add(Me.btn253ZALVANO010F010)
Me.pnl250ZALVANO010F010.Controls.Add(Me.rdo251ZALVANO010F010)
Me.pnl250ZALVANO010F010.Controls.Add(Me.btn254ZALVANO010F010)
Me.pnl250ZALVANO010F010.Controls.Add(Me.rdo252ZALVANO010F010)
Me.pnl250ZALVANO010F010.Controls.Add(Me.btn255ZALVANO010F010)
Me.pnl250ZALVANO010F010.Location = New System.Drawing.Point(1018, 532)
Me.pnl250ZALVANO010F010.Name = "pnl250ZALVANO010F010"
Me.pnl250ZALVANO010F010.Size = New System.Drawing.Size(162, 50)
Me.pnl250ZALVANO010F010.TabIndex = 29
'
' btn253ZALVANO010F010
'
Me.btn253ZALVANO010F010.Location = New System.Drawing.Point(81, 12)
Me.btn253ZALVANO010F010.Name = "btn253ZALVANO010F010"
Me.btn253ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
Me.btn253ZALVANO010F010.TabIndex = 2
Me.btn253ZALVANO010F010.TabStop = False
Me.btn253ZALVANO010F010.UseVisualStyleBackColor = True
'
' rdo251ZALVANO010F010
'
Me.rdo251ZALVANO010F010.Checked = True
Me.rdo251ZALVANO010F010.Location = New System.Drawing.Point(5, 4)
Me.rdo251ZALVANO010F010.Name = "rdo251ZALVANO010F010"
Me.rdo251ZALVANO010F010.Size = New System.Drawing.Size(70, 19)
Me.rdo251ZALVANO010F010.TabIndex = 0
Me.rdo251ZALVANO010F010.TabStop = True
Me.rdo251ZALVANO010F010.Text = "ﾚﾎﾟｰﾄ"
Me.rdo251ZALVANO010F010.UseVisualStyleBackColor = True
'
' btn254ZALVANO010F010
'
Me.btn254ZALVANO010F010.Location = New System.Drawing.Point(106, 12)
Me.btn254ZALVANO010F010.Name = "btn254ZALVANO010F010"
Me.btn254ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
Me.btn254ZALVANO010F010.TabIndex = 3
Me.btn254ZALVANO010F010.TabStop = False
Me.btn254ZALVANO010F010.UseVisualStyleBackColor = True
'
' rdo252ZALVANO010F010
'
Me.rdo252ZALVANO010F010.Location = New System.Drawing.Point(5, 26)
Me.rdo252ZALVANO010F010.Name = "rdo252ZALVANO010F010"
Me.rdo252ZALVANO010F010.Size = New System.Drawing.Size(70, 19)
Me.rdo252ZALVANO010F010.TabIndex = 1
Me.rdo252ZALVANO010F010.Text = "Excel"
Me.rdo252ZALVANO010F010.UseVisualStyleBackColor = True
'
' btn255ZALVANO010F010
'
Me.btn255ZALVANO010F010.Location = New System.Drawing.Point(131, 12)
Me.btn255ZALVANO010F010.Name = "btn255ZALVANO010F010"
Me.btn255ZALVANO010F010.Size = New System.Drawing.Size(24, 24)
Me.btn255ZALVANO010F010.TabIndex = 4
Me.btn255ZALVANO010F010.TabStop = False
Me.btn255ZALVANO010F010.UseVisualStyleBackColor = True
'
' pnl248ZALVANO010F010
'
Me.pnl248ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.pnl248ZALVANO010F010.Controls.Add(Me.lbl249ZALVANO010F010)
Me.pnl248ZALVANO010F010.Location = New System.Drawing.Point(1018, 510)
Me.pnl248ZALVANO010F010.Name = "pnl248ZALVANO010F010"
Me.pnl248ZALVANO010F010.Size = New System.Drawing.Size(162, 22)
Me.pnl248ZALVANO010F010.TabIndex = 28
'
' lbl249ZALVANO010F010
'
Me.lbl249ZALVANO010F010.Dock = System.Windows.Forms.DockStyle.Fill
Me.lbl249ZALVANO010F010.Location = New System.Drawing.Point(0, 0)
Me.lbl249ZALVANO010F010.Name = "lbl249ZALVANO010F010"
Me.lbl249ZALVANO010F010.Size = New System.Drawing.Size(158, 18)
Me.lbl249ZALVANO010F010.TabIndex = 0
Me.lbl249ZALVANO010F010.Text = "返却一覧"
Me.lbl249ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
'
' lbl256ZALVANO010F010
'
Me.lbl256ZALVANO010F010.BackColor = System.Drawing.SystemColors.Control
Me.lbl256ZALVANO010F010.Location = New System.Drawing.Point(1201, 513)
Me.lbl256ZALVANO010F010.Name = "lbl256ZALVANO010F010"
Me.lbl256ZALVANO010F010.Size = New System.Drawing.Size(39, 15)
Me.lbl256ZALVANO010F010.TabIndex = 30
Me.lbl256ZALVANO010F010.Text = "氏名"
Me.lbl256ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
' grp257ZALVANO010F010
'
Me.grp257ZALVANO010F010.Controls.Add(Me.rdo258ZALVANO010F010)
Me.grp257ZALVANO010F010.Controls.Add(Me.rdo259ZALVANO010F010)
Me.grp257ZALVANO010F010.Location = New System.Drawing.Point(1186, 522)
Me.grp257ZALVANO010F010.Name = "grp257ZALVANO010F010"
Me.grp257ZALVANO010F010.Size = New System.Drawing.Size(71, 60)
Me.grp257ZALVANO010F010.TabIndex = 31
Me.grp257ZALVANO010F010.TabStop = False
'
' rdo258ZALVANO010F010
'
Me.rdo258ZALVANO010F010.AutoEllipsis = True
Me.rdo258ZALVANO010F010.Checked = True
Me.rdo258ZALVANO010F010.Location = New System.Drawing.Point(6, 13)
Me.rdo258ZALVANO010F010.Name = "rdo258ZALVANO010F010"
Me.rdo258ZALVANO010F010.Size = New System.Drawing.Size(58, 19)
Me.rdo258ZALVANO010F010.TabIndex = 0
Me.rdo258ZALVANO010F010.TabStop = True
Me.rdo258ZALVANO010F010.Text = "有り"
Me.rdo258ZALVANO010F010.UseVisualStyleBackColor = True
'
' rdo259ZALVANO010F010
'
Me.rdo259ZALVANO010F010.AutoEllipsis = True
Me.rdo259ZALVANO010F010.Location = New System.Drawing.Point(6, 37)
Me.rdo259ZALVANO010F010.Name = "rdo259ZALVANO010F010"
Me.rdo259ZALVANO010F010.Size = New System.Drawing.Size(58, 19)
Me.rdo259ZALVANO010F010.TabIndex = 1
Me.rdo259ZALVANO010F010.Text = "無し"
Me.rdo259ZALVANO010F010.UseVisualStyleBackColor = True
'
' lbl246ZALVANO010F010
'
Me.lbl246ZALVANO010F010.AutoEllipsis = True
Me.lbl246ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.lbl246ZALVANO010F010.Location = New System.Drawing.Point(190, 534)
Me.lbl246ZALVANO010F010.Name = "lbl246ZALVANO010F010"
Me.lbl246ZALVANO010F010.Size = New System.Drawing.Size(136, 20)
Me.lbl246ZALVANO010F010.TabIndex = 26
Me.lbl246ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
' cmb245ZALVANO010F010
'
Me.cmb245ZALVANO010F010.ColWidths = New String() {"8", "40"}
Me.cmb245ZALVANO010F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFF
Me.cmb245ZALVANO010F010.DisplayMember = "STAFF_CD"
Me.cmb245ZALVANO010F010.DisplayMemberEx = "STAFF_NM"
Me.cmb245ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
Me.cmb245ZALVANO010F010.DropDownWidth = 389
Me.cmb245ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
Me.cmb245ZALVANO010F010.LinkControl = "lbl246ZALVANO010F010"
Me.cmb245ZALVANO010F010.Location = New System.Drawing.Point(100, 532)
Me.cmb245ZALVANO010F010.MaxLength = 8
Me.cmb245ZALVANO010F010.Name = "cmb245ZALVANO010F010"
Me.cmb245ZALVANO010F010.Size = New System.Drawing.Size(88, 23)
Me.cmb245ZALVANO010F010.StaffCombo = True
Me.cmb245ZALVANO010F010.TabIndex = 25
Me.cmb245ZALVANO010F010.ValueMember = "STAFF_CD"
'
' btn244ZALVANO010F010
'
Me.btn244ZALVANO010F010.ButtonText = "返却取扱者"
Me.btn244ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.btn244ZALVANO010F010.Location = New System.Drawing.Point(2, 532)
Me.btn244ZALVANO010F010.Name = "btn244ZALVANO010F010"
Me.btn244ZALVANO010F010.Size = New System.Drawing.Size(96, 23)
Me.btn244ZALVANO010F010.TabIndex = 24
Me.btn244ZALVANO010F010.TabStop = False
'
' dte243ZALVANO010F010
'
Me.dte243ZALVANO010F010.AutoSize = True
Me.dte243ZALVANO010F010.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.dte243ZALVANO010F010.DateValue = New Date(CType(0, Long))
Me.dte243ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.dte243ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.dte243ZALVANO010F010.Location = New System.Drawing.Point(100, 507)
Me.dte243ZALVANO010F010.Margin = New System.Windows.Forms.Padding(0)
Me.dte243ZALVANO010F010.Name = "dte243ZALVANO010F010"
Me.dte243ZALVANO010F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
Me.dte243ZALVANO010F010.Size = New System.Drawing.Size(115, 25)
Me.dte243ZALVANO010F010.TabIndex = 23
'
' lbl242ZALVANO010F010
'
Me.lbl242ZALVANO010F010.ForeColor = System.Drawing.Color.Blue
Me.lbl242ZALVANO010F010.Location = New System.Drawing.Point(6, 512)
Me.lbl242ZALVANO010F010.Name = "lbl242ZALVANO010F010"
Me.lbl242ZALVANO010F010.Size = New System.Drawing.Size(93, 15)
Me.lbl242ZALVANO010F010.TabIndex = 22
Me.lbl242ZALVANO010F010.Text = "返却日"
'
' btn247ZALVANO010F010
'
Me.btn247ZALVANO010F010.Location = New System.Drawing.Point(753, 535)
Me.btn247ZALVANO010F010.Name = "btn247ZALVANO010F010"
Me.btn247ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
Me.btn247ZALVANO010F010.TabIndex = 27
Me.btn247ZALVANO010F010.TabStop = False
Me.btn247ZALVANO010F010.Text = "返却" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
Me.btn247ZALVANO010F010.UseVisualStyleBackColor = True
'
' dgv241ZALVANO010F010
'
Me.dgv241ZALVANO010F010.AllowUserToAddRows = False
Me.dgv241ZALVANO010F010.AllowUserToDeleteRows = False
Me.dgv241ZALVANO010F010.AllowUserToResizeRows = False
Me.dgv241ZALVANO010F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
Me.dgv241ZALVANO010F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01241ZALVANO010F010, Me.c02241ZALVANO010F010, Me.c03241ZALVANO010F010, Me.c04241ZALVANO010F010, Me.c05241ZALVANO010F010, Me.c06241ZALVANO010F010, Me.c07241ZALVANO010F010, Me.c08241ZALVANO010F010, Me.c09241ZALVANO010F010, Me.c10241ZALVANO010F010, Me.c11241ZALVANO010F010, Me.c12241ZALVANO010F010, Me.c13241ZALVANO010F010, Me.c14241ZALVANO010F010, Me.c15241ZALVANO010F010, Me.c16241ZALVANO010F010})
dgvCellStyle241.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
dgvCellStyle241.BackColor = System.Drawing.SystemColors.Control
dgvCellStyle241.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
dgvCellStyle241.ForeColor = System.Drawing.SystemColors.ControlText
dgvCellStyle241.SelectionBackColor = System.Drawing.SystemColors.Control
dgvCellStyle241.SelectionForeColor = System.Drawing.SystemColors.ControlText
dgvCellStyle241.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
Me.dgv241ZALVANO010F010.DefaultCellStyle = dgvCellStyle241
Me.dgv241ZALVANO010F010.EnableHeadersVisualStyles = False
Me.dgv241ZALVANO010F010.Location = New System.Drawing.Point(6, 107)
Me.dgv241ZALVANO010F010.MultiSelect = False
Me.dgv241ZALVANO010F010.Name = "dgv241ZALVANO010F010"
Me.dgv241ZALVANO010F010.ReadOnly = True
dgvCellStyle242.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
dgvCellStyle242.BackColor = System.Drawing.SystemColors.Control
dgvCellStyle242.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
dgvCellStyle242.ForeColor = System.Drawing.SystemColors.WindowText
dgvCellStyle242.SelectionBackColor = System.Drawing.SystemColors.Highlight
dgvCellStyle242.SelectionForeColor = System.Drawing.SystemColors.HighlightText
dgvCellStyle242.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
Me.dgv241ZALVANO010F010.RowHeadersDefaultCellStyle = dgvCellStyle242
Me.dgv241ZALVANO010F010.RowHeadersVisible = False
Me.dgv241ZALVANO010F010.RowTemplate.Height = 23
Me.dgv241ZALVANO010F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
Me.dgv241ZALVANO010F010.Size = New System.Drawing.Size(1251, 393)
Me.dgv241ZALVANO010F010.TabIndex = 21
Me.dgv241ZALVANO010F010.TabStop = False
'
' c01241ZALVANO010F010
'
Me.c01241ZALVANO010F010.DataPropertyName = "SELECTED"
Me.c01241ZALVANO010F010.FalseValue = "0"
Me.c01241ZALVANO010F010.Frozen = True
Me.c01241ZALVANO010F010.HeaderText = ""
Me.c01241ZALVANO010F010.Name = C_COL_BACK_SELECTED
Me.c01241ZALVANO010F010.ReadOnly = True
Me.c01241ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
Me.c01241ZALVANO010F010.TrueValue = "-1"
Me.c01241ZALVANO010F010.Width = 25
'
' c02241ZALVANO010F010
'
Me.c02241ZALVANO010F010.DataPropertyName = "SLIP_CD"
Me.c02241ZALVANO010F010.FillWeight = 95.0!
Me.c02241ZALVANO010F010.Frozen = True
Me.c02241ZALVANO010F010.HeaderText = C_SLIP_LABEL
Me.c02241ZALVANO010F010.Name = "c02241ZALVANO010F010"
Me.c02241ZALVANO010F010.ReadOnly = True
Me.c02241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c02241ZALVANO010F010.ToolTipText = C_SLIP_LABEL
Me.c02241ZALVANO010F010.Width = 95
'
' c03241ZALVANO010F010
'
Me.c03241ZALVANO010F010.DataPropertyName = "PATIENT_NO"
Me.c03241ZALVANO010F010.FillWeight = 95.0!
Me.c03241ZALVANO010F010.Frozen = True
Me.c03241ZALVANO010F010.HeaderText = "患者番号"
Me.c03241ZALVANO010F010.Name = C_COL_BACK_PATIENT_NO
Me.c03241ZALVANO010F010.ReadOnly = True
Me.c03241ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
Me.c03241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c03241ZALVANO010F010.ToolTipText = "患者番号"
Me.c03241ZALVANO010F010.Width = 95
'
' c04241ZALVANO010F010
'
Me.c04241ZALVANO010F010.DataPropertyName = C_SORT_HISTORY_NO_SRC
Me.c04241ZALVANO010F010.FillWeight = 70.0!
Me.c04241ZALVANO010F010.Frozen = True
Me.c04241ZALVANO010F010.HeaderText = "歴番号"
Me.c04241ZALVANO010F010.Name = "c04241ZALVANO010F010"
Me.c04241ZALVANO010F010.ReadOnly = True
Me.c04241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c04241ZALVANO010F010.ToolTipText = "歴番号"
Me.c04241ZALVANO010F010.Width = 70
'
' c05241ZALVANO010F010
'
Me.c05241ZALVANO010F010.DataPropertyName = "BYOREKI_NO"
Me.c05241ZALVANO010F010.FillWeight = 95.0!
Me.c05241ZALVANO010F010.Frozen = True
Me.c05241ZALVANO010F010.HeaderText = "病歴番号"
Me.c05241ZALVANO010F010.Name = "c05241ZALVANO010F010"
Me.c05241ZALVANO010F010.ReadOnly = True
Me.c05241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c05241ZALVANO010F010.ToolTipText = "病歴番号"
Me.c05241ZALVANO010F010.Width = 95
'
' c06241ZALVANO010F010
'
Me.c06241ZALVANO010F010.DataPropertyName = "PATIENT_NM"
Me.c06241ZALVANO010F010.FillWeight = 120.0!
Me.c06241ZALVANO010F010.Frozen = True
Me.c06241ZALVANO010F010.HeaderText = "氏名"
Me.c06241ZALVANO010F010.Name = "c06241ZALVANO010F010"
Me.c06241ZALVANO010F010.ReadOnly = True
Me.c06241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c06241ZALVANO010F010.ToolTipText = "氏名"
Me.c06241ZALVANO010F010.Width = 120
'
' c07241ZALVANO010F010
'
Me.c07241ZALVANO010F010.DataPropertyName = "DEPT_RNM"
Me.c07241ZALVANO010F010.FillWeight = 65.0!
Me.c07241ZALVANO010F010.HeaderText = "診療科"
Me.c07241ZALVANO010F010.Name = "c07241ZALVANO010F010"
Me.c07241ZALVANO010F010.ReadOnly = True
Me.c07241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c07241ZALVANO010F010.ToolTipText = "診療科"
Me.c07241ZALVANO010F010.Width = 65
'
' c08241ZALVANO010F010
'
Me.c08241ZALVANO010F010.DataPropertyName = "END_DT"
Me.c08241ZALVANO010F010.FillWeight = 110.0!
Me.c08241ZALVANO010F010.HeaderText = C_GRDTITLE_END_KONZAI
Me.c08241ZALVANO010F010.Name = C_COL_BACK_END_DT
Me.c08241ZALVANO010F010.ReadOnly = True
Me.c08241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c08241ZALVANO010F010.ToolTipText = C_GRDTITLE_END_KONZAI
Me.c08241ZALVANO010F010.Width = 110
'
' c09241ZALVANO010F010
'
Me.c09241ZALVANO010F010.DataPropertyName = "DOCTOR_NM"
Me.c09241ZALVANO010F010.FillWeight = 120.0!
Me.c09241ZALVANO010F010.HeaderText = "医師"
Me.c09241ZALVANO010F010.Name = "c09241ZALVANO010F010"
Me.c09241ZALVANO010F010.ReadOnly = True
Me.c09241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c09241ZALVANO010F010.ToolTipText = "医師"
Me.c09241ZALVANO010F010.Width = 120
'
' c10241ZALVANO010F010
'
Me.c10241ZALVANO010F010.DataPropertyName = "CNT"
dgvCellStyle243.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
Me.c10241ZALVANO010F010.DefaultCellStyle = dgvCellStyle243
Me.c10241ZALVANO010F010.FillWeight = 50.0!
Me.c10241ZALVANO010F010.HeaderText = "数"
Me.c10241ZALVANO010F010.Name = "c10241ZALVANO010F010"
Me.c10241ZALVANO010F010.ReadOnly = True
Me.c10241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c10241ZALVANO010F010.ToolTipText = "数"
Me.c10241ZALVANO010F010.Width = 50
'
' c11241ZALVANO010F010
'
Me.c11241ZALVANO010F010.DataPropertyName = "LENDITEM_RNM"
Me.c11241ZALVANO010F010.FillWeight = 65.0!
Me.c11241ZALVANO010F010.HeaderText = "貸出物"
Me.c11241ZALVANO010F010.Name = "c11241ZALVANO010F010"
Me.c11241ZALVANO010F010.ReadOnly = True
Me.c11241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c11241ZALVANO010F010.ToolTipText = "貸出物"
Me.c11241ZALVANO010F010.Width = 65
'
' c12241ZALVANO010F010
'
Me.c12241ZALVANO010F010.DataPropertyName = "LENDAIM_RNM"
Me.c12241ZALVANO010F010.FillWeight = 65.0!
Me.c12241ZALVANO010F010.HeaderText = "目的"
Me.c12241ZALVANO010F010.Name = "c12241ZALVANO010F010"
Me.c12241ZALVANO010F010.ReadOnly = True
Me.c12241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c12241ZALVANO010F010.ToolTipText = "貸出目的"
Me.c12241ZALVANO010F010.Width = 65
'
' c13241ZALVANO010F010
'
Me.c13241ZALVANO010F010.DataPropertyName = "EXPECTBACK_DT"
Me.c13241ZALVANO010F010.FillWeight = 95.0!
Me.c13241ZALVANO010F010.HeaderText = "返却予定日"
Me.c13241ZALVANO010F010.Name = "c13241ZALVANO010F010"
Me.c13241ZALVANO010F010.ReadOnly = True
Me.c13241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c13241ZALVANO010F010.ToolTipText = "返却予定日"
Me.c13241ZALVANO010F010.Width = 95
'
' c14241ZALVANO010F010
'
Me.c14241ZALVANO010F010.DataPropertyName = "MNGSTATUS1_RNM"
Me.c14241ZALVANO010F010.FillWeight = 65.0!
Me.c14241ZALVANO010F010.HeaderText = "管理"
Me.c14241ZALVANO010F010.Name = C_COL_BACK_MNGSTATUS
Me.c14241ZALVANO010F010.ReadOnly = True
Me.c14241ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
Me.c14241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c14241ZALVANO010F010.ToolTipText = "管理状況"
Me.c14241ZALVANO010F010.Width = 65
'
' c15241ZALVANO010F010
'
Me.c15241ZALVANO010F010.DataPropertyName = "KEEPLCT_RNM"
Me.c15241ZALVANO010F010.FillWeight = 65.0!
Me.c15241ZALVANO010F010.HeaderText = "保場所"
Me.c15241ZALVANO010F010.Name = "c15241ZALVANO010F010"
Me.c15241ZALVANO010F010.ReadOnly = True
Me.c15241ZALVANO010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
Me.c15241ZALVANO010F010.ToolTipText = "保管場所"
Me.c15241ZALVANO010F010.Width = 65
'
' c16241ZALVANO010F010
'
Me.c16241ZALVANO010F010.HeaderText = ""
Me.c16241ZALVANO010F010.ImageIdx = TELREMEX.clsBmp.Enum_BmpType.Delete
Me.c16241ZALVANO010F010.Name = C_COL_BACK_DEL
Me.c16241ZALVANO010F010.ReadOnly = True
Me.c16241ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
Me.c16241ZALVANO010F010.Width = 24
'
' chk215ZALVANO010F010
'
Me.chk215ZALVANO010F010.Comment = ""
Me.chk215ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.chk215ZALVANO010F010.LinkControls = New String() {""}
Me.chk215ZALVANO010F010.Location = New System.Drawing.Point(11, 4)
Me.chk215ZALVANO010F010.Name = "chk215ZALVANO010F010"
Me.chk215ZALVANO010F010.Size = New System.Drawing.Size(77, 19)
Me.chk215ZALVANO010F010.TabIndex = 0
Me.chk215ZALVANO010F010.Text = "診療録"
Me.chk215ZALVANO010F010.UseVisualStyleBackColor = True
'
' chk216ZALVANO010F010
'
Me.chk216ZALVANO010F010.Comment = ""
Me.chk216ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.chk216ZALVANO010F010.LinkControls = New String() {""}
Me.chk216ZALVANO010F010.Location = New System.Drawing.Point(113, 4)
Me.chk216ZALVANO010F010.Name = "chk216ZALVANO010F010"
Me.chk216ZALVANO010F010.Size = New System.Drawing.Size(77, 19)
Me.chk216ZALVANO010F010.TabIndex = 1
Me.chk216ZALVANO010F010.Text = "サマリ"
Me.chk216ZALVANO010F010.UseVisualStyleBackColor = True
'
' chk217ZALVANO010F010
'
Me.chk217ZALVANO010F010.Comment = ""
Me.chk217ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.chk217ZALVANO010F010.LinkControls = New String() {""}
Me.chk217ZALVANO010F010.Location = New System.Drawing.Point(222, 4)
Me.chk217ZALVANO010F010.Name = "chk217ZALVANO010F010"
Me.chk217ZALVANO010F010.Size = New System.Drawing.Size(77, 19)
Me.chk217ZALVANO010F010.TabIndex = 2
Me.chk217ZALVANO010F010.Text = "看護サ"
Me.chk217ZALVANO010F010.UseVisualStyleBackColor = True
'
' chk218ZALVANO010F010
'
Me.chk218ZALVANO010F010.Comment = ""
Me.chk218ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.chk218ZALVANO010F010.LinkControls = New String() {""}
Me.chk218ZALVANO010F010.Location = New System.Drawing.Point(331, 4)
Me.chk218ZALVANO010F010.Name = "chk218ZALVANO010F010"
Me.chk218ZALVANO010F010.Size = New System.Drawing.Size(77, 19)
Me.chk218ZALVANO010F010.TabIndex = 3
Me.chk218ZALVANO010F010.Text = "OPE記"
Me.chk218ZALVANO010F010.UseVisualStyleBackColor = True
'
' chk219ZALVANO010F010
'
Me.chk219ZALVANO010F010.Comment = ""
Me.chk219ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.chk219ZALVANO010F010.LinkControls = New String() {""}
Me.chk219ZALVANO010F010.Location = New System.Drawing.Point(440, 4)
Me.chk219ZALVANO010F010.Name = "chk219ZALVANO010F010"
Me.chk219ZALVANO010F010.Size = New System.Drawing.Size(77, 19)
Me.chk219ZALVANO010F010.TabIndex = 4
Me.chk219ZALVANO010F010.Text = "フルム"
Me.chk219ZALVANO010F010.UseVisualStyleBackColor = True
'
' btn220ZALVANO010F010
'
Me.btn220ZALVANO010F010.Location = New System.Drawing.Point(1085, 3)
Me.btn220ZALVANO010F010.Name = "btn220ZALVANO010F010"
Me.btn220ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
Me.btn220ZALVANO010F010.TabIndex = 5
Me.btn220ZALVANO010F010.TabStop = False
Me.btn220ZALVANO010F010.Text = "貸出へ"
Me.btn220ZALVANO010F010.UseVisualStyleBackColor = True
'
' chk231ZALVANO010F010
'
Me.chk231ZALVANO010F010.Comment = ""
Me.chk231ZALVANO010F010.LinkControls = New String() {""}
Me.chk231ZALVANO010F010.Location = New System.Drawing.Point(1055, 66)
Me.chk231ZALVANO010F010.Name = "chk231ZALVANO010F010"
Me.chk231ZALVANO010F010.Size = New System.Drawing.Size(155, 19)
Me.chk231ZALVANO010F010.TabIndex = 10
Me.chk231ZALVANO010F010.Text = "表示と同時に選択"
Me.chk231ZALVANO010F010.UseVisualStyleBackColor = True
'
' btn221ZALVANO010F010
'
Me.btn221ZALVANO010F010.Location = New System.Drawing.Point(1174, 3)
Me.btn221ZALVANO010F010.Name = "btn221ZALVANO010F010"
Me.btn221ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
Me.btn221ZALVANO010F010.TabIndex = 6
Me.btn221ZALVANO010F010.TabStop = False
Me.btn221ZALVANO010F010.Text = "サマリ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "受領へ"
Me.btn221ZALVANO010F010.UseVisualStyleBackColor = True
'
' grp222ZALVANO010F010
'
Me.grp222ZALVANO010F010.Controls.Add(Me.rdo226ZALVANO010F010)
Me.grp222ZALVANO010F010.Controls.Add(Me.rdo223ZALVANO010F010)
Me.grp222ZALVANO010F010.Controls.Add(Me.rdo224ZALVANO010F010)
Me.grp222ZALVANO010F010.Controls.Add(Me.rdo225ZALVANO010F010)
Me.grp222ZALVANO010F010.Controls.Add(Me.rdo227ZALVANO010F010)
Me.grp222ZALVANO010F010.Controls.Add(Me.msk228ZALVANO010F010)
Me.grp222ZALVANO010F010.Controls.Add(Me.num229ZALVANO010F010)
Me.grp222ZALVANO010F010.Location = New System.Drawing.Point(4, 17)
Me.grp222ZALVANO010F010.Name = "grp222ZALVANO010F010"
Me.grp222ZALVANO010F010.Size = New System.Drawing.Size(520, 64)
Me.grp222ZALVANO010F010.TabIndex = 7
Me.grp222ZALVANO010F010.TabStop = False
'
' rdo226ZALVANO010F010
'
Me.rdo226ZALVANO010F010.Location = New System.Drawing.Point(409, 14)
Me.rdo226ZALVANO010F010.Name = "rdo226ZALVANO010F010"
Me.rdo226ZALVANO010F010.Size = New System.Drawing.Size(107, 19)
Me.rdo226ZALVANO010F010.TabIndex = 3
Me.rdo226ZALVANO010F010.Text = "バーコード"
Me.rdo226ZALVANO010F010.UseVisualStyleBackColor = True
'
' rdo223ZALVANO010F010
'
Me.rdo223ZALVANO010F010.Checked = True
Me.rdo223ZALVANO010F010.Location = New System.Drawing.Point(7, 14)
Me.rdo223ZALVANO010F010.Name = "rdo223ZALVANO010F010"
Me.rdo223ZALVANO010F010.Size = New System.Drawing.Size(90, 19)
Me.rdo223ZALVANO010F010.TabIndex = 0
Me.rdo223ZALVANO010F010.TabStop = True
Me.rdo223ZALVANO010F010.Text = "患者番号"
Me.rdo223ZALVANO010F010.UseVisualStyleBackColor = True
'
' rdo224ZALVANO010F010
'
Me.rdo224ZALVANO010F010.Location = New System.Drawing.Point(102, 14)
Me.rdo224ZALVANO010F010.Name = "rdo224ZALVANO010F010"
Me.rdo224ZALVANO010F010.Size = New System.Drawing.Size(90, 19)
Me.rdo224ZALVANO010F010.TabIndex = 1
Me.rdo224ZALVANO010F010.Text = "病歴番号"
Me.rdo224ZALVANO010F010.UseVisualStyleBackColor = True
'
' rdo225ZALVANO010F010
'
Me.rdo225ZALVANO010F010.Location = New System.Drawing.Point(197, 14)
Me.rdo225ZALVANO010F010.Name = "rdo225ZALVANO010F010"
Me.rdo225ZALVANO010F010.Size = New System.Drawing.Size(90, 19)
Me.rdo225ZALVANO010F010.TabIndex = 2
Me.rdo225ZALVANO010F010.Text = C_SLIP_LABEL
Me.rdo225ZALVANO010F010.UseVisualStyleBackColor = True
'
' rdo227ZALVANO010F010
'
Me.rdo227ZALVANO010F010.Location = New System.Drawing.Point(292, 14)
Me.rdo227ZALVANO010F010.Name = "rdo227ZALVANO010F010"
Me.rdo227ZALVANO010F010.Size = New System.Drawing.Size(114, 19)
Me.rdo227ZALVANO010F010.TabIndex = 4
Me.rdo227ZALVANO010F010.Text = "患者番+入番"
Me.rdo227ZALVANO010F010.UseVisualStyleBackColor = True
'
' msk228ZALVANO010F010
'
Me.msk228ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.msk228ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.msk228ZALVANO010F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
Me.msk228ZALVANO010F010.Location = New System.Drawing.Point(6, 38)
Me.msk228ZALVANO010F010.Mask = "9999999999"
Me.msk228ZALVANO010F010.Name = "msk228ZALVANO010F010"
Me.msk228ZALVANO010F010.ResetOnSpace = False
Me.msk228ZALVANO010F010.Size = New System.Drawing.Size(86, 22)
Me.msk228ZALVANO010F010.TabIndex = 5
Me.msk228ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
' num229ZALVANO010F010
'
Me.num229ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.num229ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.num229ZALVANO010F010.Location = New System.Drawing.Point(95, 38)
Me.num229ZALVANO010F010.Maximum = "999"
Me.num229ZALVANO010F010.MaxLength = 3
Me.num229ZALVANO010F010.Minimum = "1"
Me.num229ZALVANO010F010.Name = "num229ZALVANO010F010"
Me.num229ZALVANO010F010.Size = New System.Drawing.Size(31, 22)
Me.num229ZALVANO010F010.TabIndex = 6
Me.num229ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
' tpg260ZALVANO010F010
'
Me.tpg260ZALVANO010F010.BackColor = System.Drawing.SystemColors.Control
Me.tpg260ZALVANO010F010.Controls.Add(Me.lbl377ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.btn368ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.lbl364ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.pnl481ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.grp484ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.pnl480ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.btn280ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.lbl290ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.lbl291ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.btn285ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.btn286ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.btn287ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.btn283ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.btn284ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.lbl288ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.lbl289ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.pnl352ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.pnl341ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.pnl330ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.pnl369ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.grp378ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.lbl303ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.lbl300ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.lbl306ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.btn309ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.pnl371ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.dgv292ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.chk281ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.chk282ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.chk261ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.chk262ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.chk263ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.chk264ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.chk265ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.grp266ZALVANO010F010)
Me.tpg260ZALVANO010F010.Controls.Add(Me.lbl296ZALVANO010F010)
Me.tpg260ZALVANO010F010.Location = New System.Drawing.Point(4, 25)
Me.tpg260ZALVANO010F010.Name = "tpg260ZALVANO010F010"
Me.tpg260ZALVANO010F010.Size = New System.Drawing.Size(1262, 584)
Me.tpg260ZALVANO010F010.TabIndex = 131
Me.tpg260ZALVANO010F010.Text = "更新"
'
' lbl377ZALVANO010F010
'
Me.lbl377ZALVANO010F010.BackColor = System.Drawing.SystemColors.Control
Me.lbl377ZALVANO010F010.Location = New System.Drawing.Point(1201, 513)
Me.lbl377ZALVANO010F010.Name = "lbl377ZALVANO010F010"
Me.lbl377ZALVANO010F010.Size = New System.Drawing.Size(39, 15)
Me.lbl377ZALVANO010F010.TabIndex = 0
Me.lbl377ZALVANO010F010.Text = "氏名"
Me.lbl377ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
' btn368ZALVANO010F010
'
Me.btn368ZALVANO010F010.Location = New System.Drawing.Point(753, 535)
Me.btn368ZALVANO010F010.Name = "btn368ZALVANO010F010"
Me.btn368ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
Me.btn368ZALVANO010F010.TabIndex = 33
Me.btn368ZALVANO010F010.TabStop = False
Me.btn368ZALVANO010F010.Text = "更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
Me.btn368ZALVANO010F010.UseVisualStyleBackColor = True
'
' lbl364ZALVANO010F010
'
Me.lbl364ZALVANO010F010.Location = New System.Drawing.Point(670, 513)
Me.lbl364ZALVANO010F010.Name = "lbl364ZALVANO010F010"
Me.lbl364ZALVANO010F010.Size = New System.Drawing.Size(74, 16)
Me.lbl364ZALVANO010F010.TabIndex = 31
Me.lbl364ZALVANO010F010.Text = "空白更新"
'
' pnl481ZALVANO010F010
'
Me.pnl481ZALVANO010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.pnl481ZALVANO010F010.Controls.Add(Me.lbl293ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.dte297ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.lbl294ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.lbl295ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.lbl298ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.lbl311ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.cmb310ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.lbl308ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.cmb307ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.lbl305ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.cmb304ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.lbl302ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.cmb301ZALVANO010F010)
Me.pnl481ZALVANO010F010.Controls.Add(Me.nud299ZALVANO010F010)
Me.pnl481ZALVANO010F010.Location = New System.Drawing.Point(78, 410)
Me.pnl481ZALVANO010F010.Name = "pnl481ZALVANO010F010"
Me.pnl481ZALVANO010F010.Size = New System.Drawing.Size(242, 172)
Me.pnl481ZALVANO010F010.TabIndex = 26
'
' lbl293ZALVANO010F010
'
Me.lbl293ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.lbl293ZALVANO010F010.Location = New System.Drawing.Point(5, 4)
Me.lbl293ZALVANO010F010.Name = "lbl293ZALVANO010F010"
Me.lbl293ZALVANO010F010.Size = New System.Drawing.Size(85, 15)
Me.lbl293ZALVANO010F010.TabIndex = 21
'
' dte297ZALVANO010F010
'
Me.dte297ZALVANO010F010.DateValue = New Date(CType(0, Long))
Me.dte297ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.dte297ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.dte297ZALVANO010F010.Location = New System.Drawing.Point(4, 24)
Me.dte297ZALVANO010F010.Name = "dte297ZALVANO010F010"
Me.dte297ZALVANO010F010.Size = New System.Drawing.Size(114, 24)
Me.dte297ZALVANO010F010.TabIndex = 25
'
' lbl294ZALVANO010F010
'
Me.lbl294ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.lbl294ZALVANO010F010.Location = New System.Drawing.Point(114, 2)
Me.lbl294ZALVANO010F010.Name = "lbl294ZALVANO010F010"
Me.lbl294ZALVANO010F010.Size = New System.Drawing.Size(50, 20)
Me.lbl294ZALVANO010F010.TabIndex = 22
Me.lbl294ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
' lbl295ZALVANO010F010
'
Me.lbl295ZALVANO010F010.Location = New System.Drawing.Point(167, 4)
Me.lbl295ZALVANO010F010.Name = "lbl295ZALVANO010F010"
Me.lbl295ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
Me.lbl295ZALVANO010F010.TabIndex = 23
Me.lbl295ZALVANO010F010.Text = "件"
'
' lbl298ZALVANO010F010
'
Me.lbl298ZALVANO010F010.Location = New System.Drawing.Point(120, 28)
Me.lbl298ZALVANO010F010.Name = "lbl298ZALVANO010F010"
Me.lbl298ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
Me.lbl298ZALVANO010F010.TabIndex = 26
Me.lbl298ZALVANO010F010.Text = "数"
'
' lbl311ZALVANO010F010
'
Me.lbl311ZALVANO010F010.AutoEllipsis = True
Me.lbl311ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.lbl311ZALVANO010F010.Location = New System.Drawing.Point(94, 121)
Me.lbl311ZALVANO010F010.Name = "lbl311ZALVANO010F010"

End Sub

#End Region '"Windows フォーム デザイナによって生成されたコード"

End Class
