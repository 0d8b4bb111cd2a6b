Partial Class RALMEVO010F010
    Inherits RALMEVO000F010

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl002RALMEVO010F010 = New System.Windows.Forms.Label
        Me.rdo005RALMEVO010F010 = New System.Windows.Forms.RadioButton
        Me.grp003RALMEVO010F010 = New System.Windows.Forms.GroupBox
        Me.rdo004RALMEVO010F010 = New System.Windows.Forms.RadioButton
        Me.lbl015RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl016RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl095RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl096RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl101RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn102RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn103RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn099RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn100RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl097RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl024RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl023RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl021RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl020RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl019RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl018RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl017RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl006RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl010RALMEVO010F010 = New System.Windows.Forms.Label
        Me.grp011RALMEVO010F010 = New System.Windows.Forms.GroupBox
        Me.chk014RALMEVO010F010 = New System.Windows.Forms.CheckBox
        Me.chk012RALMEVO010F010 = New System.Windows.Forms.CheckBox
        Me.chk013RALMEVO010F010 = New System.Windows.Forms.CheckBox
        Me.grp007RALMEVO010F010 = New System.Windows.Forms.GroupBox
        Me.rdo009RALMEVO010F010 = New System.Windows.Forms.RadioButton
        Me.rdo008RALMEVO010F010 = New System.Windows.Forms.RadioButton
        Me.btn094RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl030RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl022RALMEVO010F010 = New System.Windows.Forms.Label
        Me.rdo106RALMEVO010F010 = New System.Windows.Forms.RadioButton
        Me.rdo107RALMEVO010F010 = New System.Windows.Forms.RadioButton
        Me.grp105RALMEVO010F010 = New System.Windows.Forms.GroupBox
        Me.lbl104RALMEVO010F010 = New System.Windows.Forms.Label
        Me.rdo110RALMEVO010F010 = New System.Windows.Forms.RadioButton
        Me.rdo111RALMEVO010F010 = New System.Windows.Forms.RadioButton
        Me.grp109RALMEVO010F010 = New System.Windows.Forms.GroupBox
        Me.lbl108RALMEVO010F010 = New System.Windows.Forms.Label
        Me.txt093RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.lbl112RALMEVO010F010 = New System.Windows.Forms.Label
        Me.chk092RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.chk032RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.txt033RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.btn034RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl038RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl035RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl036RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl041RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn042RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn043RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn039RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn040RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl037RALMEVO010F010 = New System.Windows.Forms.Label
        Me.chk044RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.txt045RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.btn046RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl047RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl048RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn050RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn051RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl049RALMEVO010F010 = New System.Windows.Forms.Label
        Me.chk052RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.txt053RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.btn054RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl055RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl056RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn058RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn059RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl057RALMEVO010F010 = New System.Windows.Forms.Label
        Me.chk060RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.txt061RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.btn062RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl063RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl064RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn066RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn067RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl065RALMEVO010F010 = New System.Windows.Forms.Label
        Me.chk068RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.txt069RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.btn070RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl071RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl072RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn074RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn075RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl073RALMEVO010F010 = New System.Windows.Forms.Label
        Me.txt077RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.btn078RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl079RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl080RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn082RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn083RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl081RALMEVO010F010 = New System.Windows.Forms.Label
        Me.chk084RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.txt085RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.btn086RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl087RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl088RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn090RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn091RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl089RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl028RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl029RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl031RALMEVO010F010 = New System.Windows.Forms.Label
        Me.chk120RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.txt121RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.btn122RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl113RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl117RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl123RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl124RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl114RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn126RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn127RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl125RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl115RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl116RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl118RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl119RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl026RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl027RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn128RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn129RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl133RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl134RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn136RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn137RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl135RALMEVO010F010 = New System.Windows.Forms.Label
        Me.chk138RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.txt139RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.btn140RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl141RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl142RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn144RALMEVO010F010 = New System.Windows.Forms.Button
        Me.btn145RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl143RALMEVO010F010 = New System.Windows.Forms.Label
        Me.chk130RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.txt131RALMEVO010F010 = New TELREMEX.BT_TextBox
        Me.btn132RALMEVO010F010 = New System.Windows.Forms.Button
        Me.lbl146RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl148RALMEVO010F010 = New System.Windows.Forms.Label
        Me.btn001RALMEVO010F010 = New System.Windows.Forms.Button
        Me.chk076RALMEVO010F010 = New TELREMEX.BT_CheckBox
        Me.lbl025RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl098RALMEVO010F010 = New System.Windows.Forms.Label
        Me.lbl147RALMEVO010F010 = New System.Windows.Forms.Label
        Me.pnl001RALMEVO000F010.SuspendLayout()
        Me.grp003RALMEVO010F010.SuspendLayout()
        Me.grp011RALMEVO010F010.SuspendLayout()
        Me.grp007RALMEVO010F010.SuspendLayout()
        Me.grp105RALMEVO010F010.SuspendLayout()
        Me.grp109RALMEVO010F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005RALMEVO000F010
        '
        Me.btn005RALMEVO000F010.Location = New System.Drawing.Point(828, 7)
        Me.btn005RALMEVO000F010.Text = "取込" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'btn004RALMEVO000F010
        '
        Me.btn004RALMEVO000F010.Location = New System.Drawing.Point(918, 7)
        Me.btn004RALMEVO000F010.Text = "終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'lbl002RALMEVO000F010
        '
        Me.lbl002RALMEVO000F010.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.lbl002RALMEVO000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002RALMEVO000F010.Text = "シ ス テ ム 連 携"
        '
        'pnl001RALMEVO000F010
        '
        Me.pnl001RALMEVO000F010.Controls.Add(Me.lbl002RALMEVO010F010)
        Me.pnl001RALMEVO000F010.Controls.Add(Me.grp003RALMEVO010F010)
        Me.pnl001RALMEVO000F010.Size = New System.Drawing.Size(1014, 55)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.btn004RALMEVO000F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.btn005RALMEVO000F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.lbl002RALMEVO000F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.grp003RALMEVO010F010, 0)
        Me.pnl001RALMEVO000F010.Controls.SetChildIndex(Me.lbl002RALMEVO010F010, 0)
        '
        'lbl002RALMEVO010F010
        '
        Me.lbl002RALMEVO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002RALMEVO010F010.ForeColor = System.Drawing.Color.White
        Me.lbl002RALMEVO010F010.Location = New System.Drawing.Point(600, 20)
        Me.lbl002RALMEVO010F010.Name = "lbl002RALMEVO010F010"
        Me.lbl002RALMEVO010F010.Size = New System.Drawing.Size(102, 15)
        Me.lbl002RALMEVO010F010.TabIndex = 0
        Me.lbl002RALMEVO010F010.Text = "個人情報"
        Me.lbl002RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdo005RALMEVO010F010
        '
        Me.rdo005RALMEVO010F010.ForeColor = System.Drawing.Color.White
        Me.rdo005RALMEVO010F010.Location = New System.Drawing.Point(7, 33)
        Me.rdo005RALMEVO010F010.Name = "rdo005RALMEVO010F010"
        Me.rdo005RALMEVO010F010.Size = New System.Drawing.Size(61, 18)
        Me.rdo005RALMEVO010F010.TabIndex = 1
        Me.rdo005RALMEVO010F010.TabStop = True
        Me.rdo005RALMEVO010F010.Text = "無し"
        Me.rdo005RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'grp003RALMEVO010F010
        '
        Me.grp003RALMEVO010F010.Controls.Add(Me.rdo005RALMEVO010F010)
        Me.grp003RALMEVO010F010.Controls.Add(Me.rdo004RALMEVO010F010)
        Me.grp003RALMEVO010F010.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grp003RALMEVO010F010.Location = New System.Drawing.Point(709, -4)
        Me.grp003RALMEVO010F010.Name = "grp003RALMEVO010F010"
        Me.grp003RALMEVO010F010.Size = New System.Drawing.Size(81, 56)
        Me.grp003RALMEVO010F010.TabIndex = 1
        Me.grp003RALMEVO010F010.TabStop = False
        '
        'rdo004RALMEVO010F010
        '
        Me.rdo004RALMEVO010F010.Checked = True
        Me.rdo004RALMEVO010F010.ForeColor = System.Drawing.Color.White
        Me.rdo004RALMEVO010F010.Location = New System.Drawing.Point(7, 12)
        Me.rdo004RALMEVO010F010.Name = "rdo004RALMEVO010F010"
        Me.rdo004RALMEVO010F010.Size = New System.Drawing.Size(61, 18)
        Me.rdo004RALMEVO010F010.TabIndex = 0
        Me.rdo004RALMEVO010F010.TabStop = True
        Me.rdo004RALMEVO010F010.Text = "有り"
        Me.rdo004RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl015RALMEVO010F010
        '
        Me.lbl015RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl015RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl015RALMEVO010F010.Location = New System.Drawing.Point(11, 119)
        Me.lbl015RALMEVO010F010.Name = "lbl015RALMEVO010F010"
        Me.lbl015RALMEVO010F010.Size = New System.Drawing.Size(134, 50)
        Me.lbl015RALMEVO010F010.TabIndex = 0
        Me.lbl015RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl016RALMEVO010F010
        '
        Me.lbl016RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl016RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl016RALMEVO010F010.Location = New System.Drawing.Point(144, 119)
        Me.lbl016RALMEVO010F010.Name = "lbl016RALMEVO010F010"
        Me.lbl016RALMEVO010F010.Size = New System.Drawing.Size(387, 26)
        Me.lbl016RALMEVO010F010.TabIndex = 0
        Me.lbl016RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl095RALMEVO010F010
        '
        Me.lbl095RALMEVO010F010.AutoEllipsis = True
        Me.lbl095RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl095RALMEVO010F010.Location = New System.Drawing.Point(531, 413)
        Me.lbl095RALMEVO010F010.Name = "lbl095RALMEVO010F010"
        Me.lbl095RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl095RALMEVO010F010.TabIndex = 0
        Me.lbl095RALMEVO010F010.Text = "0"
        Me.lbl095RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl096RALMEVO010F010
        '
        Me.lbl096RALMEVO010F010.AutoEllipsis = True
        Me.lbl096RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl096RALMEVO010F010.Location = New System.Drawing.Point(609, 413)
        Me.lbl096RALMEVO010F010.Name = "lbl096RALMEVO010F010"
        Me.lbl096RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl096RALMEVO010F010.TabIndex = 0
        Me.lbl096RALMEVO010F010.Text = "0"
        Me.lbl096RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl101RALMEVO010F010
        '
        Me.lbl101RALMEVO010F010.AutoEllipsis = True
        Me.lbl101RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl101RALMEVO010F010.Location = New System.Drawing.Point(899, 413)
        Me.lbl101RALMEVO010F010.Name = "lbl101RALMEVO010F010"
        Me.lbl101RALMEVO010F010.Size = New System.Drawing.Size(54, 21)
        Me.lbl101RALMEVO010F010.TabIndex = 1075
        Me.lbl101RALMEVO010F010.Text = "0"
        Me.lbl101RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn102RALMEVO010F010
        '
        Me.btn102RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn102RALMEVO010F010.Location = New System.Drawing.Point(955, 411)
        Me.btn102RALMEVO010F010.Name = "btn102RALMEVO010F010"
        Me.btn102RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn102RALMEVO010F010.TabIndex = 0
        Me.btn102RALMEVO010F010.TabStop = False
        Me.btn102RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn103RALMEVO010F010
        '
        Me.btn103RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn103RALMEVO010F010.Location = New System.Drawing.Point(979, 411)
        Me.btn103RALMEVO010F010.Name = "btn103RALMEVO010F010"
        Me.btn103RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn103RALMEVO010F010.TabIndex = 0
        Me.btn103RALMEVO010F010.TabStop = False
        Me.btn103RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn099RALMEVO010F010
        '
        Me.btn099RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn099RALMEVO010F010.Location = New System.Drawing.Point(844, 411)
        Me.btn099RALMEVO010F010.Name = "btn099RALMEVO010F010"
        Me.btn099RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn099RALMEVO010F010.TabIndex = 0
        Me.btn099RALMEVO010F010.TabStop = False
        Me.btn099RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn100RALMEVO010F010
        '
        Me.btn100RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn100RALMEVO010F010.Location = New System.Drawing.Point(868, 411)
        Me.btn100RALMEVO010F010.Name = "btn100RALMEVO010F010"
        Me.btn100RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn100RALMEVO010F010.TabIndex = 0
        Me.btn100RALMEVO010F010.TabStop = False
        Me.btn100RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl097RALMEVO010F010
        '
        Me.lbl097RALMEVO010F010.AutoEllipsis = True
        Me.lbl097RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl097RALMEVO010F010.Location = New System.Drawing.Point(686, 413)
        Me.lbl097RALMEVO010F010.Name = "lbl097RALMEVO010F010"
        Me.lbl097RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl097RALMEVO010F010.TabIndex = 0
        Me.lbl097RALMEVO010F010.Text = "0"
        Me.lbl097RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl024RALMEVO010F010
        '
        Me.lbl024RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl024RALMEVO010F010.Location = New System.Drawing.Point(896, 144)
        Me.lbl024RALMEVO010F010.Name = "lbl024RALMEVO010F010"
        Me.lbl024RALMEVO010F010.Size = New System.Drawing.Size(109, 25)
        Me.lbl024RALMEVO010F010.TabIndex = 0
        Me.lbl024RALMEVO010F010.Text = "氏名変更患者"
        Me.lbl024RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl023RALMEVO010F010
        '
        Me.lbl023RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl023RALMEVO010F010.Location = New System.Drawing.Point(840, 144)
        Me.lbl023RALMEVO010F010.Name = "lbl023RALMEVO010F010"
        Me.lbl023RALMEVO010F010.Size = New System.Drawing.Size(57, 25)
        Me.lbl023RALMEVO010F010.TabIndex = 0
        Me.lbl023RALMEVO010F010.Text = "印刷"
        Me.lbl023RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl021RALMEVO010F010
        '
        Me.lbl021RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl021RALMEVO010F010.Location = New System.Drawing.Point(684, 144)
        Me.lbl021RALMEVO010F010.Name = "lbl021RALMEVO010F010"
        Me.lbl021RALMEVO010F010.Size = New System.Drawing.Size(79, 25)
        Me.lbl021RALMEVO010F010.TabIndex = 0
        Me.lbl021RALMEVO010F010.Text = "ｴﾗｰ件数"
        Me.lbl021RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl020RALMEVO010F010
        '
        Me.lbl020RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl020RALMEVO010F010.Location = New System.Drawing.Point(607, 144)
        Me.lbl020RALMEVO010F010.Name = "lbl020RALMEVO010F010"
        Me.lbl020RALMEVO010F010.Size = New System.Drawing.Size(79, 25)
        Me.lbl020RALMEVO010F010.TabIndex = 0
        Me.lbl020RALMEVO010F010.Text = "正常件数"
        Me.lbl020RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl019RALMEVO010F010
        '
        Me.lbl019RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl019RALMEVO010F010.Location = New System.Drawing.Point(529, 144)
        Me.lbl019RALMEVO010F010.Name = "lbl019RALMEVO010F010"
        Me.lbl019RALMEVO010F010.Size = New System.Drawing.Size(79, 25)
        Me.lbl019RALMEVO010F010.TabIndex = 0
        Me.lbl019RALMEVO010F010.Text = "読込件数"
        Me.lbl019RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl018RALMEVO010F010
        '
        Me.lbl018RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl018RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl018RALMEVO010F010.Location = New System.Drawing.Point(144, 144)
        Me.lbl018RALMEVO010F010.Name = "lbl018RALMEVO010F010"
        Me.lbl018RALMEVO010F010.Size = New System.Drawing.Size(387, 25)
        Me.lbl018RALMEVO010F010.TabIndex = 0
        Me.lbl018RALMEVO010F010.Text = "ファイル名"
        Me.lbl018RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl017RALMEVO010F010
        '
        Me.lbl017RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl017RALMEVO010F010.Location = New System.Drawing.Point(529, 119)
        Me.lbl017RALMEVO010F010.Name = "lbl017RALMEVO010F010"
        Me.lbl017RALMEVO010F010.Size = New System.Drawing.Size(476, 26)
        Me.lbl017RALMEVO010F010.TabIndex = 0
        Me.lbl017RALMEVO010F010.Text = "結果"
        Me.lbl017RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl006RALMEVO010F010
        '
        Me.lbl006RALMEVO010F010.AutoSize = True
        Me.lbl006RALMEVO010F010.Location = New System.Drawing.Point(489, 71)
        Me.lbl006RALMEVO010F010.Name = "lbl006RALMEVO010F010"
        Me.lbl006RALMEVO010F010.Size = New System.Drawing.Size(151, 15)
        Me.lbl006RALMEVO010F010.TabIndex = 0
        Me.lbl006RALMEVO010F010.Text = "連携ファイルを削除"
        '
        'lbl010RALMEVO010F010
        '
        Me.lbl010RALMEVO010F010.AutoSize = True
        Me.lbl010RALMEVO010F010.Location = New System.Drawing.Point(742, 71)
        Me.lbl010RALMEVO010F010.Name = "lbl010RALMEVO010F010"
        Me.lbl010RALMEVO010F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl010RALMEVO010F010.TabIndex = 0
        Me.lbl010RALMEVO010F010.Text = "印刷データ"
        '
        'grp011RALMEVO010F010
        '
        Me.grp011RALMEVO010F010.BackColor = System.Drawing.SystemColors.Control
        Me.grp011RALMEVO010F010.Controls.Add(Me.chk014RALMEVO010F010)
        Me.grp011RALMEVO010F010.Controls.Add(Me.chk012RALMEVO010F010)
        Me.grp011RALMEVO010F010.Controls.Add(Me.chk013RALMEVO010F010)
        Me.grp011RALMEVO010F010.Location = New System.Drawing.Point(831, 57)
        Me.grp011RALMEVO010F010.Name = "grp011RALMEVO010F010"
        Me.grp011RALMEVO010F010.Size = New System.Drawing.Size(174, 56)
        Me.grp011RALMEVO010F010.TabIndex = 4
        Me.grp011RALMEVO010F010.TabStop = False
        '
        'chk014RALMEVO010F010
        '
        Me.chk014RALMEVO010F010.Checked = True
        Me.chk014RALMEVO010F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk014RALMEVO010F010.Location = New System.Drawing.Point(89, 33)
        Me.chk014RALMEVO010F010.Name = "chk014RALMEVO010F010"
        Me.chk014RALMEVO010F010.Size = New System.Drawing.Size(78, 18)
        Me.chk014RALMEVO010F010.TabIndex = 6
        Me.chk014RALMEVO010F010.Text = "軽度等"
        Me.chk014RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'chk012RALMEVO010F010
        '
        Me.chk012RALMEVO010F010.Checked = True
        Me.chk012RALMEVO010F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk012RALMEVO010F010.Location = New System.Drawing.Point(7, 12)
        Me.chk012RALMEVO010F010.Name = "chk012RALMEVO010F010"
        Me.chk012RALMEVO010F010.Size = New System.Drawing.Size(62, 18)
        Me.chk012RALMEVO010F010.TabIndex = 4
        Me.chk012RALMEVO010F010.Text = "正常"
        Me.chk012RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'chk013RALMEVO010F010
        '
        Me.chk013RALMEVO010F010.Checked = True
        Me.chk013RALMEVO010F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk013RALMEVO010F010.Location = New System.Drawing.Point(7, 33)
        Me.chk013RALMEVO010F010.Name = "chk013RALMEVO010F010"
        Me.chk013RALMEVO010F010.Size = New System.Drawing.Size(78, 18)
        Me.chk013RALMEVO010F010.TabIndex = 5
        Me.chk013RALMEVO010F010.Text = "エラー"
        Me.chk013RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'grp007RALMEVO010F010
        '
        Me.grp007RALMEVO010F010.BackColor = System.Drawing.SystemColors.Control
        Me.grp007RALMEVO010F010.Controls.Add(Me.rdo009RALMEVO010F010)
        Me.grp007RALMEVO010F010.Controls.Add(Me.rdo008RALMEVO010F010)
        Me.grp007RALMEVO010F010.Location = New System.Drawing.Point(642, 57)
        Me.grp007RALMEVO010F010.Name = "grp007RALMEVO010F010"
        Me.grp007RALMEVO010F010.Size = New System.Drawing.Size(88, 56)
        Me.grp007RALMEVO010F010.TabIndex = 2
        Me.grp007RALMEVO010F010.TabStop = False
        '
        'rdo009RALMEVO010F010
        '
        Me.rdo009RALMEVO010F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo009RALMEVO010F010.Location = New System.Drawing.Point(7, 33)
        Me.rdo009RALMEVO010F010.Name = "rdo009RALMEVO010F010"
        Me.rdo009RALMEVO010F010.Size = New System.Drawing.Size(77, 18)
        Me.rdo009RALMEVO010F010.TabIndex = 3
        Me.rdo009RALMEVO010F010.TabStop = True
        Me.rdo009RALMEVO010F010.Text = "しない"
        Me.rdo009RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'rdo008RALMEVO010F010
        '
        Me.rdo008RALMEVO010F010.Checked = True
        Me.rdo008RALMEVO010F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo008RALMEVO010F010.Location = New System.Drawing.Point(7, 12)
        Me.rdo008RALMEVO010F010.Name = "rdo008RALMEVO010F010"
        Me.rdo008RALMEVO010F010.Size = New System.Drawing.Size(61, 18)
        Me.rdo008RALMEVO010F010.TabIndex = 2
        Me.rdo008RALMEVO010F010.TabStop = True
        Me.rdo008RALMEVO010F010.Text = "する"
        Me.rdo008RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn094RALMEVO010F010
        '
        Me.btn094RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn094RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn094RALMEVO010F010.Location = New System.Drawing.Point(502, 411)
        Me.btn094RALMEVO010F010.Name = "btn094RALMEVO010F010"
        Me.btn094RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn094RALMEVO010F010.TabIndex = 0
        Me.btn094RALMEVO010F010.TabStop = False
        Me.btn094RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl030RALMEVO010F010
        '
        Me.lbl030RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl030RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl030RALMEVO010F010.Location = New System.Drawing.Point(840, 168)
        Me.lbl030RALMEVO010F010.Name = "lbl030RALMEVO010F010"
        Me.lbl030RALMEVO010F010.Size = New System.Drawing.Size(57, 340)
        Me.lbl030RALMEVO010F010.TabIndex = 0
        Me.lbl030RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl022RALMEVO010F010
        '
        Me.lbl022RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl022RALMEVO010F010.Location = New System.Drawing.Point(762, 144)
        Me.lbl022RALMEVO010F010.Name = "lbl022RALMEVO010F010"
        Me.lbl022RALMEVO010F010.Size = New System.Drawing.Size(79, 25)
        Me.lbl022RALMEVO010F010.TabIndex = 0
        Me.lbl022RALMEVO010F010.Text = "軽度等"
        Me.lbl022RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdo106RALMEVO010F010
        '
        Me.rdo106RALMEVO010F010.Checked = True
        Me.rdo106RALMEVO010F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo106RALMEVO010F010.Location = New System.Drawing.Point(7, 13)
        Me.rdo106RALMEVO010F010.Name = "rdo106RALMEVO010F010"
        Me.rdo106RALMEVO010F010.Size = New System.Drawing.Size(94, 19)
        Me.rdo106RALMEVO010F010.TabIndex = 23
        Me.rdo106RALMEVO010F010.TabStop = True
        Me.rdo106RALMEVO010F010.Text = "追加する"
        Me.rdo106RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'rdo107RALMEVO010F010
        '
        Me.rdo107RALMEVO010F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo107RALMEVO010F010.Location = New System.Drawing.Point(98, 13)
        Me.rdo107RALMEVO010F010.Name = "rdo107RALMEVO010F010"
        Me.rdo107RALMEVO010F010.Size = New System.Drawing.Size(90, 19)
        Me.rdo107RALMEVO010F010.TabIndex = 24
        Me.rdo107RALMEVO010F010.TabStop = True
        Me.rdo107RALMEVO010F010.Text = "無視する"
        Me.rdo107RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'grp105RALMEVO010F010
        '
        Me.grp105RALMEVO010F010.BackColor = System.Drawing.SystemColors.Control
        Me.grp105RALMEVO010F010.Controls.Add(Me.rdo107RALMEVO010F010)
        Me.grp105RALMEVO010F010.Controls.Add(Me.rdo106RALMEVO010F010)
        Me.grp105RALMEVO010F010.Location = New System.Drawing.Point(249, 433)
        Me.grp105RALMEVO010F010.Name = "grp105RALMEVO010F010"
        Me.grp105RALMEVO010F010.Size = New System.Drawing.Size(191, 35)
        Me.grp105RALMEVO010F010.TabIndex = 23
        Me.grp105RALMEVO010F010.TabStop = False
        '
        'lbl104RALMEVO010F010
        '
        Me.lbl104RALMEVO010F010.AutoSize = True
        Me.lbl104RALMEVO010F010.Location = New System.Drawing.Point(66, 446)
        Me.lbl104RALMEVO010F010.Name = "lbl104RALMEVO010F010"
        Me.lbl104RALMEVO010F010.Size = New System.Drawing.Size(183, 15)
        Me.lbl104RALMEVO010F010.TabIndex = 0
        Me.lbl104RALMEVO010F010.Text = "登録されていない患者を"
        '
        'rdo110RALMEVO010F010
        '
        Me.rdo110RALMEVO010F010.Checked = True
        Me.rdo110RALMEVO010F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo110RALMEVO010F010.Location = New System.Drawing.Point(7, 12)
        Me.rdo110RALMEVO010F010.Name = "rdo110RALMEVO010F010"
        Me.rdo110RALMEVO010F010.Size = New System.Drawing.Size(66, 19)
        Me.rdo110RALMEVO010F010.TabIndex = 25
        Me.rdo110RALMEVO010F010.TabStop = True
        Me.rdo110RALMEVO010F010.Text = "全て"
        Me.rdo110RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'rdo111RALMEVO010F010
        '
        Me.rdo111RALMEVO010F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdo111RALMEVO010F010.Location = New System.Drawing.Point(68, 12)
        Me.rdo111RALMEVO010F010.Name = "rdo111RALMEVO010F010"
        Me.rdo111RALMEVO010F010.Size = New System.Drawing.Size(121, 19)
        Me.rdo111RALMEVO010F010.TabIndex = 26
        Me.rdo111RALMEVO010F010.TabStop = True
        Me.rdo111RALMEVO010F010.Text = "最終日付のみ"
        Me.rdo111RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'grp109RALMEVO010F010
        '
        Me.grp109RALMEVO010F010.BackColor = System.Drawing.SystemColors.Control
        Me.grp109RALMEVO010F010.Controls.Add(Me.rdo111RALMEVO010F010)
        Me.grp109RALMEVO010F010.Controls.Add(Me.rdo110RALMEVO010F010)
        Me.grp109RALMEVO010F010.Location = New System.Drawing.Point(249, 465)
        Me.grp109RALMEVO010F010.Name = "grp109RALMEVO010F010"
        Me.grp109RALMEVO010F010.Size = New System.Drawing.Size(191, 35)
        Me.grp109RALMEVO010F010.TabIndex = 25
        Me.grp109RALMEVO010F010.TabStop = False
        '
        'lbl108RALMEVO010F010
        '
        Me.lbl108RALMEVO010F010.AutoSize = True
        Me.lbl108RALMEVO010F010.Location = New System.Drawing.Point(66, 478)
        Me.lbl108RALMEVO010F010.Name = "lbl108RALMEVO010F010"
        Me.lbl108RALMEVO010F010.Size = New System.Drawing.Size(167, 15)
        Me.lbl108RALMEVO010F010.TabIndex = 0
        Me.lbl108RALMEVO010F010.Text = "登録されている患者を"
        '
        'txt093RALMEVO010F010
        '
        Me.txt093RALMEVO010F010.Enabled = False
        Me.txt093RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt093RALMEVO010F010.Location = New System.Drawing.Point(144, 412)
        Me.txt093RALMEVO010F010.MaxLength = 200
        Me.txt093RALMEVO010F010.Name = "txt093RALMEVO010F010"
        Me.txt093RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt093RALMEVO010F010.TabIndex = 22
        '
        'lbl112RALMEVO010F010
        '
        Me.lbl112RALMEVO010F010.AutoSize = True
        Me.lbl112RALMEVO010F010.Location = New System.Drawing.Point(440, 478)
        Me.lbl112RALMEVO010F010.Name = "lbl112RALMEVO010F010"
        Me.lbl112RALMEVO010F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl112RALMEVO010F010.TabIndex = 0
        Me.lbl112RALMEVO010F010.Text = "上書きする"
        '
        'chk092RALMEVO010F010
        '
        Me.chk092RALMEVO010F010.LinkControls = New String() {"txt093RALMEVO010F010", "btn094RALMEVO010F010", "grp105RALMEVO010F010", "grp109RALMEVO010F010"}
        Me.chk092RALMEVO010F010.Location = New System.Drawing.Point(16, 414)
        Me.chk092RALMEVO010F010.Name = "chk092RALMEVO010F010"
        Me.chk092RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk092RALMEVO010F010.TabIndex = 21
        Me.chk092RALMEVO010F010.Text = "患者基本情報"
        Me.chk092RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'chk032RALMEVO010F010
        '
        Me.chk032RALMEVO010F010.LinkControls = New String() {"txt033RALMEVO010F010", "btn034RALMEVO010F010"}
        Me.chk032RALMEVO010F010.Location = New System.Drawing.Point(16, 174)
        Me.chk032RALMEVO010F010.Name = "chk032RALMEVO010F010"
        Me.chk032RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk032RALMEVO010F010.TabIndex = 7
        Me.chk032RALMEVO010F010.Text = "患者入退院歴"
        Me.chk032RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'txt033RALMEVO010F010
        '
        Me.txt033RALMEVO010F010.Enabled = False
        Me.txt033RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt033RALMEVO010F010.Location = New System.Drawing.Point(144, 172)
        Me.txt033RALMEVO010F010.MaxLength = 200
        Me.txt033RALMEVO010F010.Name = "txt033RALMEVO010F010"
        Me.txt033RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt033RALMEVO010F010.TabIndex = 8
        '
        'btn034RALMEVO010F010
        '
        Me.btn034RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn034RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn034RALMEVO010F010.Location = New System.Drawing.Point(502, 171)
        Me.btn034RALMEVO010F010.Name = "btn034RALMEVO010F010"
        Me.btn034RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn034RALMEVO010F010.TabIndex = 0
        Me.btn034RALMEVO010F010.TabStop = False
        Me.btn034RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl038RALMEVO010F010
        '
        Me.lbl038RALMEVO010F010.AutoEllipsis = True
        Me.lbl038RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl038RALMEVO010F010.Location = New System.Drawing.Point(764, 173)
        Me.lbl038RALMEVO010F010.Name = "lbl038RALMEVO010F010"
        Me.lbl038RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl038RALMEVO010F010.TabIndex = 0
        Me.lbl038RALMEVO010F010.Text = "0"
        Me.lbl038RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl035RALMEVO010F010
        '
        Me.lbl035RALMEVO010F010.AutoEllipsis = True
        Me.lbl035RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl035RALMEVO010F010.Location = New System.Drawing.Point(531, 173)
        Me.lbl035RALMEVO010F010.Name = "lbl035RALMEVO010F010"
        Me.lbl035RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl035RALMEVO010F010.TabIndex = 0
        Me.lbl035RALMEVO010F010.Text = "0"
        Me.lbl035RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl036RALMEVO010F010
        '
        Me.lbl036RALMEVO010F010.AutoEllipsis = True
        Me.lbl036RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036RALMEVO010F010.Location = New System.Drawing.Point(609, 173)
        Me.lbl036RALMEVO010F010.Name = "lbl036RALMEVO010F010"
        Me.lbl036RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl036RALMEVO010F010.TabIndex = 0
        Me.lbl036RALMEVO010F010.Text = "0"
        Me.lbl036RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl041RALMEVO010F010
        '
        Me.lbl041RALMEVO010F010.AutoEllipsis = True
        Me.lbl041RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl041RALMEVO010F010.Location = New System.Drawing.Point(899, 173)
        Me.lbl041RALMEVO010F010.Name = "lbl041RALMEVO010F010"
        Me.lbl041RALMEVO010F010.Size = New System.Drawing.Size(54, 21)
        Me.lbl041RALMEVO010F010.TabIndex = 0
        Me.lbl041RALMEVO010F010.Text = "0"
        Me.lbl041RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn042RALMEVO010F010
        '
        Me.btn042RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn042RALMEVO010F010.Location = New System.Drawing.Point(955, 171)
        Me.btn042RALMEVO010F010.Name = "btn042RALMEVO010F010"
        Me.btn042RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn042RALMEVO010F010.TabIndex = 0
        Me.btn042RALMEVO010F010.TabStop = False
        Me.btn042RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn043RALMEVO010F010
        '
        Me.btn043RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn043RALMEVO010F010.Location = New System.Drawing.Point(979, 171)
        Me.btn043RALMEVO010F010.Name = "btn043RALMEVO010F010"
        Me.btn043RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn043RALMEVO010F010.TabIndex = 0
        Me.btn043RALMEVO010F010.TabStop = False
        Me.btn043RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn039RALMEVO010F010
        '
        Me.btn039RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn039RALMEVO010F010.Location = New System.Drawing.Point(844, 171)
        Me.btn039RALMEVO010F010.Name = "btn039RALMEVO010F010"
        Me.btn039RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn039RALMEVO010F010.TabIndex = 0
        Me.btn039RALMEVO010F010.TabStop = False
        Me.btn039RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn040RALMEVO010F010
        '
        Me.btn040RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn040RALMEVO010F010.Location = New System.Drawing.Point(868, 171)
        Me.btn040RALMEVO010F010.Name = "btn040RALMEVO010F010"
        Me.btn040RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn040RALMEVO010F010.TabIndex = 0
        Me.btn040RALMEVO010F010.TabStop = False
        Me.btn040RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl037RALMEVO010F010
        '
        Me.lbl037RALMEVO010F010.AutoEllipsis = True
        Me.lbl037RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037RALMEVO010F010.Location = New System.Drawing.Point(686, 173)
        Me.lbl037RALMEVO010F010.Name = "lbl037RALMEVO010F010"
        Me.lbl037RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl037RALMEVO010F010.TabIndex = 0
        Me.lbl037RALMEVO010F010.Text = "0"
        Me.lbl037RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk044RALMEVO010F010
        '
        Me.chk044RALMEVO010F010.LinkControls = New String() {"txt045RALMEVO010F010", "btn046RALMEVO010F010"}
        Me.chk044RALMEVO010F010.Location = New System.Drawing.Point(16, 234)
        Me.chk044RALMEVO010F010.Name = "chk044RALMEVO010F010"
        Me.chk044RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk044RALMEVO010F010.TabIndex = 9
        Me.chk044RALMEVO010F010.Text = "病名"
        Me.chk044RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'txt045RALMEVO010F010
        '
        Me.txt045RALMEVO010F010.Enabled = False
        Me.txt045RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt045RALMEVO010F010.Location = New System.Drawing.Point(144, 232)
        Me.txt045RALMEVO010F010.MaxLength = 200
        Me.txt045RALMEVO010F010.Name = "txt045RALMEVO010F010"
        Me.txt045RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt045RALMEVO010F010.TabIndex = 10
        '
        'btn046RALMEVO010F010
        '
        Me.btn046RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn046RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn046RALMEVO010F010.Location = New System.Drawing.Point(502, 231)
        Me.btn046RALMEVO010F010.Name = "btn046RALMEVO010F010"
        Me.btn046RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn046RALMEVO010F010.TabIndex = 0
        Me.btn046RALMEVO010F010.TabStop = False
        Me.btn046RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl047RALMEVO010F010
        '
        Me.lbl047RALMEVO010F010.AutoEllipsis = True
        Me.lbl047RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl047RALMEVO010F010.Location = New System.Drawing.Point(531, 233)
        Me.lbl047RALMEVO010F010.Name = "lbl047RALMEVO010F010"
        Me.lbl047RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl047RALMEVO010F010.TabIndex = 0
        Me.lbl047RALMEVO010F010.Text = "0"
        Me.lbl047RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl048RALMEVO010F010
        '
        Me.lbl048RALMEVO010F010.AutoEllipsis = True
        Me.lbl048RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl048RALMEVO010F010.Location = New System.Drawing.Point(609, 233)
        Me.lbl048RALMEVO010F010.Name = "lbl048RALMEVO010F010"
        Me.lbl048RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl048RALMEVO010F010.TabIndex = 0
        Me.lbl048RALMEVO010F010.Text = "0"
        Me.lbl048RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn050RALMEVO010F010
        '
        Me.btn050RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn050RALMEVO010F010.Location = New System.Drawing.Point(844, 231)
        Me.btn050RALMEVO010F010.Name = "btn050RALMEVO010F010"
        Me.btn050RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn050RALMEVO010F010.TabIndex = 0
        Me.btn050RALMEVO010F010.TabStop = False
        Me.btn050RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn051RALMEVO010F010
        '
        Me.btn051RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn051RALMEVO010F010.Location = New System.Drawing.Point(868, 231)
        Me.btn051RALMEVO010F010.Name = "btn051RALMEVO010F010"
        Me.btn051RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn051RALMEVO010F010.TabIndex = 0
        Me.btn051RALMEVO010F010.TabStop = False
        Me.btn051RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl049RALMEVO010F010
        '
        Me.lbl049RALMEVO010F010.AutoEllipsis = True
        Me.lbl049RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049RALMEVO010F010.Location = New System.Drawing.Point(686, 233)
        Me.lbl049RALMEVO010F010.Name = "lbl049RALMEVO010F010"
        Me.lbl049RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl049RALMEVO010F010.TabIndex = 0
        Me.lbl049RALMEVO010F010.Text = "0"
        Me.lbl049RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk052RALMEVO010F010
        '
        Me.chk052RALMEVO010F010.LinkControls = New String() {"txt053RALMEVO010F010", "btn054RALMEVO010F010"}
        Me.chk052RALMEVO010F010.Location = New System.Drawing.Point(16, 264)
        Me.chk052RALMEVO010F010.Name = "chk052RALMEVO010F010"
        Me.chk052RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk052RALMEVO010F010.TabIndex = 11
        Me.chk052RALMEVO010F010.Text = "手術"
        Me.chk052RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'txt053RALMEVO010F010
        '
        Me.txt053RALMEVO010F010.Enabled = False
        Me.txt053RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt053RALMEVO010F010.Location = New System.Drawing.Point(144, 262)
        Me.txt053RALMEVO010F010.MaxLength = 200
        Me.txt053RALMEVO010F010.Name = "txt053RALMEVO010F010"
        Me.txt053RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt053RALMEVO010F010.TabIndex = 12
        '
        'btn054RALMEVO010F010
        '
        Me.btn054RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn054RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn054RALMEVO010F010.Location = New System.Drawing.Point(502, 261)
        Me.btn054RALMEVO010F010.Name = "btn054RALMEVO010F010"
        Me.btn054RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn054RALMEVO010F010.TabIndex = 0
        Me.btn054RALMEVO010F010.TabStop = False
        Me.btn054RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl055RALMEVO010F010
        '
        Me.lbl055RALMEVO010F010.AutoEllipsis = True
        Me.lbl055RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl055RALMEVO010F010.Location = New System.Drawing.Point(531, 263)
        Me.lbl055RALMEVO010F010.Name = "lbl055RALMEVO010F010"
        Me.lbl055RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl055RALMEVO010F010.TabIndex = 0
        Me.lbl055RALMEVO010F010.Text = "0"
        Me.lbl055RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl056RALMEVO010F010
        '
        Me.lbl056RALMEVO010F010.AutoEllipsis = True
        Me.lbl056RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl056RALMEVO010F010.Location = New System.Drawing.Point(609, 263)
        Me.lbl056RALMEVO010F010.Name = "lbl056RALMEVO010F010"
        Me.lbl056RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl056RALMEVO010F010.TabIndex = 0
        Me.lbl056RALMEVO010F010.Text = "0"
        Me.lbl056RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn058RALMEVO010F010
        '
        Me.btn058RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn058RALMEVO010F010.Location = New System.Drawing.Point(844, 261)
        Me.btn058RALMEVO010F010.Name = "btn058RALMEVO010F010"
        Me.btn058RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn058RALMEVO010F010.TabIndex = 0
        Me.btn058RALMEVO010F010.TabStop = False
        Me.btn058RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn059RALMEVO010F010
        '
        Me.btn059RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn059RALMEVO010F010.Location = New System.Drawing.Point(868, 261)
        Me.btn059RALMEVO010F010.Name = "btn059RALMEVO010F010"
        Me.btn059RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn059RALMEVO010F010.TabIndex = 0
        Me.btn059RALMEVO010F010.TabStop = False
        Me.btn059RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl057RALMEVO010F010
        '
        Me.lbl057RALMEVO010F010.AutoEllipsis = True
        Me.lbl057RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl057RALMEVO010F010.Location = New System.Drawing.Point(686, 263)
        Me.lbl057RALMEVO010F010.Name = "lbl057RALMEVO010F010"
        Me.lbl057RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl057RALMEVO010F010.TabIndex = 0
        Me.lbl057RALMEVO010F010.Text = "0"
        Me.lbl057RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk060RALMEVO010F010
        '
        Me.chk060RALMEVO010F010.LinkControls = New String() {"txt061RALMEVO010F010", "btn062RALMEVO010F010"}
        Me.chk060RALMEVO010F010.Location = New System.Drawing.Point(16, 294)
        Me.chk060RALMEVO010F010.Name = "chk060RALMEVO010F010"
        Me.chk060RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk060RALMEVO010F010.TabIndex = 13
        Me.chk060RALMEVO010F010.Text = "補足項目"
        Me.chk060RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'txt061RALMEVO010F010
        '
        Me.txt061RALMEVO010F010.Enabled = False
        Me.txt061RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt061RALMEVO010F010.Location = New System.Drawing.Point(144, 292)
        Me.txt061RALMEVO010F010.MaxLength = 200
        Me.txt061RALMEVO010F010.Name = "txt061RALMEVO010F010"
        Me.txt061RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt061RALMEVO010F010.TabIndex = 14
        '
        'btn062RALMEVO010F010
        '
        Me.btn062RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn062RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn062RALMEVO010F010.Location = New System.Drawing.Point(502, 291)
        Me.btn062RALMEVO010F010.Name = "btn062RALMEVO010F010"
        Me.btn062RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn062RALMEVO010F010.TabIndex = 0
        Me.btn062RALMEVO010F010.TabStop = False
        Me.btn062RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl063RALMEVO010F010
        '
        Me.lbl063RALMEVO010F010.AutoEllipsis = True
        Me.lbl063RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl063RALMEVO010F010.Location = New System.Drawing.Point(531, 293)
        Me.lbl063RALMEVO010F010.Name = "lbl063RALMEVO010F010"
        Me.lbl063RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl063RALMEVO010F010.TabIndex = 0
        Me.lbl063RALMEVO010F010.Text = "0"
        Me.lbl063RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl064RALMEVO010F010
        '
        Me.lbl064RALMEVO010F010.AutoEllipsis = True
        Me.lbl064RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl064RALMEVO010F010.Location = New System.Drawing.Point(609, 293)
        Me.lbl064RALMEVO010F010.Name = "lbl064RALMEVO010F010"
        Me.lbl064RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl064RALMEVO010F010.TabIndex = 0
        Me.lbl064RALMEVO010F010.Text = "0"
        Me.lbl064RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn066RALMEVO010F010
        '
        Me.btn066RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn066RALMEVO010F010.Location = New System.Drawing.Point(844, 291)
        Me.btn066RALMEVO010F010.Name = "btn066RALMEVO010F010"
        Me.btn066RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn066RALMEVO010F010.TabIndex = 0
        Me.btn066RALMEVO010F010.TabStop = False
        Me.btn066RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn067RALMEVO010F010
        '
        Me.btn067RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn067RALMEVO010F010.Location = New System.Drawing.Point(868, 291)
        Me.btn067RALMEVO010F010.Name = "btn067RALMEVO010F010"
        Me.btn067RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn067RALMEVO010F010.TabIndex = 0
        Me.btn067RALMEVO010F010.TabStop = False
        Me.btn067RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl065RALMEVO010F010
        '
        Me.lbl065RALMEVO010F010.AutoEllipsis = True
        Me.lbl065RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl065RALMEVO010F010.Location = New System.Drawing.Point(686, 293)
        Me.lbl065RALMEVO010F010.Name = "lbl065RALMEVO010F010"
        Me.lbl065RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl065RALMEVO010F010.TabIndex = 0
        Me.lbl065RALMEVO010F010.Text = "0"
        Me.lbl065RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk068RALMEVO010F010
        '
        Me.chk068RALMEVO010F010.LinkControls = New String() {"txt069RALMEVO010F010", "btn070RALMEVO010F010"}
        Me.chk068RALMEVO010F010.Location = New System.Drawing.Point(16, 324)
        Me.chk068RALMEVO010F010.Name = "chk068RALMEVO010F010"
        Me.chk068RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk068RALMEVO010F010.TabIndex = 15
        Me.chk068RALMEVO010F010.Text = "救命救急"
        Me.chk068RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'txt069RALMEVO010F010
        '
        Me.txt069RALMEVO010F010.Enabled = False
        Me.txt069RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt069RALMEVO010F010.Location = New System.Drawing.Point(144, 322)
        Me.txt069RALMEVO010F010.MaxLength = 200
        Me.txt069RALMEVO010F010.Name = "txt069RALMEVO010F010"
        Me.txt069RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt069RALMEVO010F010.TabIndex = 16
        '
        'btn070RALMEVO010F010
        '
        Me.btn070RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn070RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn070RALMEVO010F010.Location = New System.Drawing.Point(502, 321)
        Me.btn070RALMEVO010F010.Name = "btn070RALMEVO010F010"
        Me.btn070RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn070RALMEVO010F010.TabIndex = 0
        Me.btn070RALMEVO010F010.TabStop = False
        Me.btn070RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl071RALMEVO010F010
        '
        Me.lbl071RALMEVO010F010.AutoEllipsis = True
        Me.lbl071RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl071RALMEVO010F010.Location = New System.Drawing.Point(531, 323)
        Me.lbl071RALMEVO010F010.Name = "lbl071RALMEVO010F010"
        Me.lbl071RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl071RALMEVO010F010.TabIndex = 0
        Me.lbl071RALMEVO010F010.Text = "0"
        Me.lbl071RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl072RALMEVO010F010
        '
        Me.lbl072RALMEVO010F010.AutoEllipsis = True
        Me.lbl072RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl072RALMEVO010F010.Location = New System.Drawing.Point(609, 323)
        Me.lbl072RALMEVO010F010.Name = "lbl072RALMEVO010F010"
        Me.lbl072RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl072RALMEVO010F010.TabIndex = 0
        Me.lbl072RALMEVO010F010.Text = "0"
        Me.lbl072RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn074RALMEVO010F010
        '
        Me.btn074RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn074RALMEVO010F010.Location = New System.Drawing.Point(844, 321)
        Me.btn074RALMEVO010F010.Name = "btn074RALMEVO010F010"
        Me.btn074RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn074RALMEVO010F010.TabIndex = 0
        Me.btn074RALMEVO010F010.TabStop = False
        Me.btn074RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn075RALMEVO010F010
        '
        Me.btn075RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn075RALMEVO010F010.Location = New System.Drawing.Point(868, 321)
        Me.btn075RALMEVO010F010.Name = "btn075RALMEVO010F010"
        Me.btn075RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn075RALMEVO010F010.TabIndex = 0
        Me.btn075RALMEVO010F010.TabStop = False
        Me.btn075RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl073RALMEVO010F010
        '
        Me.lbl073RALMEVO010F010.AutoEllipsis = True
        Me.lbl073RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl073RALMEVO010F010.Location = New System.Drawing.Point(686, 323)
        Me.lbl073RALMEVO010F010.Name = "lbl073RALMEVO010F010"
        Me.lbl073RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl073RALMEVO010F010.TabIndex = 0
        Me.lbl073RALMEVO010F010.Text = "0"
        Me.lbl073RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt077RALMEVO010F010
        '
        Me.txt077RALMEVO010F010.Enabled = False
        Me.txt077RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt077RALMEVO010F010.Location = New System.Drawing.Point(144, 352)
        Me.txt077RALMEVO010F010.MaxLength = 200
        Me.txt077RALMEVO010F010.Name = "txt077RALMEVO010F010"
        Me.txt077RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt077RALMEVO010F010.TabIndex = 18
        '
        'btn078RALMEVO010F010
        '
        Me.btn078RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn078RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn078RALMEVO010F010.Location = New System.Drawing.Point(502, 351)
        Me.btn078RALMEVO010F010.Name = "btn078RALMEVO010F010"
        Me.btn078RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn078RALMEVO010F010.TabIndex = 0
        Me.btn078RALMEVO010F010.TabStop = False
        Me.btn078RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl079RALMEVO010F010
        '
        Me.lbl079RALMEVO010F010.AutoEllipsis = True
        Me.lbl079RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl079RALMEVO010F010.Location = New System.Drawing.Point(531, 353)
        Me.lbl079RALMEVO010F010.Name = "lbl079RALMEVO010F010"
        Me.lbl079RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl079RALMEVO010F010.TabIndex = 0
        Me.lbl079RALMEVO010F010.Text = "0"
        Me.lbl079RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl080RALMEVO010F010
        '
        Me.lbl080RALMEVO010F010.AutoEllipsis = True
        Me.lbl080RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl080RALMEVO010F010.Location = New System.Drawing.Point(609, 353)
        Me.lbl080RALMEVO010F010.Name = "lbl080RALMEVO010F010"
        Me.lbl080RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl080RALMEVO010F010.TabIndex = 0
        Me.lbl080RALMEVO010F010.Text = "0"
        Me.lbl080RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn082RALMEVO010F010
        '
        Me.btn082RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn082RALMEVO010F010.Location = New System.Drawing.Point(844, 351)
        Me.btn082RALMEVO010F010.Name = "btn082RALMEVO010F010"
        Me.btn082RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn082RALMEVO010F010.TabIndex = 0
        Me.btn082RALMEVO010F010.TabStop = False
        Me.btn082RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn083RALMEVO010F010
        '
        Me.btn083RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn083RALMEVO010F010.Location = New System.Drawing.Point(868, 351)
        Me.btn083RALMEVO010F010.Name = "btn083RALMEVO010F010"
        Me.btn083RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn083RALMEVO010F010.TabIndex = 0
        Me.btn083RALMEVO010F010.TabStop = False
        Me.btn083RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl081RALMEVO010F010
        '
        Me.lbl081RALMEVO010F010.AutoEllipsis = True
        Me.lbl081RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl081RALMEVO010F010.Location = New System.Drawing.Point(686, 353)
        Me.lbl081RALMEVO010F010.Name = "lbl081RALMEVO010F010"
        Me.lbl081RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl081RALMEVO010F010.TabIndex = 0
        Me.lbl081RALMEVO010F010.Text = "0"
        Me.lbl081RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk084RALMEVO010F010
        '
        Me.chk084RALMEVO010F010.LinkControls = New String() {"txt085RALMEVO010F010", "btn086RALMEVO010F010"}
        Me.chk084RALMEVO010F010.Location = New System.Drawing.Point(16, 384)
        Me.chk084RALMEVO010F010.Name = "chk084RALMEVO010F010"
        Me.chk084RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk084RALMEVO010F010.TabIndex = 19
        Me.chk084RALMEVO010F010.Text = "入退院歴補足"
        Me.chk084RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'txt085RALMEVO010F010
        '
        Me.txt085RALMEVO010F010.Enabled = False
        Me.txt085RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt085RALMEVO010F010.Location = New System.Drawing.Point(144, 382)
        Me.txt085RALMEVO010F010.MaxLength = 200
        Me.txt085RALMEVO010F010.Name = "txt085RALMEVO010F010"
        Me.txt085RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt085RALMEVO010F010.TabIndex = 20
        '
        'btn086RALMEVO010F010
        '
        Me.btn086RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn086RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn086RALMEVO010F010.Location = New System.Drawing.Point(502, 381)
        Me.btn086RALMEVO010F010.Name = "btn086RALMEVO010F010"
        Me.btn086RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn086RALMEVO010F010.TabIndex = 0
        Me.btn086RALMEVO010F010.TabStop = False
        Me.btn086RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl087RALMEVO010F010
        '
        Me.lbl087RALMEVO010F010.AutoEllipsis = True
        Me.lbl087RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl087RALMEVO010F010.Location = New System.Drawing.Point(531, 383)
        Me.lbl087RALMEVO010F010.Name = "lbl087RALMEVO010F010"
        Me.lbl087RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl087RALMEVO010F010.TabIndex = 0
        Me.lbl087RALMEVO010F010.Text = "0"
        Me.lbl087RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl088RALMEVO010F010
        '
        Me.lbl088RALMEVO010F010.AutoEllipsis = True
        Me.lbl088RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl088RALMEVO010F010.Location = New System.Drawing.Point(609, 383)
        Me.lbl088RALMEVO010F010.Name = "lbl088RALMEVO010F010"
        Me.lbl088RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl088RALMEVO010F010.TabIndex = 0
        Me.lbl088RALMEVO010F010.Text = "0"
        Me.lbl088RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn090RALMEVO010F010
        '
        Me.btn090RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn090RALMEVO010F010.Location = New System.Drawing.Point(844, 381)
        Me.btn090RALMEVO010F010.Name = "btn090RALMEVO010F010"
        Me.btn090RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn090RALMEVO010F010.TabIndex = 0
        Me.btn090RALMEVO010F010.TabStop = False
        Me.btn090RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn091RALMEVO010F010
        '
        Me.btn091RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn091RALMEVO010F010.Location = New System.Drawing.Point(868, 381)
        Me.btn091RALMEVO010F010.Name = "btn091RALMEVO010F010"
        Me.btn091RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn091RALMEVO010F010.TabIndex = 0
        Me.btn091RALMEVO010F010.TabStop = False
        Me.btn091RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl089RALMEVO010F010
        '
        Me.lbl089RALMEVO010F010.AutoEllipsis = True
        Me.lbl089RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl089RALMEVO010F010.Location = New System.Drawing.Point(686, 383)
        Me.lbl089RALMEVO010F010.Name = "lbl089RALMEVO010F010"
        Me.lbl089RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl089RALMEVO010F010.TabIndex = 0
        Me.lbl089RALMEVO010F010.Text = "0"
        Me.lbl089RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl028RALMEVO010F010
        '
        Me.lbl028RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl028RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl028RALMEVO010F010.Location = New System.Drawing.Point(684, 168)
        Me.lbl028RALMEVO010F010.Name = "lbl028RALMEVO010F010"
        Me.lbl028RALMEVO010F010.Size = New System.Drawing.Size(79, 340)
        Me.lbl028RALMEVO010F010.TabIndex = 0
        Me.lbl028RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl029RALMEVO010F010
        '
        Me.lbl029RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl029RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl029RALMEVO010F010.Location = New System.Drawing.Point(762, 168)
        Me.lbl029RALMEVO010F010.Name = "lbl029RALMEVO010F010"
        Me.lbl029RALMEVO010F010.Size = New System.Drawing.Size(79, 340)
        Me.lbl029RALMEVO010F010.TabIndex = 0
        Me.lbl029RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl031RALMEVO010F010
        '
        Me.lbl031RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl031RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl031RALMEVO010F010.Location = New System.Drawing.Point(896, 168)
        Me.lbl031RALMEVO010F010.Name = "lbl031RALMEVO010F010"
        Me.lbl031RALMEVO010F010.Size = New System.Drawing.Size(109, 340)
        Me.lbl031RALMEVO010F010.TabIndex = 0
        Me.lbl031RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk120RALMEVO010F010
        '
        Me.chk120RALMEVO010F010.LinkControls = New String() {"txt121RALMEVO010F010", "btn122RALMEVO010F010", "btn128RALMEVO010F010"}
        Me.chk120RALMEVO010F010.Location = New System.Drawing.Point(16, 513)
        Me.chk120RALMEVO010F010.Name = "chk120RALMEVO010F010"
        Me.chk120RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk120RALMEVO010F010.TabIndex = 27
        Me.chk120RALMEVO010F010.Text = "医療費"
        Me.chk120RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'txt121RALMEVO010F010
        '
        Me.txt121RALMEVO010F010.Enabled = False
        Me.txt121RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt121RALMEVO010F010.Location = New System.Drawing.Point(144, 511)
        Me.txt121RALMEVO010F010.MaxLength = 200
        Me.txt121RALMEVO010F010.Name = "txt121RALMEVO010F010"
        Me.txt121RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt121RALMEVO010F010.TabIndex = 28
        '
        'btn122RALMEVO010F010
        '
        Me.btn122RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn122RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn122RALMEVO010F010.Location = New System.Drawing.Point(502, 510)
        Me.btn122RALMEVO010F010.Name = "btn122RALMEVO010F010"
        Me.btn122RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn122RALMEVO010F010.TabIndex = 0
        Me.btn122RALMEVO010F010.TabStop = False
        Me.btn122RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl113RALMEVO010F010
        '
        Me.lbl113RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl113RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl113RALMEVO010F010.Location = New System.Drawing.Point(11, 507)
        Me.lbl113RALMEVO010F010.Name = "lbl113RALMEVO010F010"
        Me.lbl113RALMEVO010F010.Size = New System.Drawing.Size(519, 60)
        Me.lbl113RALMEVO010F010.TabIndex = 0
        Me.lbl113RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl117RALMEVO010F010
        '
        Me.lbl117RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl117RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl117RALMEVO010F010.Location = New System.Drawing.Point(762, 507)
        Me.lbl117RALMEVO010F010.Name = "lbl117RALMEVO010F010"
        Me.lbl117RALMEVO010F010.Size = New System.Drawing.Size(79, 60)
        Me.lbl117RALMEVO010F010.TabIndex = 0
        Me.lbl117RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl123RALMEVO010F010
        '
        Me.lbl123RALMEVO010F010.AutoEllipsis = True
        Me.lbl123RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl123RALMEVO010F010.Location = New System.Drawing.Point(531, 512)
        Me.lbl123RALMEVO010F010.Name = "lbl123RALMEVO010F010"
        Me.lbl123RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl123RALMEVO010F010.TabIndex = 0
        Me.lbl123RALMEVO010F010.Text = "0"
        Me.lbl123RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl124RALMEVO010F010
        '
        Me.lbl124RALMEVO010F010.AutoEllipsis = True
        Me.lbl124RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl124RALMEVO010F010.Location = New System.Drawing.Point(609, 512)
        Me.lbl124RALMEVO010F010.Name = "lbl124RALMEVO010F010"
        Me.lbl124RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl124RALMEVO010F010.TabIndex = 0
        Me.lbl124RALMEVO010F010.Text = "0"
        Me.lbl124RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl114RALMEVO010F010
        '
        Me.lbl114RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl114RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl114RALMEVO010F010.Location = New System.Drawing.Point(529, 507)
        Me.lbl114RALMEVO010F010.Name = "lbl114RALMEVO010F010"
        Me.lbl114RALMEVO010F010.Size = New System.Drawing.Size(79, 60)
        Me.lbl114RALMEVO010F010.TabIndex = 0
        Me.lbl114RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn126RALMEVO010F010
        '
        Me.btn126RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn126RALMEVO010F010.Location = New System.Drawing.Point(844, 510)
        Me.btn126RALMEVO010F010.Name = "btn126RALMEVO010F010"
        Me.btn126RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn126RALMEVO010F010.TabIndex = 0
        Me.btn126RALMEVO010F010.TabStop = False
        Me.btn126RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn127RALMEVO010F010
        '
        Me.btn127RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn127RALMEVO010F010.Location = New System.Drawing.Point(868, 510)
        Me.btn127RALMEVO010F010.Name = "btn127RALMEVO010F010"
        Me.btn127RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn127RALMEVO010F010.TabIndex = 0
        Me.btn127RALMEVO010F010.TabStop = False
        Me.btn127RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl125RALMEVO010F010
        '
        Me.lbl125RALMEVO010F010.AutoEllipsis = True
        Me.lbl125RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl125RALMEVO010F010.Location = New System.Drawing.Point(686, 512)
        Me.lbl125RALMEVO010F010.Name = "lbl125RALMEVO010F010"
        Me.lbl125RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl125RALMEVO010F010.TabIndex = 0
        Me.lbl125RALMEVO010F010.Text = "0"
        Me.lbl125RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl115RALMEVO010F010
        '
        Me.lbl115RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl115RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl115RALMEVO010F010.Location = New System.Drawing.Point(607, 507)
        Me.lbl115RALMEVO010F010.Name = "lbl115RALMEVO010F010"
        Me.lbl115RALMEVO010F010.Size = New System.Drawing.Size(78, 60)
        Me.lbl115RALMEVO010F010.TabIndex = 0
        Me.lbl115RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl116RALMEVO010F010
        '
        Me.lbl116RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl116RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl116RALMEVO010F010.Location = New System.Drawing.Point(684, 507)
        Me.lbl116RALMEVO010F010.Name = "lbl116RALMEVO010F010"
        Me.lbl116RALMEVO010F010.Size = New System.Drawing.Size(79, 60)
        Me.lbl116RALMEVO010F010.TabIndex = 0
        Me.lbl116RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl118RALMEVO010F010
        '
        Me.lbl118RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl118RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl118RALMEVO010F010.Location = New System.Drawing.Point(840, 507)
        Me.lbl118RALMEVO010F010.Name = "lbl118RALMEVO010F010"
        Me.lbl118RALMEVO010F010.Size = New System.Drawing.Size(57, 60)
        Me.lbl118RALMEVO010F010.TabIndex = 0
        Me.lbl118RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl119RALMEVO010F010
        '
        Me.lbl119RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl119RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl119RALMEVO010F010.Location = New System.Drawing.Point(896, 507)
        Me.lbl119RALMEVO010F010.Name = "lbl119RALMEVO010F010"
        Me.lbl119RALMEVO010F010.Size = New System.Drawing.Size(109, 60)
        Me.lbl119RALMEVO010F010.TabIndex = 0
        Me.lbl119RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl026RALMEVO010F010
        '
        Me.lbl026RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl026RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl026RALMEVO010F010.Location = New System.Drawing.Point(529, 168)
        Me.lbl026RALMEVO010F010.Name = "lbl026RALMEVO010F010"
        Me.lbl026RALMEVO010F010.Size = New System.Drawing.Size(79, 340)
        Me.lbl026RALMEVO010F010.TabIndex = 0
        Me.lbl026RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl027RALMEVO010F010
        '
        Me.lbl027RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl027RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl027RALMEVO010F010.Location = New System.Drawing.Point(607, 168)
        Me.lbl027RALMEVO010F010.Name = "lbl027RALMEVO010F010"
        Me.lbl027RALMEVO010F010.Size = New System.Drawing.Size(78, 340)
        Me.lbl027RALMEVO010F010.TabIndex = 0
        Me.lbl027RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn128RALMEVO010F010
        '
        Me.btn128RALMEVO010F010.Location = New System.Drawing.Point(144, 537)
        Me.btn128RALMEVO010F010.Name = "btn128RALMEVO010F010"
        Me.btn128RALMEVO010F010.Size = New System.Drawing.Size(110, 23)
        Me.btn128RALMEVO010F010.TabIndex = 0
        Me.btn128RALMEVO010F010.TabStop = False
        Me.btn128RALMEVO010F010.Text = "医療費取込"
        Me.btn128RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn129RALMEVO010F010
        '
        Me.btn129RALMEVO010F010.Location = New System.Drawing.Point(260, 537)
        Me.btn129RALMEVO010F010.Name = "btn129RALMEVO010F010"
        Me.btn129RALMEVO010F010.Size = New System.Drawing.Size(110, 23)
        Me.btn129RALMEVO010F010.TabIndex = 0
        Me.btn129RALMEVO010F010.TabStop = False
        Me.btn129RALMEVO010F010.Text = "医療費更新"
        Me.btn129RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl133RALMEVO010F010
        '
        Me.lbl133RALMEVO010F010.AutoEllipsis = True
        Me.lbl133RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl133RALMEVO010F010.Location = New System.Drawing.Point(531, 579)
        Me.lbl133RALMEVO010F010.Name = "lbl133RALMEVO010F010"
        Me.lbl133RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl133RALMEVO010F010.TabIndex = 0
        Me.lbl133RALMEVO010F010.Text = "0"
        Me.lbl133RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl134RALMEVO010F010
        '
        Me.lbl134RALMEVO010F010.AutoEllipsis = True
        Me.lbl134RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl134RALMEVO010F010.Location = New System.Drawing.Point(609, 579)
        Me.lbl134RALMEVO010F010.Name = "lbl134RALMEVO010F010"
        Me.lbl134RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl134RALMEVO010F010.TabIndex = 0
        Me.lbl134RALMEVO010F010.Text = "0"
        Me.lbl134RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn136RALMEVO010F010
        '
        Me.btn136RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn136RALMEVO010F010.Location = New System.Drawing.Point(844, 577)
        Me.btn136RALMEVO010F010.Name = "btn136RALMEVO010F010"
        Me.btn136RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn136RALMEVO010F010.TabIndex = 0
        Me.btn136RALMEVO010F010.TabStop = False
        Me.btn136RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn137RALMEVO010F010
        '
        Me.btn137RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn137RALMEVO010F010.Location = New System.Drawing.Point(868, 577)
        Me.btn137RALMEVO010F010.Name = "btn137RALMEVO010F010"
        Me.btn137RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn137RALMEVO010F010.TabIndex = 0
        Me.btn137RALMEVO010F010.TabStop = False
        Me.btn137RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl135RALMEVO010F010
        '
        Me.lbl135RALMEVO010F010.AutoEllipsis = True
        Me.lbl135RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl135RALMEVO010F010.Location = New System.Drawing.Point(686, 579)
        Me.lbl135RALMEVO010F010.Name = "lbl135RALMEVO010F010"
        Me.lbl135RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl135RALMEVO010F010.TabIndex = 0
        Me.lbl135RALMEVO010F010.Text = "0"
        Me.lbl135RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk138RALMEVO010F010
        '
        Me.chk138RALMEVO010F010.LinkControls = New String() {"txt139RALMEVO010F010", "btn140RALMEVO010F010"}
        Me.chk138RALMEVO010F010.Location = New System.Drawing.Point(16, 612)
        Me.chk138RALMEVO010F010.Name = "chk138RALMEVO010F010"
        Me.chk138RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk138RALMEVO010F010.TabIndex = 31
        Me.chk138RALMEVO010F010.Text = "貸出"
        Me.chk138RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'txt139RALMEVO010F010
        '
        Me.txt139RALMEVO010F010.Enabled = False
        Me.txt139RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt139RALMEVO010F010.Location = New System.Drawing.Point(144, 610)
        Me.txt139RALMEVO010F010.MaxLength = 200
        Me.txt139RALMEVO010F010.Name = "txt139RALMEVO010F010"
        Me.txt139RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt139RALMEVO010F010.TabIndex = 32
        '
        'btn140RALMEVO010F010
        '
        Me.btn140RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn140RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn140RALMEVO010F010.Location = New System.Drawing.Point(502, 609)
        Me.btn140RALMEVO010F010.Name = "btn140RALMEVO010F010"
        Me.btn140RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn140RALMEVO010F010.TabIndex = 0
        Me.btn140RALMEVO010F010.TabStop = False
        Me.btn140RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl141RALMEVO010F010
        '
        Me.lbl141RALMEVO010F010.AutoEllipsis = True
        Me.lbl141RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl141RALMEVO010F010.Location = New System.Drawing.Point(531, 611)
        Me.lbl141RALMEVO010F010.Name = "lbl141RALMEVO010F010"
        Me.lbl141RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl141RALMEVO010F010.TabIndex = 0
        Me.lbl141RALMEVO010F010.Text = "0"
        Me.lbl141RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl142RALMEVO010F010
        '
        Me.lbl142RALMEVO010F010.AutoEllipsis = True
        Me.lbl142RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl142RALMEVO010F010.Location = New System.Drawing.Point(609, 611)
        Me.lbl142RALMEVO010F010.Name = "lbl142RALMEVO010F010"
        Me.lbl142RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl142RALMEVO010F010.TabIndex = 0
        Me.lbl142RALMEVO010F010.Text = "0"
        Me.lbl142RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn144RALMEVO010F010
        '
        Me.btn144RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn144RALMEVO010F010.Location = New System.Drawing.Point(844, 609)
        Me.btn144RALMEVO010F010.Name = "btn144RALMEVO010F010"
        Me.btn144RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn144RALMEVO010F010.TabIndex = 0
        Me.btn144RALMEVO010F010.TabStop = False
        Me.btn144RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'btn145RALMEVO010F010
        '
        Me.btn145RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn145RALMEVO010F010.Location = New System.Drawing.Point(868, 609)
        Me.btn145RALMEVO010F010.Name = "btn145RALMEVO010F010"
        Me.btn145RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn145RALMEVO010F010.TabIndex = 0
        Me.btn145RALMEVO010F010.TabStop = False
        Me.btn145RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl143RALMEVO010F010
        '
        Me.lbl143RALMEVO010F010.AutoEllipsis = True
        Me.lbl143RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl143RALMEVO010F010.Location = New System.Drawing.Point(686, 611)
        Me.lbl143RALMEVO010F010.Name = "lbl143RALMEVO010F010"
        Me.lbl143RALMEVO010F010.Size = New System.Drawing.Size(75, 21)
        Me.lbl143RALMEVO010F010.TabIndex = 0
        Me.lbl143RALMEVO010F010.Text = "0"
        Me.lbl143RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk130RALMEVO010F010
        '
        Me.chk130RALMEVO010F010.LinkControls = New String() {"txt131RALMEVO010F010", "btn132RALMEVO010F010"}
        Me.chk130RALMEVO010F010.Location = New System.Drawing.Point(16, 580)
        Me.chk130RALMEVO010F010.Name = "chk130RALMEVO010F010"
        Me.chk130RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk130RALMEVO010F010.TabIndex = 29
        Me.chk130RALMEVO010F010.Text = "管理物"
        Me.chk130RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'txt131RALMEVO010F010
        '
        Me.txt131RALMEVO010F010.Enabled = False
        Me.txt131RALMEVO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt131RALMEVO010F010.Location = New System.Drawing.Point(144, 578)
        Me.txt131RALMEVO010F010.MaxLength = 200
        Me.txt131RALMEVO010F010.Name = "txt131RALMEVO010F010"
        Me.txt131RALMEVO010F010.Size = New System.Drawing.Size(357, 22)
        Me.txt131RALMEVO010F010.TabIndex = 30
        '
        'btn132RALMEVO010F010
        '
        Me.btn132RALMEVO010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn132RALMEVO010F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn132RALMEVO010F010.Location = New System.Drawing.Point(502, 577)
        Me.btn132RALMEVO010F010.Name = "btn132RALMEVO010F010"
        Me.btn132RALMEVO010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn132RALMEVO010F010.TabIndex = 0
        Me.btn132RALMEVO010F010.TabStop = False
        Me.btn132RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl146RALMEVO010F010
        '
        Me.lbl146RALMEVO010F010.AutoSize = True
        Me.lbl146RALMEVO010F010.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbl146RALMEVO010F010.Location = New System.Drawing.Point(144, 200)
        Me.lbl146RALMEVO010F010.Name = "lbl146RALMEVO010F010"
        Me.lbl146RALMEVO010F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl146RALMEVO010F010.TabIndex = 0
        Me.lbl146RALMEVO010F010.Text = "パターン"
        '
        'lbl148RALMEVO010F010
        '
        Me.lbl148RALMEVO010F010.AutoSize = True
        Me.lbl148RALMEVO010F010.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbl148RALMEVO010F010.Location = New System.Drawing.Point(403, 200)
        Me.lbl148RALMEVO010F010.Name = "lbl148RALMEVO010F010"
        Me.lbl148RALMEVO010F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl148RALMEVO010F010.TabIndex = 0
        Me.lbl148RALMEVO010F010.Text = "重複なし"
        '
        'btn001RALMEVO010F010
        '
        Me.btn001RALMEVO010F010.Location = New System.Drawing.Point(144, 636)
        Me.btn001RALMEVO010F010.Name = "btn001RALMEVO010F010"
        Me.btn001RALMEVO010F010.Size = New System.Drawing.Size(110, 23)
        Me.btn001RALMEVO010F010.TabIndex = 0
        Me.btn001RALMEVO010F010.TabStop = False
        Me.btn001RALMEVO010F010.Text = "貸出取込" & Global.Microsoft.VisualBasic.ChrW(13)
        Me.btn001RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'chk076RALMEVO010F010
        '
        Me.chk076RALMEVO010F010.LinkControls = New String() {"txt077RALMEVO010F010", "btn078RALMEVO010F010"}
        Me.chk076RALMEVO010F010.Location = New System.Drawing.Point(16, 354)
        Me.chk076RALMEVO010F010.Name = "chk076RALMEVO010F010"
        Me.chk076RALMEVO010F010.Size = New System.Drawing.Size(125, 19)
        Me.chk076RALMEVO010F010.TabIndex = 17
        Me.chk076RALMEVO010F010.Text = "分娩"
        Me.chk076RALMEVO010F010.UseVisualStyleBackColor = True
        '
        'lbl025RALMEVO010F010
        '
        Me.lbl025RALMEVO010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl025RALMEVO010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl025RALMEVO010F010.Location = New System.Drawing.Point(11, 168)
        Me.lbl025RALMEVO010F010.Name = "lbl025RALMEVO010F010"
        Me.lbl025RALMEVO010F010.Size = New System.Drawing.Size(519, 340)
        Me.lbl025RALMEVO010F010.TabIndex = 0
        Me.lbl025RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl098RALMEVO010F010
        '
        Me.lbl098RALMEVO010F010.AutoEllipsis = True
        Me.lbl098RALMEVO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl098RALMEVO010F010.Location = New System.Drawing.Point(764, 414)
        Me.lbl098RALMEVO010F010.Name = "lbl098RALMEVO010F010"
        Me.lbl098RALMEVO010F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl098RALMEVO010F010.TabIndex = 1259
        Me.lbl098RALMEVO010F010.Text = "0"
        Me.lbl098RALMEVO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl147RALMEVO010F010
        '
        Me.lbl147RALMEVO010F010.AutoSize = True
        Me.lbl147RALMEVO010F010.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbl147RALMEVO010F010.Location = New System.Drawing.Point(215, 200)
        Me.lbl147RALMEVO010F010.Name = "lbl147RALMEVO010F010"
        Me.lbl147RALMEVO010F010.Size = New System.Drawing.Size(183, 15)
        Me.lbl147RALMEVO010F010.TabIndex = 0
        Me.lbl147RALMEVO010F010.Text = "３（入院・退院・移動）"
        '
        'RALMEVO010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 688)
        Me.Controls.Add(Me.lbl147RALMEVO010F010)
        Me.Controls.Add(Me.lbl098RALMEVO010F010)
        Me.Controls.Add(Me.lbl148RALMEVO010F010)
        Me.Controls.Add(Me.btn129RALMEVO010F010)
        Me.Controls.Add(Me.lbl146RALMEVO010F010)
        Me.Controls.Add(Me.btn001RALMEVO010F010)
        Me.Controls.Add(Me.btn128RALMEVO010F010)
        Me.Controls.Add(Me.btn132RALMEVO010F010)
        Me.Controls.Add(Me.chk120RALMEVO010F010)
        Me.Controls.Add(Me.chk084RALMEVO010F010)
        Me.Controls.Add(Me.txt085RALMEVO010F010)
        Me.Controls.Add(Me.lbl133RALMEVO010F010)
        Me.Controls.Add(Me.txt121RALMEVO010F010)
        Me.Controls.Add(Me.lbl134RALMEVO010F010)
        Me.Controls.Add(Me.btn136RALMEVO010F010)
        Me.Controls.Add(Me.btn122RALMEVO010F010)
        Me.Controls.Add(Me.btn137RALMEVO010F010)
        Me.Controls.Add(Me.lbl135RALMEVO010F010)
        Me.Controls.Add(Me.chk138RALMEVO010F010)
        Me.Controls.Add(Me.txt139RALMEVO010F010)
        Me.Controls.Add(Me.btn140RALMEVO010F010)
        Me.Controls.Add(Me.lbl141RALMEVO010F010)
        Me.Controls.Add(Me.lbl142RALMEVO010F010)
        Me.Controls.Add(Me.btn144RALMEVO010F010)
        Me.Controls.Add(Me.btn145RALMEVO010F010)
        Me.Controls.Add(Me.lbl143RALMEVO010F010)
        Me.Controls.Add(Me.lbl087RALMEVO010F010)
        Me.Controls.Add(Me.lbl117RALMEVO010F010)
        Me.Controls.Add(Me.lbl123RALMEVO010F010)
        Me.Controls.Add(Me.lbl124RALMEVO010F010)
        Me.Controls.Add(Me.lbl114RALMEVO010F010)
        Me.Controls.Add(Me.btn126RALMEVO010F010)
        Me.Controls.Add(Me.btn127RALMEVO010F010)
        Me.Controls.Add(Me.lbl125RALMEVO010F010)
        Me.Controls.Add(Me.lbl115RALMEVO010F010)
        Me.Controls.Add(Me.lbl116RALMEVO010F010)
        Me.Controls.Add(Me.lbl118RALMEVO010F010)
        Me.Controls.Add(Me.lbl119RALMEVO010F010)
        Me.Controls.Add(Me.lbl088RALMEVO010F010)
        Me.Controls.Add(Me.btn090RALMEVO010F010)
        Me.Controls.Add(Me.btn091RALMEVO010F010)
        Me.Controls.Add(Me.lbl089RALMEVO010F010)
        Me.Controls.Add(Me.chk076RALMEVO010F010)
        Me.Controls.Add(Me.txt077RALMEVO010F010)
        Me.Controls.Add(Me.lbl079RALMEVO010F010)
        Me.Controls.Add(Me.btn086RALMEVO010F010)
        Me.Controls.Add(Me.lbl080RALMEVO010F010)
        Me.Controls.Add(Me.btn082RALMEVO010F010)
        Me.Controls.Add(Me.btn083RALMEVO010F010)
        Me.Controls.Add(Me.lbl081RALMEVO010F010)
        Me.Controls.Add(Me.chk068RALMEVO010F010)
        Me.Controls.Add(Me.btn078RALMEVO010F010)
        Me.Controls.Add(Me.txt069RALMEVO010F010)
        Me.Controls.Add(Me.lbl071RALMEVO010F010)
        Me.Controls.Add(Me.lbl072RALMEVO010F010)
        Me.Controls.Add(Me.btn074RALMEVO010F010)
        Me.Controls.Add(Me.btn075RALMEVO010F010)
        Me.Controls.Add(Me.btn070RALMEVO010F010)
        Me.Controls.Add(Me.lbl073RALMEVO010F010)
        Me.Controls.Add(Me.chk060RALMEVO010F010)
        Me.Controls.Add(Me.txt061RALMEVO010F010)
        Me.Controls.Add(Me.lbl063RALMEVO010F010)
        Me.Controls.Add(Me.lbl064RALMEVO010F010)
        Me.Controls.Add(Me.btn062RALMEVO010F010)
        Me.Controls.Add(Me.btn066RALMEVO010F010)
        Me.Controls.Add(Me.btn067RALMEVO010F010)
        Me.Controls.Add(Me.lbl065RALMEVO010F010)
        Me.Controls.Add(Me.chk052RALMEVO010F010)
        Me.Controls.Add(Me.txt053RALMEVO010F010)
        Me.Controls.Add(Me.btn054RALMEVO010F010)
        Me.Controls.Add(Me.lbl055RALMEVO010F010)
        Me.Controls.Add(Me.lbl056RALMEVO010F010)
        Me.Controls.Add(Me.btn058RALMEVO010F010)
        Me.Controls.Add(Me.btn059RALMEVO010F010)
        Me.Controls.Add(Me.lbl057RALMEVO010F010)
        Me.Controls.Add(Me.chk044RALMEVO010F010)
        Me.Controls.Add(Me.txt045RALMEVO010F010)
        Me.Controls.Add(Me.btn046RALMEVO010F010)
        Me.Controls.Add(Me.lbl047RALMEVO010F010)
        Me.Controls.Add(Me.lbl048RALMEVO010F010)
        Me.Controls.Add(Me.btn050RALMEVO010F010)
        Me.Controls.Add(Me.btn051RALMEVO010F010)
        Me.Controls.Add(Me.lbl049RALMEVO010F010)
        Me.Controls.Add(Me.chk032RALMEVO010F010)
        Me.Controls.Add(Me.txt033RALMEVO010F010)
        Me.Controls.Add(Me.btn034RALMEVO010F010)
        Me.Controls.Add(Me.lbl038RALMEVO010F010)
        Me.Controls.Add(Me.lbl035RALMEVO010F010)
        Me.Controls.Add(Me.lbl036RALMEVO010F010)
        Me.Controls.Add(Me.lbl041RALMEVO010F010)
        Me.Controls.Add(Me.btn042RALMEVO010F010)
        Me.Controls.Add(Me.btn043RALMEVO010F010)
        Me.Controls.Add(Me.btn039RALMEVO010F010)
        Me.Controls.Add(Me.btn040RALMEVO010F010)
        Me.Controls.Add(Me.lbl037RALMEVO010F010)
        Me.Controls.Add(Me.chk092RALMEVO010F010)
        Me.Controls.Add(Me.txt093RALMEVO010F010)
        Me.Controls.Add(Me.lbl022RALMEVO010F010)
        Me.Controls.Add(Me.lbl095RALMEVO010F010)
        Me.Controls.Add(Me.lbl096RALMEVO010F010)
        Me.Controls.Add(Me.lbl101RALMEVO010F010)
        Me.Controls.Add(Me.btn102RALMEVO010F010)
        Me.Controls.Add(Me.btn103RALMEVO010F010)
        Me.Controls.Add(Me.btn099RALMEVO010F010)
        Me.Controls.Add(Me.btn094RALMEVO010F010)
        Me.Controls.Add(Me.btn100RALMEVO010F010)
        Me.Controls.Add(Me.lbl097RALMEVO010F010)
        Me.Controls.Add(Me.lbl024RALMEVO010F010)
        Me.Controls.Add(Me.lbl023RALMEVO010F010)
        Me.Controls.Add(Me.lbl021RALMEVO010F010)
        Me.Controls.Add(Me.lbl020RALMEVO010F010)
        Me.Controls.Add(Me.lbl019RALMEVO010F010)
        Me.Controls.Add(Me.lbl017RALMEVO010F010)
        Me.Controls.Add(Me.lbl015RALMEVO010F010)
        Me.Controls.Add(Me.lbl016RALMEVO010F010)
        Me.Controls.Add(Me.lbl018RALMEVO010F010)
        Me.Controls.Add(Me.lbl006RALMEVO010F010)
        Me.Controls.Add(Me.lbl010RALMEVO010F010)
        Me.Controls.Add(Me.lbl112RALMEVO010F010)
        Me.Controls.Add(Me.lbl104RALMEVO010F010)
        Me.Controls.Add(Me.grp011RALMEVO010F010)
        Me.Controls.Add(Me.grp105RALMEVO010F010)
        Me.Controls.Add(Me.grp109RALMEVO010F010)
        Me.Controls.Add(Me.grp007RALMEVO010F010)
        Me.Controls.Add(Me.lbl108RALMEVO010F010)
        Me.Controls.Add(Me.lbl113RALMEVO010F010)
        Me.Controls.Add(Me.lbl027RALMEVO010F010)
        Me.Controls.Add(Me.lbl028RALMEVO010F010)
        Me.Controls.Add(Me.lbl030RALMEVO010F010)
        Me.Controls.Add(Me.lbl031RALMEVO010F010)
        Me.Controls.Add(Me.lbl025RALMEVO010F010)
        Me.Controls.Add(Me.lbl026RALMEVO010F010)
        Me.Controls.Add(Me.lbl029RALMEVO010F010)
        Me.Controls.Add(Me.chk130RALMEVO010F010)
        Me.Controls.Add(Me.txt131RALMEVO010F010)
        Me.Name = "RALMEVO010F010"
        Me.Text = "システム連携"
        Me.Title = "シ ス テ ム 連 携"
        Me.Controls.SetChildIndex(Me.txt131RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk130RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl029RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl026RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl025RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl031RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl030RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl028RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl027RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl113RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl108RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.grp007RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.grp109RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.grp105RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.grp011RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl104RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl112RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl010RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl006RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl018RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl016RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl017RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl019RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl020RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl021RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl023RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl024RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl097RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn100RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn094RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn099RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn103RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn102RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl101RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl096RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl095RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl022RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt093RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk092RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl037RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn040RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn039RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn043RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn042RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl041RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl036RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl035RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl038RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn034RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt033RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk032RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl049RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn051RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn050RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl048RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl047RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn046RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt045RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk044RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl057RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn059RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn058RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl056RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl055RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn054RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt053RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk052RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl065RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn067RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn066RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn062RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl064RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl063RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt061RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk060RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl073RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn070RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn075RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn074RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl072RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl071RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt069RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn078RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk068RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl081RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn083RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn082RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl080RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn086RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl079RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt077RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk076RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl089RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn091RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn090RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl088RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl119RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl118RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl116RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl115RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl125RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn127RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn126RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl114RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl124RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl123RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl117RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl087RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl143RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn145RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn144RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl142RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl141RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn140RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt139RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk138RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl135RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn137RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn122RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn136RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl134RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt121RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl133RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.txt085RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk084RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.chk120RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn132RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn128RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn001RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl146RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.btn129RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl148RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001RALMEVO000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl098RALMEVO010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl147RALMEVO010F010, 0)
        Me.pnl001RALMEVO000F010.ResumeLayout(False)
        Me.pnl001RALMEVO000F010.PerformLayout()
        Me.grp003RALMEVO010F010.ResumeLayout(False)
        Me.grp011RALMEVO010F010.ResumeLayout(False)
        Me.grp007RALMEVO010F010.ResumeLayout(False)
        Me.grp105RALMEVO010F010.ResumeLayout(False)
        Me.grp109RALMEVO010F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
