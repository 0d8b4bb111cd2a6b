Partial Class MSS010F010
    Inherits MSS.MSS000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl003MSS010F010 = New System.Windows.Forms.Panel
        Me.chk006MSS010F010 = New TELREMEX.BT_CheckBox
        Me.btn007MSS010F010 = New TELREMEX.BT_Button
        Me.pnl004MSS010F010 = New System.Windows.Forms.Panel
        Me.dte005MSS010F010 = New TELREMEX.BT_Date
        Me.chk010MSS010F010 = New TELREMEX.BT_CheckBox
        Me.chk008MSS010F010 = New TELREMEX.BT_CheckBox
        Me.btn011MSS010F010 = New TELREMEX.BT_Button
        Me.btn009MSS010F010 = New TELREMEX.BT_Button
        Me.pnl012MSS010F010 = New System.Windows.Forms.Panel
        Me.btn020MSS010F010 = New TELREMEX.BT_Button
        Me.btn016MSS010F010 = New TELREMEX.BT_Button
        Me.btn018MSS010F010 = New TELREMEX.BT_Button
        Me.chk015MSS010F010 = New TELREMEX.BT_CheckBox
        Me.pnl013MSS010F010 = New System.Windows.Forms.Panel
        Me.lbl014MSS010F010 = New System.Windows.Forms.Label
        Me.chk017MSS010F010 = New TELREMEX.BT_CheckBox
        Me.chk019MSS010F010 = New TELREMEX.BT_CheckBox
        Me.chk037MSS010F010 = New TELREMEX.BT_CheckBox
        Me.btn040MSS010F010 = New TELREMEX.BT_Button
        Me.btn038MSS010F010 = New TELREMEX.BT_Button
        Me.pnl035MSS010F010 = New System.Windows.Forms.Panel
        Me.dte036MSS010F010 = New TELREMEX.BT_Date
        Me.btn046MSS010F010 = New TELREMEX.BT_Button
        Me.chk045MSS010F010 = New TELREMEX.BT_CheckBox
        Me.chk039MSS010F010 = New TELREMEX.BT_CheckBox
        Me.btn044MSS010F010 = New TELREMEX.BT_Button
        Me.chk041MSS010F010 = New TELREMEX.BT_CheckBox
        Me.chk043MSS010F010 = New TELREMEX.BT_CheckBox
        Me.btn042MSS010F010 = New TELREMEX.BT_Button
        Me.chk026MSS010F010 = New TELREMEX.BT_CheckBox
        Me.pnl022MSS010F010 = New System.Windows.Forms.Panel
        Me.lbl024MSS010F010 = New System.Windows.Forms.Label
        Me.dte025MSS010F010 = New TELREMEX.BT_Date
        Me.dte023MSS010F010 = New TELREMEX.BT_Date
        Me.btn031MSS010F010 = New TELREMEX.BT_Button
        Me.btn033MSS010F010 = New TELREMEX.BT_Button
        Me.chk032MSS010F010 = New TELREMEX.BT_CheckBox
        Me.chk028MSS010F010 = New TELREMEX.BT_CheckBox
        Me.chk030MSS010F010 = New TELREMEX.BT_CheckBox
        Me.btn029MSS010F010 = New TELREMEX.BT_Button
        Me.btn027MSS010F010 = New TELREMEX.BT_Button
        Me.btn001MSS010F010 = New System.Windows.Forms.Button
        Me.btn002MSS010F010 = New System.Windows.Forms.Button
        Me.pnl021MSS010F010 = New System.Windows.Forms.Panel
        Me.pnl034MSS010F010 = New System.Windows.Forms.Panel
        Me.pnl001MSS000F010.SuspendLayout()
        Me.pnl003MSS010F010.SuspendLayout()
        Me.pnl004MSS010F010.SuspendLayout()
        Me.pnl012MSS010F010.SuspendLayout()
        Me.pnl013MSS010F010.SuspendLayout()
        Me.pnl035MSS010F010.SuspendLayout()
        Me.pnl022MSS010F010.SuspendLayout()
        Me.pnl021MSS010F010.SuspendLayout()
        Me.pnl034MSS010F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005MSS000F010
        '
        Me.btn005MSS000F010.Location = New System.Drawing.Point(835, 8)
        Me.btn005MSS000F010.Text = "最新化" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'btn004MSS000F010
        '
        Me.btn004MSS000F010.Location = New System.Drawing.Point(926, 8)
        Me.btn004MSS000F010.Text = "終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'lbl002MSS000F010
        '
        Me.lbl002MSS000F010.Margin = New System.Windows.Forms.Padding(9, 0, 9, 0)
        Me.lbl002MSS000F010.Size = New System.Drawing.Size(97, 35)
        Me.lbl002MSS000F010.Text = "照 会"
        '
        'pnl001MSS000F010
        '
        Me.pnl001MSS000F010.Controls.Add(Me.btn002MSS010F010)
        Me.pnl001MSS000F010.Controls.Add(Me.btn001MSS010F010)
        Me.pnl001MSS000F010.Size = New System.Drawing.Size(1019, 55)
        Me.pnl001MSS000F010.Controls.SetChildIndex(Me.btn005MSS000F010, 0)
        Me.pnl001MSS000F010.Controls.SetChildIndex(Me.btn001MSS010F010, 0)
        Me.pnl001MSS000F010.Controls.SetChildIndex(Me.btn004MSS000F010, 0)
        Me.pnl001MSS000F010.Controls.SetChildIndex(Me.btn002MSS010F010, 0)
        Me.pnl001MSS000F010.Controls.SetChildIndex(Me.lbl002MSS000F010, 0)
        '
        'pnl003MSS010F010
        '
        Me.pnl003MSS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl003MSS010F010.Controls.Add(Me.chk006MSS010F010)
        Me.pnl003MSS010F010.Controls.Add(Me.btn007MSS010F010)
        Me.pnl003MSS010F010.Controls.Add(Me.pnl004MSS010F010)
        Me.pnl003MSS010F010.Controls.Add(Me.chk010MSS010F010)
        Me.pnl003MSS010F010.Controls.Add(Me.chk008MSS010F010)
        Me.pnl003MSS010F010.Controls.Add(Me.btn011MSS010F010)
        Me.pnl003MSS010F010.Controls.Add(Me.btn009MSS010F010)
        Me.pnl003MSS010F010.Location = New System.Drawing.Point(5, 84)
        Me.pnl003MSS010F010.Name = "pnl003MSS010F010"
        Me.pnl003MSS010F010.Size = New System.Drawing.Size(213, 194)
        Me.pnl003MSS010F010.TabIndex = 1
        Me.pnl003MSS010F010.TabStop = True
        '
        'chk006MSS010F010
        '
        Me.chk006MSS010F010.AutoSize = True
        Me.chk006MSS010F010.LinkControls = New String(-1) {}
        Me.chk006MSS010F010.Location = New System.Drawing.Point(11, 53)
        Me.chk006MSS010F010.Name = "chk006MSS010F010"
        Me.chk006MSS010F010.Size = New System.Drawing.Size(106, 19)
        Me.chk006MSS010F010.TabIndex = 2
        Me.chk006MSS010F010.Text = "入院患者数"
        Me.chk006MSS010F010.UseVisualStyleBackColor = True
        '
        'btn007MSS010F010
        '
        Me.btn007MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn007MSS010F010.ButtonText = "0"
        Me.btn007MSS010F010.CanInput = False
        Me.btn007MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn007MSS010F010.Location = New System.Drawing.Point(133, 50)
        Me.btn007MSS010F010.Name = "btn007MSS010F010"
        Me.btn007MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn007MSS010F010.TabIndex = 0
        Me.btn007MSS010F010.TabStop = False
        '
        'pnl004MSS010F010
        '
        Me.pnl004MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnl004MSS010F010.Controls.Add(Me.dte005MSS010F010)
        Me.pnl004MSS010F010.Location = New System.Drawing.Point(6, 9)
        Me.pnl004MSS010F010.Name = "pnl004MSS010F010"
        Me.pnl004MSS010F010.Size = New System.Drawing.Size(199, 32)
        Me.pnl004MSS010F010.TabIndex = 1
        Me.pnl004MSS010F010.TabStop = True
        '
        'dte005MSS010F010
        '
        Me.dte005MSS010F010.DateValue = New Date(0)
        Me.dte005MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte005MSS010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte005MSS010F010.Location = New System.Drawing.Point(47, 4)
        Me.dte005MSS010F010.Name = "dte005MSS010F010"
        Me.dte005MSS010F010.Size = New System.Drawing.Size(117, 25)
        Me.dte005MSS010F010.TabIndex = 1
        '
        'chk010MSS010F010
        '
        Me.chk010MSS010F010.AutoSize = True
        Me.chk010MSS010F010.LinkControls = New String(-1) {}
        Me.chk010MSS010F010.Location = New System.Drawing.Point(11, 107)
        Me.chk010MSS010F010.Name = "chk010MSS010F010"
        Me.chk010MSS010F010.Size = New System.Drawing.Size(106, 19)
        Me.chk010MSS010F010.TabIndex = 4
        Me.chk010MSS010F010.Text = "死亡患者数"
        Me.chk010MSS010F010.UseVisualStyleBackColor = True
        '
        'chk008MSS010F010
        '
        Me.chk008MSS010F010.AutoSize = True
        Me.chk008MSS010F010.LinkControls = New String(-1) {}
        Me.chk008MSS010F010.Location = New System.Drawing.Point(11, 80)
        Me.chk008MSS010F010.Name = "chk008MSS010F010"
        Me.chk008MSS010F010.Size = New System.Drawing.Size(106, 19)
        Me.chk008MSS010F010.TabIndex = 3
        Me.chk008MSS010F010.Text = "退院患者数"
        Me.chk008MSS010F010.UseVisualStyleBackColor = True
        '
        'btn011MSS010F010
        '
        Me.btn011MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn011MSS010F010.ButtonText = "0"
        Me.btn011MSS010F010.CanInput = False
        Me.btn011MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn011MSS010F010.Location = New System.Drawing.Point(133, 104)
        Me.btn011MSS010F010.Name = "btn011MSS010F010"
        Me.btn011MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn011MSS010F010.TabIndex = 0
        Me.btn011MSS010F010.TabStop = False
        '
        'btn009MSS010F010
        '
        Me.btn009MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn009MSS010F010.ButtonText = "0"
        Me.btn009MSS010F010.CanInput = False
        Me.btn009MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn009MSS010F010.Location = New System.Drawing.Point(133, 77)
        Me.btn009MSS010F010.Name = "btn009MSS010F010"
        Me.btn009MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn009MSS010F010.TabIndex = 0
        Me.btn009MSS010F010.TabStop = False
        '
        'pnl012MSS010F010
        '
        Me.pnl012MSS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl012MSS010F010.Controls.Add(Me.btn020MSS010F010)
        Me.pnl012MSS010F010.Controls.Add(Me.btn016MSS010F010)
        Me.pnl012MSS010F010.Controls.Add(Me.btn018MSS010F010)
        Me.pnl012MSS010F010.Controls.Add(Me.chk015MSS010F010)
        Me.pnl012MSS010F010.Controls.Add(Me.pnl013MSS010F010)
        Me.pnl012MSS010F010.Controls.Add(Me.chk017MSS010F010)
        Me.pnl012MSS010F010.Controls.Add(Me.chk019MSS010F010)
        Me.pnl012MSS010F010.Location = New System.Drawing.Point(217, 84)
        Me.pnl012MSS010F010.Name = "pnl012MSS010F010"
        Me.pnl012MSS010F010.Size = New System.Drawing.Size(267, 194)
        Me.pnl012MSS010F010.TabIndex = 5
        Me.pnl012MSS010F010.TabStop = True
        '
        'btn020MSS010F010
        '
        Me.btn020MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn020MSS010F010.ButtonText = "0"
        Me.btn020MSS010F010.CanInput = False
        Me.btn020MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn020MSS010F010.Location = New System.Drawing.Point(184, 131)
        Me.btn020MSS010F010.Name = "btn020MSS010F010"
        Me.btn020MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn020MSS010F010.TabIndex = 0
        Me.btn020MSS010F010.TabStop = False
        '
        'btn016MSS010F010
        '
        Me.btn016MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn016MSS010F010.ButtonText = "0"
        Me.btn016MSS010F010.CanInput = False
        Me.btn016MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn016MSS010F010.Location = New System.Drawing.Point(184, 50)
        Me.btn016MSS010F010.Name = "btn016MSS010F010"
        Me.btn016MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn016MSS010F010.TabIndex = 0
        Me.btn016MSS010F010.TabStop = False
        '
        'btn018MSS010F010
        '
        Me.btn018MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn018MSS010F010.ButtonText = "0"
        Me.btn018MSS010F010.CanInput = False
        Me.btn018MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn018MSS010F010.Location = New System.Drawing.Point(184, 77)
        Me.btn018MSS010F010.Name = "btn018MSS010F010"
        Me.btn018MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn018MSS010F010.TabIndex = 0
        Me.btn018MSS010F010.TabStop = False
        '
        'chk015MSS010F010
        '
        Me.chk015MSS010F010.AutoSize = True
        Me.chk015MSS010F010.LinkControls = New String(-1) {}
        Me.chk015MSS010F010.Location = New System.Drawing.Point(11, 53)
        Me.chk015MSS010F010.Name = "chk015MSS010F010"
        Me.chk015MSS010F010.Size = New System.Drawing.Size(122, 19)
        Me.chk015MSS010F010.TabIndex = 5
        Me.chk015MSS010F010.Text = "入院中患者数"
        Me.chk015MSS010F010.UseVisualStyleBackColor = True
        '
        'pnl013MSS010F010
        '
        Me.pnl013MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnl013MSS010F010.Controls.Add(Me.lbl014MSS010F010)
        Me.pnl013MSS010F010.Location = New System.Drawing.Point(6, 9)
        Me.pnl013MSS010F010.Name = "pnl013MSS010F010"
        Me.pnl013MSS010F010.Size = New System.Drawing.Size(253, 32)
        Me.pnl013MSS010F010.TabIndex = 0
        '
        'lbl014MSS010F010
        '
        Me.lbl014MSS010F010.AutoSize = True
        Me.lbl014MSS010F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl014MSS010F010.Location = New System.Drawing.Point(89, 8)
        Me.lbl014MSS010F010.Name = "lbl014MSS010F010"
        Me.lbl014MSS010F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl014MSS010F010.TabIndex = 25
        Me.lbl014MSS010F010.Text = "2010/07/05"
        '
        'chk017MSS010F010
        '
        Me.chk017MSS010F010.AutoSize = True
        Me.chk017MSS010F010.LinkControls = New String(-1) {}
        Me.chk017MSS010F010.Location = New System.Drawing.Point(11, 80)
        Me.chk017MSS010F010.Name = "chk017MSS010F010"
        Me.chk017MSS010F010.Size = New System.Drawing.Size(170, 19)
        Me.chk017MSS010F010.TabIndex = 6
        Me.chk017MSS010F010.Text = "誕生日入院中患者数"
        Me.chk017MSS010F010.UseVisualStyleBackColor = True
        '
        'chk019MSS010F010
        '
        Me.chk019MSS010F010.AutoSize = True
        Me.chk019MSS010F010.LinkControls = New String(-1) {}
        Me.chk019MSS010F010.Location = New System.Drawing.Point(11, 134)
        Me.chk019MSS010F010.Name = "chk019MSS010F010"
        Me.chk019MSS010F010.Size = New System.Drawing.Size(138, 19)
        Me.chk019MSS010F010.TabIndex = 7
        Me.chk019MSS010F010.Text = "貸出中診療録数"
        Me.chk019MSS010F010.UseVisualStyleBackColor = True
        '
        'chk037MSS010F010
        '
        Me.chk037MSS010F010.AutoSize = True
        Me.chk037MSS010F010.LinkControls = New String(-1) {}
        Me.chk037MSS010F010.Location = New System.Drawing.Point(11, 53)
        Me.chk037MSS010F010.Name = "chk037MSS010F010"
        Me.chk037MSS010F010.Size = New System.Drawing.Size(138, 19)
        Me.chk037MSS010F010.TabIndex = 15
        Me.chk037MSS010F010.Text = "登録完了科歴数"
        Me.chk037MSS010F010.UseVisualStyleBackColor = True
        '
        'btn040MSS010F010
        '
        Me.btn040MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn040MSS010F010.ButtonText = "0"
        Me.btn040MSS010F010.CanInput = False
        Me.btn040MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn040MSS010F010.Location = New System.Drawing.Point(158, 77)
        Me.btn040MSS010F010.Name = "btn040MSS010F010"
        Me.btn040MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn040MSS010F010.TabIndex = 0
        Me.btn040MSS010F010.TabStop = False
        '
        'btn038MSS010F010
        '
        Me.btn038MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn038MSS010F010.ButtonText = "0"
        Me.btn038MSS010F010.CanInput = False
        Me.btn038MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn038MSS010F010.Location = New System.Drawing.Point(158, 50)
        Me.btn038MSS010F010.Name = "btn038MSS010F010"
        Me.btn038MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn038MSS010F010.TabIndex = 0
        Me.btn038MSS010F010.TabStop = False
        '
        'pnl035MSS010F010
        '
        Me.pnl035MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnl035MSS010F010.Controls.Add(Me.dte036MSS010F010)
        Me.pnl035MSS010F010.Location = New System.Drawing.Point(7, 9)
        Me.pnl035MSS010F010.Name = "pnl035MSS010F010"
        Me.pnl035MSS010F010.Size = New System.Drawing.Size(225, 32)
        Me.pnl035MSS010F010.TabIndex = 14
        Me.pnl035MSS010F010.TabStop = True
        '
        'dte036MSS010F010
        '
        Me.dte036MSS010F010.DateValue = New Date(0)
        Me.dte036MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte036MSS010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte036MSS010F010.Location = New System.Drawing.Point(61, 4)
        Me.dte036MSS010F010.Name = "dte036MSS010F010"
        Me.dte036MSS010F010.Size = New System.Drawing.Size(117, 25)
        Me.dte036MSS010F010.TabIndex = 14
        '
        'btn046MSS010F010
        '
        Me.btn046MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn046MSS010F010.ButtonText = "0"
        Me.btn046MSS010F010.CanInput = False
        Me.btn046MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn046MSS010F010.Location = New System.Drawing.Point(158, 158)
        Me.btn046MSS010F010.Name = "btn046MSS010F010"
        Me.btn046MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn046MSS010F010.TabIndex = 0
        Me.btn046MSS010F010.TabStop = False
        '
        'chk045MSS010F010
        '
        Me.chk045MSS010F010.AutoSize = True
        Me.chk045MSS010F010.LinkControls = New String(-1) {}
        Me.chk045MSS010F010.Location = New System.Drawing.Point(11, 161)
        Me.chk045MSS010F010.Name = "chk045MSS010F010"
        Me.chk045MSS010F010.Size = New System.Drawing.Size(122, 19)
        Me.chk045MSS010F010.TabIndex = 19
        Me.chk045MSS010F010.Text = "診療録返却数"
        Me.chk045MSS010F010.UseVisualStyleBackColor = True
        '
        'chk039MSS010F010
        '
        Me.chk039MSS010F010.AutoSize = True
        Me.chk039MSS010F010.LinkControls = New String(-1) {}
        Me.chk039MSS010F010.Location = New System.Drawing.Point(11, 80)
        Me.chk039MSS010F010.Name = "chk039MSS010F010"
        Me.chk039MSS010F010.Size = New System.Drawing.Size(122, 19)
        Me.chk039MSS010F010.TabIndex = 16
        Me.chk039MSS010F010.Text = "診療録受領数"
        Me.chk039MSS010F010.UseVisualStyleBackColor = True
        '
        'btn044MSS010F010
        '
        Me.btn044MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn044MSS010F010.ButtonText = "0"
        Me.btn044MSS010F010.CanInput = False
        Me.btn044MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn044MSS010F010.Location = New System.Drawing.Point(158, 131)
        Me.btn044MSS010F010.Name = "btn044MSS010F010"
        Me.btn044MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn044MSS010F010.TabIndex = 0
        Me.btn044MSS010F010.TabStop = False
        '
        'chk041MSS010F010
        '
        Me.chk041MSS010F010.AutoSize = True
        Me.chk041MSS010F010.LinkControls = New String(-1) {}
        Me.chk041MSS010F010.Location = New System.Drawing.Point(11, 107)
        Me.chk041MSS010F010.Name = "chk041MSS010F010"
        Me.chk041MSS010F010.Size = New System.Drawing.Size(122, 19)
        Me.chk041MSS010F010.TabIndex = 17
        Me.chk041MSS010F010.Text = "サマリ作成数"
        Me.chk041MSS010F010.UseVisualStyleBackColor = True
        '
        'chk043MSS010F010
        '
        Me.chk043MSS010F010.AutoSize = True
        Me.chk043MSS010F010.LinkControls = New String(-1) {}
        Me.chk043MSS010F010.Location = New System.Drawing.Point(11, 134)
        Me.chk043MSS010F010.Name = "chk043MSS010F010"
        Me.chk043MSS010F010.Size = New System.Drawing.Size(122, 19)
        Me.chk043MSS010F010.TabIndex = 18
        Me.chk043MSS010F010.Text = "診療録貸出数"
        Me.chk043MSS010F010.UseVisualStyleBackColor = True
        '
        'btn042MSS010F010
        '
        Me.btn042MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn042MSS010F010.ButtonText = "0"
        Me.btn042MSS010F010.CanInput = False
        Me.btn042MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn042MSS010F010.Location = New System.Drawing.Point(158, 104)
        Me.btn042MSS010F010.Name = "btn042MSS010F010"
        Me.btn042MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn042MSS010F010.TabIndex = 0
        Me.btn042MSS010F010.TabStop = False
        '
        'chk026MSS010F010
        '
        Me.chk026MSS010F010.AutoSize = True
        Me.chk026MSS010F010.LinkControls = New String(-1) {}
        Me.chk026MSS010F010.Location = New System.Drawing.Point(11, 53)
        Me.chk026MSS010F010.Name = "chk026MSS010F010"
        Me.chk026MSS010F010.Size = New System.Drawing.Size(122, 19)
        Me.chk026MSS010F010.TabIndex = 10
        Me.chk026MSS010F010.Text = "未納診療録数"
        Me.chk026MSS010F010.UseVisualStyleBackColor = True
        '
        'pnl022MSS010F010
        '
        Me.pnl022MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnl022MSS010F010.Controls.Add(Me.lbl024MSS010F010)
        Me.pnl022MSS010F010.Controls.Add(Me.dte025MSS010F010)
        Me.pnl022MSS010F010.Controls.Add(Me.dte023MSS010F010)
        Me.pnl022MSS010F010.Location = New System.Drawing.Point(6, 9)
        Me.pnl022MSS010F010.Name = "pnl022MSS010F010"
        Me.pnl022MSS010F010.Size = New System.Drawing.Size(280, 32)
        Me.pnl022MSS010F010.TabIndex = 8
        Me.pnl022MSS010F010.TabStop = True
        '
        'lbl024MSS010F010
        '
        Me.lbl024MSS010F010.AutoSize = True
        Me.lbl024MSS010F010.Location = New System.Drawing.Point(130, 8)
        Me.lbl024MSS010F010.Name = "lbl024MSS010F010"
        Me.lbl024MSS010F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl024MSS010F010.TabIndex = 34
        Me.lbl024MSS010F010.Text = "～"
        '
        'dte025MSS010F010
        '
        Me.dte025MSS010F010.DateValue = New Date(0)
        Me.dte025MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte025MSS010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte025MSS010F010.Location = New System.Drawing.Point(160, 4)
        Me.dte025MSS010F010.Name = "dte025MSS010F010"
        Me.dte025MSS010F010.Size = New System.Drawing.Size(116, 25)
        Me.dte025MSS010F010.TabIndex = 9
        '
        'dte023MSS010F010
        '
        Me.dte023MSS010F010.DateValue = New Date(0)
        Me.dte023MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte023MSS010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte023MSS010F010.Location = New System.Drawing.Point(9, 4)
        Me.dte023MSS010F010.Name = "dte023MSS010F010"
        Me.dte023MSS010F010.Size = New System.Drawing.Size(116, 25)
        Me.dte023MSS010F010.TabIndex = 8
        '
        'btn031MSS010F010
        '
        Me.btn031MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn031MSS010F010.ButtonText = "0"
        Me.btn031MSS010F010.CanInput = False
        Me.btn031MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn031MSS010F010.Location = New System.Drawing.Point(207, 104)
        Me.btn031MSS010F010.Name = "btn031MSS010F010"
        Me.btn031MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn031MSS010F010.TabIndex = 0
        Me.btn031MSS010F010.TabStop = False
        '
        'btn033MSS010F010
        '
        Me.btn033MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn033MSS010F010.ButtonText = "0"
        Me.btn033MSS010F010.CanInput = False
        Me.btn033MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn033MSS010F010.Location = New System.Drawing.Point(207, 131)
        Me.btn033MSS010F010.Name = "btn033MSS010F010"
        Me.btn033MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn033MSS010F010.TabIndex = 0
        Me.btn033MSS010F010.TabStop = False
        '
        'chk032MSS010F010
        '
        Me.chk032MSS010F010.AutoSize = True
        Me.chk032MSS010F010.LinkControls = New String(-1) {}
        Me.chk032MSS010F010.Location = New System.Drawing.Point(11, 134)
        Me.chk032MSS010F010.Name = "chk032MSS010F010"
        Me.chk032MSS010F010.Size = New System.Drawing.Size(154, 19)
        Me.chk032MSS010F010.TabIndex = 13
        Me.chk032MSS010F010.Text = "病名未登録科歴数"
        Me.chk032MSS010F010.UseVisualStyleBackColor = True
        '
        'chk028MSS010F010
        '
        Me.chk028MSS010F010.AutoSize = True
        Me.chk028MSS010F010.LinkControls = New String(-1) {}
        Me.chk028MSS010F010.Location = New System.Drawing.Point(11, 80)
        Me.chk028MSS010F010.Name = "chk028MSS010F010"
        Me.chk028MSS010F010.Size = New System.Drawing.Size(138, 19)
        Me.chk028MSS010F010.TabIndex = 11
        Me.chk028MSS010F010.Text = "未作成サマリ数"
        Me.chk028MSS010F010.UseVisualStyleBackColor = True
        '
        'chk030MSS010F010
        '
        Me.chk030MSS010F010.AutoSize = True
        Me.chk030MSS010F010.LinkControls = New String(-1) {}
        Me.chk030MSS010F010.Location = New System.Drawing.Point(11, 107)
        Me.chk030MSS010F010.Name = "chk030MSS010F010"
        Me.chk030MSS010F010.Size = New System.Drawing.Size(154, 19)
        Me.chk030MSS010F010.TabIndex = 12
        Me.chk030MSS010F010.Text = "登録未完成科歴数"
        Me.chk030MSS010F010.UseVisualStyleBackColor = True
        '
        'btn029MSS010F010
        '
        Me.btn029MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn029MSS010F010.ButtonText = "0"
        Me.btn029MSS010F010.CanInput = False
        Me.btn029MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn029MSS010F010.Location = New System.Drawing.Point(207, 77)
        Me.btn029MSS010F010.Name = "btn029MSS010F010"
        Me.btn029MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn029MSS010F010.TabIndex = 0
        Me.btn029MSS010F010.TabStop = False
        '
        'btn027MSS010F010
        '
        Me.btn027MSS010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn027MSS010F010.ButtonText = "0"
        Me.btn027MSS010F010.CanInput = False
        Me.btn027MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn027MSS010F010.Location = New System.Drawing.Point(207, 50)
        Me.btn027MSS010F010.Name = "btn027MSS010F010"
        Me.btn027MSS010F010.Size = New System.Drawing.Size(72, 25)
        Me.btn027MSS010F010.TabIndex = 0
        Me.btn027MSS010F010.TabStop = False
        '
        'btn001MSS010F010
        '
        Me.btn001MSS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn001MSS010F010.Location = New System.Drawing.Point(587, 8)
        Me.btn001MSS010F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn001MSS010F010.Name = "btn001MSS010F010"
        Me.btn001MSS010F010.Size = New System.Drawing.Size(110, 40)
        Me.btn001MSS010F010.TabIndex = 0
        Me.btn001MSS010F010.TabStop = False
        Me.btn001MSS010F010.Text = "先月退院" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "上位３疾病"
        Me.btn001MSS010F010.UseVisualStyleBackColor = True
        '
        'btn002MSS010F010
        '
        Me.btn002MSS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn002MSS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn002MSS010F010.Location = New System.Drawing.Point(703, 8)
        Me.btn002MSS010F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn002MSS010F010.Name = "btn002MSS010F010"
        Me.btn002MSS010F010.Size = New System.Drawing.Size(110, 40)
        Me.btn002MSS010F010.TabIndex = 0
        Me.btn002MSS010F010.TabStop = False
        Me.btn002MSS010F010.Text = "先月退院" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "上位３手術"
        Me.btn002MSS010F010.UseVisualStyleBackColor = True
        '
        'pnl021MSS010F010
        '
        Me.pnl021MSS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl021MSS010F010.Controls.Add(Me.chk026MSS010F010)
        Me.pnl021MSS010F010.Controls.Add(Me.pnl022MSS010F010)
        Me.pnl021MSS010F010.Controls.Add(Me.btn027MSS010F010)
        Me.pnl021MSS010F010.Controls.Add(Me.btn031MSS010F010)
        Me.pnl021MSS010F010.Controls.Add(Me.btn029MSS010F010)
        Me.pnl021MSS010F010.Controls.Add(Me.btn033MSS010F010)
        Me.pnl021MSS010F010.Controls.Add(Me.chk030MSS010F010)
        Me.pnl021MSS010F010.Controls.Add(Me.chk032MSS010F010)
        Me.pnl021MSS010F010.Controls.Add(Me.chk028MSS010F010)
        Me.pnl021MSS010F010.Location = New System.Drawing.Point(483, 84)
        Me.pnl021MSS010F010.Name = "pnl021MSS010F010"
        Me.pnl021MSS010F010.Size = New System.Drawing.Size(295, 194)
        Me.pnl021MSS010F010.TabIndex = 8
        Me.pnl021MSS010F010.TabStop = True
        '
        'pnl034MSS010F010
        '
        Me.pnl034MSS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl034MSS010F010.Controls.Add(Me.chk037MSS010F010)
        Me.pnl034MSS010F010.Controls.Add(Me.pnl035MSS010F010)
        Me.pnl034MSS010F010.Controls.Add(Me.btn040MSS010F010)
        Me.pnl034MSS010F010.Controls.Add(Me.btn042MSS010F010)
        Me.pnl034MSS010F010.Controls.Add(Me.btn038MSS010F010)
        Me.pnl034MSS010F010.Controls.Add(Me.chk043MSS010F010)
        Me.pnl034MSS010F010.Controls.Add(Me.chk041MSS010F010)
        Me.pnl034MSS010F010.Controls.Add(Me.btn046MSS010F010)
        Me.pnl034MSS010F010.Controls.Add(Me.btn044MSS010F010)
        Me.pnl034MSS010F010.Controls.Add(Me.chk045MSS010F010)
        Me.pnl034MSS010F010.Controls.Add(Me.chk039MSS010F010)
        Me.pnl034MSS010F010.Location = New System.Drawing.Point(777, 84)
        Me.pnl034MSS010F010.Name = "pnl034MSS010F010"
        Me.pnl034MSS010F010.Size = New System.Drawing.Size(240, 194)
        Me.pnl034MSS010F010.TabIndex = 14
        Me.pnl034MSS010F010.TabStop = True
        '
        'MSS010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1023, 315)
        Me.Controls.Add(Me.pnl012MSS010F010)
        Me.Controls.Add(Me.pnl021MSS010F010)
        Me.Controls.Add(Me.pnl034MSS010F010)
        Me.Controls.Add(Me.pnl003MSS010F010)
        Me.Name = "MSS010F010"
        Me.Text = "照会"
        Me.Title = "照 会"
        Me.Controls.SetChildIndex(Me.pnl003MSS010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl034MSS010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl021MSS010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl012MSS010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSS000F010, 0)
        Me.pnl001MSS000F010.ResumeLayout(False)
        Me.pnl001MSS000F010.PerformLayout()
        Me.pnl003MSS010F010.ResumeLayout(False)
        Me.pnl003MSS010F010.PerformLayout()
        Me.pnl004MSS010F010.ResumeLayout(False)
        Me.pnl012MSS010F010.ResumeLayout(False)
        Me.pnl012MSS010F010.PerformLayout()
        Me.pnl013MSS010F010.ResumeLayout(False)
        Me.pnl013MSS010F010.PerformLayout()
        Me.pnl035MSS010F010.ResumeLayout(False)
        Me.pnl022MSS010F010.ResumeLayout(False)
        Me.pnl022MSS010F010.PerformLayout()
        Me.pnl021MSS010F010.ResumeLayout(False)
        Me.pnl021MSS010F010.PerformLayout()
        Me.pnl034MSS010F010.ResumeLayout(False)
        Me.pnl034MSS010F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
