Partial Class ZALVANO020F020
    Inherits Global.ZALVANO.ZALVANO000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab006ZALVANO020F020 = New System.Windows.Forms.TabControl
        Me.tpg007ZALVANO020F020 = New System.Windows.Forms.TabPage
        Me.lik012ZALVANO020F020 = New TELREMEX.BT_Like
        Me.dte025ZALVANO020F020 = New TELREMEX.BT_Date
        Me.dte027ZALVANO020F020 = New TELREMEX.BT_Date
        Me.lbl026ZALVANO020F020 = New System.Windows.Forms.Label
        Me.chk024ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.dte021ZALVANO020F020 = New TELREMEX.BT_Date
        Me.dte023ZALVANO020F020 = New TELREMEX.BT_Date
        Me.lbl022ZALVANO020F020 = New System.Windows.Forms.Label
        Me.chk020ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.dte017ZALVANO020F020 = New TELREMEX.BT_Date
        Me.dte019ZALVANO020F020 = New TELREMEX.BT_Date
        Me.lbl018ZALVANO020F020 = New System.Windows.Forms.Label
        Me.msk009ZALVANO020F020 = New TELREMEX.BT_Mask
        Me.txt011ZALVANO020F020 = New TELREMEX.BT_TextBox
        Me.cmb014ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.lbl015ZALVANO020F020 = New System.Windows.Forms.Label
        Me.chk008ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk010ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk013ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk016ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.tpg028ZALVANO020F020 = New System.Windows.Forms.TabPage
        Me.btn038ZALVANO020F020 = New System.Windows.Forms.Button
        Me.msk030ZALVANO020F020 = New TELREMEX.BT_Mask
        Me.chk034ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.cmb035ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.chk037ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.cmb039ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.cmb032ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.chk041ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.dte042ZALVANO020F020 = New TELREMEX.BT_Date
        Me.dte044ZALVANO020F020 = New TELREMEX.BT_Date
        Me.lbl036ZALVANO020F020 = New System.Windows.Forms.Label
        Me.lbl040ZALVANO020F020 = New System.Windows.Forms.Label
        Me.lbl033ZALVANO020F020 = New System.Windows.Forms.Label
        Me.lbl043ZALVANO020F020 = New System.Windows.Forms.Label
        Me.chk029ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk031ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.tpg045ZALVANO020F020 = New System.Windows.Forms.TabPage
        Me.btn055ZALVANO020F020 = New System.Windows.Forms.Button
        Me.msk047ZALVANO020F020 = New TELREMEX.BT_Mask
        Me.chk051ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.cmb052ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.chk054ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.cmb056ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.cmb049ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.chk058ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.dte059ZALVANO020F020 = New TELREMEX.BT_Date
        Me.dte061ZALVANO020F020 = New TELREMEX.BT_Date
        Me.lbl053ZALVANO020F020 = New System.Windows.Forms.Label
        Me.lbl057ZALVANO020F020 = New System.Windows.Forms.Label
        Me.lbl050ZALVANO020F020 = New System.Windows.Forms.Label
        Me.lbl060ZALVANO020F020 = New System.Windows.Forms.Label
        Me.chk046ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk048ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.tpg062ZALVANO020F020 = New System.Windows.Forms.TabPage
        Me.nud064ZALVANO020F020 = New TELREMEX.BT_NumericUpDown
        Me.lbl063ZALVANO020F020 = New System.Windows.Forms.Label
        Me.lbl065ZALVANO020F020 = New System.Windows.Forms.Label
        Me.tpg066ZALVANO020F020 = New System.Windows.Forms.TabPage
        Me.btn093ZALVANO020F020 = New System.Windows.Forms.Button
        Me.dte073ZALVANO020F020 = New TELREMEX.BT_Date
        Me.dte075ZALVANO020F020 = New TELREMEX.BT_Date
        Me.lbl074ZALVANO020F020 = New System.Windows.Forms.Label
        Me.cmb077ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.lbl078ZALVANO020F020 = New System.Windows.Forms.Label
        Me.cmb068ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.lbl069ZALVANO020F020 = New System.Windows.Forms.Label
        Me.msk071ZALVANO020F020 = New TELREMEX.BT_Mask
        Me.cmb079ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.dte089ZALVANO020F020 = New TELREMEX.BT_Date
        Me.dte091ZALVANO020F020 = New TELREMEX.BT_Date
        Me.lbl090ZALVANO020F020 = New System.Windows.Forms.Label
        Me.cmb094ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.lbl095ZALVANO020F020 = New System.Windows.Forms.Label
        Me.cmb081ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.lbl082ZALVANO020F020 = New System.Windows.Forms.Label
        Me.cmb083ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.cmb085ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.lbl086ZALVANO020F020 = New System.Windows.Forms.Label
        Me.cmb087ZALVANO020F020 = New TELREMEX.BT_MultiComboBox
        Me.chk076ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk072ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk067ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk070ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk088ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk092ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk080ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.chk084ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.lbl001ZALVANO020F020 = New System.Windows.Forms.Label
        Me.chk003ZALVANO020F020 = New TELREMEX.BT_CheckBox
        Me.lbl005ZALVANO020F020 = New System.Windows.Forms.Label
        Me.pnl002ZALVANO020F020 = New System.Windows.Forms.Panel
        Me.nud004ZALVANO020F020 = New TELREMEX.BT_NumericUpDown
        Me.pnl001ZALVANO000F010.SuspendLayout()
        Me.tab006ZALVANO020F020.SuspendLayout()
        Me.tpg007ZALVANO020F020.SuspendLayout()
        Me.tpg028ZALVANO020F020.SuspendLayout()
        Me.tpg045ZALVANO020F020.SuspendLayout()
        Me.tpg062ZALVANO020F020.SuspendLayout()
        CType(Me.nud064ZALVANO020F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg066ZALVANO020F020.SuspendLayout()
        Me.pnl002ZALVANO020F020.SuspendLayout()
        CType(Me.nud004ZALVANO020F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004ZALVANO000F010
        '
        Me.btn004ZALVANO000F010.Location = New System.Drawing.Point(691, 7)
        '
        'btn005ZALVANO000F010
        '
        Me.btn005ZALVANO000F010.Location = New System.Drawing.Point(782, 7)
        Me.btn005ZALVANO000F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'lbl002ZALVANO000F010
        '
        Me.lbl002ZALVANO000F010.Location = New System.Drawing.Point(11, 6)
        Me.lbl002ZALVANO000F010.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.lbl002ZALVANO000F010.Size = New System.Drawing.Size(97, 35)
        Me.lbl002ZALVANO000F010.Text = "検 索"
        '
        'pnl001ZALVANO000F010
        '
        Me.pnl001ZALVANO000F010.Size = New System.Drawing.Size(873, 55)
        '
        'tab006ZALVANO020F020
        '
        Me.tab006ZALVANO020F020.Controls.Add(Me.tpg007ZALVANO020F020)
        Me.tab006ZALVANO020F020.Controls.Add(Me.tpg028ZALVANO020F020)
        Me.tab006ZALVANO020F020.Controls.Add(Me.tpg045ZALVANO020F020)
        Me.tab006ZALVANO020F020.Controls.Add(Me.tpg062ZALVANO020F020)
        Me.tab006ZALVANO020F020.Controls.Add(Me.tpg066ZALVANO020F020)
        Me.tab006ZALVANO020F020.ItemSize = New System.Drawing.Size(116, 20)
        Me.tab006ZALVANO020F020.Location = New System.Drawing.Point(2, 83)
        Me.tab006ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.tab006ZALVANO020F020.Name = "tab006ZALVANO020F020"
        Me.tab006ZALVANO020F020.Padding = New System.Drawing.Point(3, 3)
        Me.tab006ZALVANO020F020.SelectedIndex = 0
        Me.tab006ZALVANO020F020.Size = New System.Drawing.Size(874, 211)
        Me.tab006ZALVANO020F020.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab006ZALVANO020F020.TabIndex = 2
        '
        'tpg007ZALVANO020F020
        '
        Me.tpg007ZALVANO020F020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg007ZALVANO020F020.Controls.Add(Me.lik012ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.dte025ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.dte027ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.lbl026ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.chk024ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.dte021ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.dte023ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.lbl022ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.chk020ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.dte017ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.dte019ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.lbl018ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.msk009ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.txt011ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.cmb014ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.lbl015ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.chk008ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.chk010ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.chk013ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Controls.Add(Me.chk016ZALVANO020F020)
        Me.tpg007ZALVANO020F020.Location = New System.Drawing.Point(4, 24)
        Me.tpg007ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.tpg007ZALVANO020F020.Name = "tpg007ZALVANO020F020"
        Me.tpg007ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.tpg007ZALVANO020F020.Size = New System.Drawing.Size(866, 183)
        Me.tpg007ZALVANO020F020.TabIndex = 4
        Me.tpg007ZALVANO020F020.Text = "基本情報"
        '
        'lik012ZALVANO020F020
        '
        Me.lik012ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik012ZALVANO020F020.LinkNextFocusControl = "txt011ZALVANO020F020"
        Me.lik012ZALVANO020F020.Location = New System.Drawing.Point(302, 39)
        Me.lik012ZALVANO020F020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik012ZALVANO020F020.Name = "lik012ZALVANO020F020"
        Me.lik012ZALVANO020F020.Size = New System.Drawing.Size(194, 22)
        Me.lik012ZALVANO020F020.TabIndex = 4
        '
        'dte025ZALVANO020F020
        '
        Me.dte025ZALVANO020F020.AutoSize = True
        Me.dte025ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte025ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte025ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte025ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte025ZALVANO020F020.Location = New System.Drawing.Point(129, 151)
        Me.dte025ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte025ZALVANO020F020.Name = "dte025ZALVANO020F020"
        Me.dte025ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte025ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte025ZALVANO020F020.TabIndex = 17
        Me.dte025ZALVANO020F020.ToDateLinkControl = "dte027ZALVANO020F020"
        '
        'dte027ZALVANO020F020
        '
        Me.dte027ZALVANO020F020.AutoSize = True
        Me.dte027ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte027ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte027ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte027ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte027ZALVANO020F020.Location = New System.Drawing.Point(266, 151)
        Me.dte027ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte027ZALVANO020F020.Name = "dte027ZALVANO020F020"
        Me.dte027ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte027ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte027ZALVANO020F020.TabIndex = 19
        '
        'lbl026ZALVANO020F020
        '
        Me.lbl026ZALVANO020F020.Location = New System.Drawing.Point(241, 156)
        Me.lbl026ZALVANO020F020.Name = "lbl026ZALVANO020F020"
        Me.lbl026ZALVANO020F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl026ZALVANO020F020.TabIndex = 18
        Me.lbl026ZALVANO020F020.Text = "～"
        '
        'chk024ZALVANO020F020
        '
        Me.chk024ZALVANO020F020.Comment = "最終来院日"
        Me.chk024ZALVANO020F020.LinkControls = New String() {"dte025ZALVANO020F020", "dte027ZALVANO020F020"}
        Me.chk024ZALVANO020F020.Location = New System.Drawing.Point(13, 153)
        Me.chk024ZALVANO020F020.Name = "chk024ZALVANO020F020"
        Me.chk024ZALVANO020F020.Size = New System.Drawing.Size(111, 20)
        Me.chk024ZALVANO020F020.TabIndex = 16
        Me.chk024ZALVANO020F020.Text = "最終来院日"
        Me.chk024ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'dte021ZALVANO020F020
        '
        Me.dte021ZALVANO020F020.AutoSize = True
        Me.dte021ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte021ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte021ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte021ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte021ZALVANO020F020.Location = New System.Drawing.Point(129, 123)
        Me.dte021ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte021ZALVANO020F020.Name = "dte021ZALVANO020F020"
        Me.dte021ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte021ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte021ZALVANO020F020.TabIndex = 13
        Me.dte021ZALVANO020F020.ToDateLinkControl = "dte023ZALVANO020F020"
        '
        'dte023ZALVANO020F020
        '
        Me.dte023ZALVANO020F020.AutoSize = True
        Me.dte023ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte023ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte023ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte023ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte023ZALVANO020F020.Location = New System.Drawing.Point(266, 123)
        Me.dte023ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte023ZALVANO020F020.Name = "dte023ZALVANO020F020"
        Me.dte023ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte023ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte023ZALVANO020F020.TabIndex = 15
        '
        'lbl022ZALVANO020F020
        '
        Me.lbl022ZALVANO020F020.Location = New System.Drawing.Point(241, 127)
        Me.lbl022ZALVANO020F020.Name = "lbl022ZALVANO020F020"
        Me.lbl022ZALVANO020F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl022ZALVANO020F020.TabIndex = 14
        Me.lbl022ZALVANO020F020.Text = "～"
        '
        'chk020ZALVANO020F020
        '
        Me.chk020ZALVANO020F020.Comment = "最終退院日"
        Me.chk020ZALVANO020F020.LinkControls = New String() {"dte021ZALVANO020F020", "dte023ZALVANO020F020"}
        Me.chk020ZALVANO020F020.Location = New System.Drawing.Point(13, 125)
        Me.chk020ZALVANO020F020.Name = "chk020ZALVANO020F020"
        Me.chk020ZALVANO020F020.Size = New System.Drawing.Size(111, 20)
        Me.chk020ZALVANO020F020.TabIndex = 12
        Me.chk020ZALVANO020F020.Text = "最終退院日"
        Me.chk020ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'dte017ZALVANO020F020
        '
        Me.dte017ZALVANO020F020.AutoSize = True
        Me.dte017ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte017ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte017ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte017ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte017ZALVANO020F020.Location = New System.Drawing.Point(129, 94)
        Me.dte017ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte017ZALVANO020F020.Name = "dte017ZALVANO020F020"
        Me.dte017ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte017ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte017ZALVANO020F020.TabIndex = 9
        Me.dte017ZALVANO020F020.ToDateLinkControl = "dte019ZALVANO020F020"
        '
        'dte019ZALVANO020F020
        '
        Me.dte019ZALVANO020F020.AutoSize = True
        Me.dte019ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte019ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte019ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte019ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte019ZALVANO020F020.Location = New System.Drawing.Point(266, 94)
        Me.dte019ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte019ZALVANO020F020.Name = "dte019ZALVANO020F020"
        Me.dte019ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte019ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte019ZALVANO020F020.TabIndex = 11
        '
        'lbl018ZALVANO020F020
        '
        Me.lbl018ZALVANO020F020.Location = New System.Drawing.Point(241, 99)
        Me.lbl018ZALVANO020F020.Name = "lbl018ZALVANO020F020"
        Me.lbl018ZALVANO020F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl018ZALVANO020F020.TabIndex = 10
        Me.lbl018ZALVANO020F020.Text = "～"
        '
        'msk009ZALVANO020F020
        '
        Me.msk009ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk009ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk009ZALVANO020F020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk009ZALVANO020F020.Location = New System.Drawing.Point(129, 11)
        Me.msk009ZALVANO020F020.Mask = "9999999999"
        Me.msk009ZALVANO020F020.Name = "msk009ZALVANO020F020"
        Me.msk009ZALVANO020F020.ResetOnSpace = False
        Me.msk009ZALVANO020F020.Size = New System.Drawing.Size(87, 22)
        Me.msk009ZALVANO020F020.TabIndex = 1
        '
        'txt011ZALVANO020F020
        '
        Me.txt011ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt011ZALVANO020F020.Location = New System.Drawing.Point(129, 39)
        Me.txt011ZALVANO020F020.Name = "txt011ZALVANO020F020"
        Me.txt011ZALVANO020F020.Size = New System.Drawing.Size(172, 22)
        Me.txt011ZALVANO020F020.TabIndex = 3
        '
        'cmb014ZALVANO020F020
        '
        Me.cmb014ZALVANO020F020.ColWidths = New String() {"1", "8"}
        Me.cmb014ZALVANO020F020.DisplayMember = "GENDER_CD"
        Me.cmb014ZALVANO020F020.DisplayMemberEx = "GENDER_NM"
        Me.cmb014ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb014ZALVANO020F020.DropDownWidth = 100
        Me.cmb014ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb014ZALVANO020F020.FormattingEnabled = True
        Me.cmb014ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb014ZALVANO020F020.LinkControl = "lbl015ZALVANO020F020"
        Me.cmb014ZALVANO020F020.Location = New System.Drawing.Point(129, 67)
        Me.cmb014ZALVANO020F020.Name = "cmb014ZALVANO020F020"
        Me.cmb014ZALVANO020F020.Size = New System.Drawing.Size(43, 23)
        Me.cmb014ZALVANO020F020.TabIndex = 6
        Me.cmb014ZALVANO020F020.ValueMember = "GENDER_CD"
        '
        'lbl015ZALVANO020F020
        '
        Me.lbl015ZALVANO020F020.AutoEllipsis = True
        Me.lbl015ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015ZALVANO020F020.Location = New System.Drawing.Point(174, 68)
        Me.lbl015ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl015ZALVANO020F020.Name = "lbl015ZALVANO020F020"
        Me.lbl015ZALVANO020F020.Size = New System.Drawing.Size(65, 20)
        Me.lbl015ZALVANO020F020.TabIndex = 7
        Me.lbl015ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk008ZALVANO020F020
        '
        Me.chk008ZALVANO020F020.Comment = "患者番号"
        Me.chk008ZALVANO020F020.LinkControls = New String() {"msk009ZALVANO020F020"}
        Me.chk008ZALVANO020F020.Location = New System.Drawing.Point(13, 12)
        Me.chk008ZALVANO020F020.Name = "chk008ZALVANO020F020"
        Me.chk008ZALVANO020F020.Size = New System.Drawing.Size(90, 20)
        Me.chk008ZALVANO020F020.TabIndex = 0
        Me.chk008ZALVANO020F020.Text = "患者番号"
        Me.chk008ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk010ZALVANO020F020
        '
        Me.chk010ZALVANO020F020.Comment = "氏名カナ"
        Me.chk010ZALVANO020F020.LinkControls = New String() {"txt011ZALVANO020F020", "lik012ZALVANO020F020"}
        Me.chk010ZALVANO020F020.Location = New System.Drawing.Point(13, 40)
        Me.chk010ZALVANO020F020.Name = "chk010ZALVANO020F020"
        Me.chk010ZALVANO020F020.Size = New System.Drawing.Size(90, 20)
        Me.chk010ZALVANO020F020.TabIndex = 2
        Me.chk010ZALVANO020F020.Text = "氏名カナ"
        Me.chk010ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk013ZALVANO020F020
        '
        Me.chk013ZALVANO020F020.Comment = "性別"
        Me.chk013ZALVANO020F020.LinkControls = New String() {"cmb014ZALVANO020F020"}
        Me.chk013ZALVANO020F020.Location = New System.Drawing.Point(13, 69)
        Me.chk013ZALVANO020F020.Name = "chk013ZALVANO020F020"
        Me.chk013ZALVANO020F020.Size = New System.Drawing.Size(58, 20)
        Me.chk013ZALVANO020F020.TabIndex = 5
        Me.chk013ZALVANO020F020.Text = "性別"
        Me.chk013ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk016ZALVANO020F020
        '
        Me.chk016ZALVANO020F020.Comment = "初回来院日"
        Me.chk016ZALVANO020F020.LinkControls = New String() {"dte017ZALVANO020F020", "dte019ZALVANO020F020"}
        Me.chk016ZALVANO020F020.Location = New System.Drawing.Point(13, 96)
        Me.chk016ZALVANO020F020.Name = "chk016ZALVANO020F020"
        Me.chk016ZALVANO020F020.Size = New System.Drawing.Size(111, 20)
        Me.chk016ZALVANO020F020.TabIndex = 8
        Me.chk016ZALVANO020F020.Text = "初回来院日"
        Me.chk016ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'tpg028ZALVANO020F020
        '
        Me.tpg028ZALVANO020F020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg028ZALVANO020F020.Controls.Add(Me.btn038ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.msk030ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.chk034ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.cmb035ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.chk037ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.cmb039ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.cmb032ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.chk041ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.dte042ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.dte044ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.lbl036ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.lbl040ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.lbl033ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.lbl043ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.chk029ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Controls.Add(Me.chk031ZALVANO020F020)
        Me.tpg028ZALVANO020F020.Location = New System.Drawing.Point(4, 24)
        Me.tpg028ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.tpg028ZALVANO020F020.Name = "tpg028ZALVANO020F020"
        Me.tpg028ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.tpg028ZALVANO020F020.Size = New System.Drawing.Size(866, 183)
        Me.tpg028ZALVANO020F020.TabIndex = 24
        Me.tpg028ZALVANO020F020.Text = "入退院歴情報"
        '
        'btn038ZALVANO020F020
        '
        Me.btn038ZALVANO020F020.Location = New System.Drawing.Point(441, 39)
        Me.btn038ZALVANO020F020.Name = "btn038ZALVANO020F020"
        Me.btn038ZALVANO020F020.Size = New System.Drawing.Size(86, 23)
        Me.btn038ZALVANO020F020.TabIndex = 9
        Me.btn038ZALVANO020F020.TabStop = False
        Me.btn038ZALVANO020F020.Text = "代表医師"
        Me.btn038ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'msk030ZALVANO020F020
        '
        Me.msk030ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk030ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk030ZALVANO020F020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk030ZALVANO020F020.Location = New System.Drawing.Point(129, 11)
        Me.msk030ZALVANO020F020.Mask = "CCCCCCCCCC"
        Me.msk030ZALVANO020F020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk030ZALVANO020F020.Name = "msk030ZALVANO020F020"
        Me.msk030ZALVANO020F020.Size = New System.Drawing.Size(87, 22)
        Me.msk030ZALVANO020F020.TabIndex = 1
        '
        'chk034ZALVANO020F020
        '
        Me.chk034ZALVANO020F020.Comment = "診療科"
        Me.chk034ZALVANO020F020.LinkControls = New String() {"cmb035ZALVANO020F020"}
        Me.chk034ZALVANO020F020.Location = New System.Drawing.Point(425, 12)
        Me.chk034ZALVANO020F020.Name = "chk034ZALVANO020F020"
        Me.chk034ZALVANO020F020.Size = New System.Drawing.Size(95, 20)
        Me.chk034ZALVANO020F020.TabIndex = 5
        Me.chk034ZALVANO020F020.Text = "診療科"
        Me.chk034ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'cmb035ZALVANO020F020
        '
        Me.cmb035ZALVANO020F020.ColWidths = New String() {"3", "32"}
        Me.cmb035ZALVANO020F020.DisplayMember = "DEPT_CD"
        Me.cmb035ZALVANO020F020.DisplayMemberEx = "DEPT_NM"
        Me.cmb035ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb035ZALVANO020F020.DropDownWidth = 190
        Me.cmb035ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb035ZALVANO020F020.FormattingEnabled = True
        Me.cmb035ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb035ZALVANO020F020.LinkControl = "lbl036ZALVANO020F020"
        Me.cmb035ZALVANO020F020.Location = New System.Drawing.Point(539, 11)
        Me.cmb035ZALVANO020F020.Name = "cmb035ZALVANO020F020"
        Me.cmb035ZALVANO020F020.Size = New System.Drawing.Size(57, 23)
        Me.cmb035ZALVANO020F020.TabIndex = 6
        Me.cmb035ZALVANO020F020.ValueMember = "DEPT_CD"
        '
        'chk037ZALVANO020F020
        '
        Me.chk037ZALVANO020F020.Comment = "代表医師"
        Me.chk037ZALVANO020F020.LinkControls = New String() {"cmb039ZALVANO020F020", "btn038ZALVANO020F020"}
        Me.chk037ZALVANO020F020.Location = New System.Drawing.Point(425, 40)
        Me.chk037ZALVANO020F020.Name = "chk037ZALVANO020F020"
        Me.chk037ZALVANO020F020.Size = New System.Drawing.Size(17, 20)
        Me.chk037ZALVANO020F020.TabIndex = 8
        Me.chk037ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'cmb039ZALVANO020F020
        '
        Me.cmb039ZALVANO020F020.ColWidths = New String() {"8", "40"}
        Me.cmb039ZALVANO020F020.DisplayMember = "STAFF_CD"
        Me.cmb039ZALVANO020F020.DisplayMemberEx = "STAFF_NM"
        Me.cmb039ZALVANO020F020.DoctorFlg = True
        Me.cmb039ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb039ZALVANO020F020.DropDownWidth = 291
        Me.cmb039ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb039ZALVANO020F020.FormattingEnabled = True
        Me.cmb039ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb039ZALVANO020F020.LinkControl = "lbl040ZALVANO020F020"
        Me.cmb039ZALVANO020F020.Location = New System.Drawing.Point(539, 39)
        Me.cmb039ZALVANO020F020.Name = "cmb039ZALVANO020F020"
        Me.cmb039ZALVANO020F020.Size = New System.Drawing.Size(92, 23)
        Me.cmb039ZALVANO020F020.StaffCombo = True
        Me.cmb039ZALVANO020F020.TabIndex = 10
        Me.cmb039ZALVANO020F020.ValueMember = "STAFF_CD"
        '
        'cmb032ZALVANO020F020
        '
        Me.cmb032ZALVANO020F020.ColWidths = New String() {"3", "32"}
        Me.cmb032ZALVANO020F020.DisplayMember = "WARD_CD"
        Me.cmb032ZALVANO020F020.DisplayMemberEx = "WARD_NM"
        Me.cmb032ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb032ZALVANO020F020.DropDownWidth = 190
        Me.cmb032ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb032ZALVANO020F020.FormattingEnabled = True
        Me.cmb032ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb032ZALVANO020F020.LinkControl = "lbl033ZALVANO020F020"
        Me.cmb032ZALVANO020F020.Location = New System.Drawing.Point(129, 39)
        Me.cmb032ZALVANO020F020.Name = "cmb032ZALVANO020F020"
        Me.cmb032ZALVANO020F020.Size = New System.Drawing.Size(57, 23)
        Me.cmb032ZALVANO020F020.TabIndex = 3
        Me.cmb032ZALVANO020F020.ValueMember = "WARD_CD"
        '
        'chk041ZALVANO020F020
        '
        Me.chk041ZALVANO020F020.Comment = "退院日"
        Me.chk041ZALVANO020F020.LinkControls = New String() {"dte042ZALVANO020F020", "dte044ZALVANO020F020"}
        Me.chk041ZALVANO020F020.Location = New System.Drawing.Point(425, 69)
        Me.chk041ZALVANO020F020.Name = "chk041ZALVANO020F020"
        Me.chk041ZALVANO020F020.Size = New System.Drawing.Size(95, 20)
        Me.chk041ZALVANO020F020.TabIndex = 12
        Me.chk041ZALVANO020F020.Text = "退院日"
        Me.chk041ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'dte042ZALVANO020F020
        '
        Me.dte042ZALVANO020F020.AutoSize = True
        Me.dte042ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte042ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte042ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte042ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte042ZALVANO020F020.Location = New System.Drawing.Point(539, 67)
        Me.dte042ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte042ZALVANO020F020.Name = "dte042ZALVANO020F020"
        Me.dte042ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte042ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte042ZALVANO020F020.TabIndex = 13
        Me.dte042ZALVANO020F020.ToDateLinkControl = "dte044ZALVANO020F020"
        '
        'dte044ZALVANO020F020
        '
        Me.dte044ZALVANO020F020.AutoSize = True
        Me.dte044ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte044ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte044ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte044ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte044ZALVANO020F020.Location = New System.Drawing.Point(674, 67)
        Me.dte044ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte044ZALVANO020F020.Name = "dte044ZALVANO020F020"
        Me.dte044ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte044ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte044ZALVANO020F020.TabIndex = 15
        '
        'lbl036ZALVANO020F020
        '
        Me.lbl036ZALVANO020F020.AutoEllipsis = True
        Me.lbl036ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036ZALVANO020F020.Location = New System.Drawing.Point(598, 12)
        Me.lbl036ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl036ZALVANO020F020.Name = "lbl036ZALVANO020F020"
        Me.lbl036ZALVANO020F020.Size = New System.Drawing.Size(133, 20)
        Me.lbl036ZALVANO020F020.TabIndex = 7
        Me.lbl036ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl040ZALVANO020F020
        '
        Me.lbl040ZALVANO020F020.AutoEllipsis = True
        Me.lbl040ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040ZALVANO020F020.Location = New System.Drawing.Point(633, 40)
        Me.lbl040ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl040ZALVANO020F020.Name = "lbl040ZALVANO020F020"
        Me.lbl040ZALVANO020F020.Size = New System.Drawing.Size(199, 20)
        Me.lbl040ZALVANO020F020.TabIndex = 11
        Me.lbl040ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl033ZALVANO020F020
        '
        Me.lbl033ZALVANO020F020.AutoEllipsis = True
        Me.lbl033ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl033ZALVANO020F020.Location = New System.Drawing.Point(188, 40)
        Me.lbl033ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl033ZALVANO020F020.Name = "lbl033ZALVANO020F020"
        Me.lbl033ZALVANO020F020.Size = New System.Drawing.Size(133, 20)
        Me.lbl033ZALVANO020F020.TabIndex = 4
        Me.lbl033ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl043ZALVANO020F020
        '
        Me.lbl043ZALVANO020F020.Location = New System.Drawing.Point(651, 71)
        Me.lbl043ZALVANO020F020.Name = "lbl043ZALVANO020F020"
        Me.lbl043ZALVANO020F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl043ZALVANO020F020.TabIndex = 14
        Me.lbl043ZALVANO020F020.Text = "～"
        '
        'chk029ZALVANO020F020
        '
        Me.chk029ZALVANO020F020.Comment = "病歴番号"
        Me.chk029ZALVANO020F020.LinkControls = New String() {"msk030ZALVANO020F020"}
        Me.chk029ZALVANO020F020.Location = New System.Drawing.Point(13, 12)
        Me.chk029ZALVANO020F020.Name = "chk029ZALVANO020F020"
        Me.chk029ZALVANO020F020.Size = New System.Drawing.Size(95, 20)
        Me.chk029ZALVANO020F020.TabIndex = 0
        Me.chk029ZALVANO020F020.Text = "病歴番号"
        Me.chk029ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk031ZALVANO020F020
        '
        Me.chk031ZALVANO020F020.Comment = "病棟"
        Me.chk031ZALVANO020F020.LinkControls = New String() {"cmb032ZALVANO020F020"}
        Me.chk031ZALVANO020F020.Location = New System.Drawing.Point(13, 40)
        Me.chk031ZALVANO020F020.Name = "chk031ZALVANO020F020"
        Me.chk031ZALVANO020F020.Size = New System.Drawing.Size(95, 20)
        Me.chk031ZALVANO020F020.TabIndex = 2
        Me.chk031ZALVANO020F020.Text = "病棟"
        Me.chk031ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'tpg045ZALVANO020F020
        '
        Me.tpg045ZALVANO020F020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg045ZALVANO020F020.Controls.Add(Me.btn055ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.msk047ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.chk051ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.cmb052ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.chk054ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.cmb056ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.cmb049ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.chk058ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.dte059ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.dte061ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.lbl053ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.lbl057ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.lbl050ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.lbl060ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.chk046ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Controls.Add(Me.chk048ZALVANO020F020)
        Me.tpg045ZALVANO020F020.Location = New System.Drawing.Point(4, 24)
        Me.tpg045ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.tpg045ZALVANO020F020.Name = "tpg045ZALVANO020F020"
        Me.tpg045ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.tpg045ZALVANO020F020.Size = New System.Drawing.Size(866, 183)
        Me.tpg045ZALVANO020F020.TabIndex = 48
        Me.tpg045ZALVANO020F020.Text = "科歴情報"
        '
        'btn055ZALVANO020F020
        '
        Me.btn055ZALVANO020F020.Location = New System.Drawing.Point(441, 39)
        Me.btn055ZALVANO020F020.Name = "btn055ZALVANO020F020"
        Me.btn055ZALVANO020F020.Size = New System.Drawing.Size(86, 23)
        Me.btn055ZALVANO020F020.TabIndex = 9
        Me.btn055ZALVANO020F020.TabStop = False
        Me.btn055ZALVANO020F020.Text = "代表医師"
        Me.btn055ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'msk047ZALVANO020F020
        '
        Me.msk047ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk047ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk047ZALVANO020F020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk047ZALVANO020F020.Location = New System.Drawing.Point(129, 11)
        Me.msk047ZALVANO020F020.Mask = "CCCCCCCCCC"
        Me.msk047ZALVANO020F020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.BYOREKI
        Me.msk047ZALVANO020F020.Name = "msk047ZALVANO020F020"
        Me.msk047ZALVANO020F020.Size = New System.Drawing.Size(87, 22)
        Me.msk047ZALVANO020F020.TabIndex = 1
        '
        'chk051ZALVANO020F020
        '
        Me.chk051ZALVANO020F020.Comment = "診療科"
        Me.chk051ZALVANO020F020.LinkControls = New String() {"cmb052ZALVANO020F020"}
        Me.chk051ZALVANO020F020.Location = New System.Drawing.Point(425, 12)
        Me.chk051ZALVANO020F020.Name = "chk051ZALVANO020F020"
        Me.chk051ZALVANO020F020.Size = New System.Drawing.Size(95, 20)
        Me.chk051ZALVANO020F020.TabIndex = 5
        Me.chk051ZALVANO020F020.Text = "診療科"
        Me.chk051ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'cmb052ZALVANO020F020
        '
        Me.cmb052ZALVANO020F020.ColWidths = New String() {"3", "32"}
        Me.cmb052ZALVANO020F020.DisplayMember = "DEPT_CD"
        Me.cmb052ZALVANO020F020.DisplayMemberEx = "DEPT_NM"
        Me.cmb052ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb052ZALVANO020F020.DropDownWidth = 190
        Me.cmb052ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb052ZALVANO020F020.FormattingEnabled = True
        Me.cmb052ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb052ZALVANO020F020.LinkControl = "lbl053ZALVANO020F020"
        Me.cmb052ZALVANO020F020.Location = New System.Drawing.Point(539, 11)
        Me.cmb052ZALVANO020F020.Name = "cmb052ZALVANO020F020"
        Me.cmb052ZALVANO020F020.Size = New System.Drawing.Size(57, 23)
        Me.cmb052ZALVANO020F020.TabIndex = 6
        Me.cmb052ZALVANO020F020.ValueMember = "DEPT_CD"
        '
        'chk054ZALVANO020F020
        '
        Me.chk054ZALVANO020F020.Comment = "代表医師"
        Me.chk054ZALVANO020F020.LinkControls = New String() {"cmb056ZALVANO020F020", "btn055ZALVANO020F020"}
        Me.chk054ZALVANO020F020.Location = New System.Drawing.Point(425, 40)
        Me.chk054ZALVANO020F020.Name = "chk054ZALVANO020F020"
        Me.chk054ZALVANO020F020.Size = New System.Drawing.Size(15, 20)
        Me.chk054ZALVANO020F020.TabIndex = 8
        Me.chk054ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'cmb056ZALVANO020F020
        '
        Me.cmb056ZALVANO020F020.ColWidths = New String() {"8", "40"}
        Me.cmb056ZALVANO020F020.DisplayMember = "STAFF_CD"
        Me.cmb056ZALVANO020F020.DisplayMemberEx = "STAFF_NM"
        Me.cmb056ZALVANO020F020.DoctorFlg = True
        Me.cmb056ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb056ZALVANO020F020.DropDownWidth = 291
        Me.cmb056ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb056ZALVANO020F020.FormattingEnabled = True
        Me.cmb056ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb056ZALVANO020F020.LinkControl = "lbl057ZALVANO020F020"
        Me.cmb056ZALVANO020F020.Location = New System.Drawing.Point(539, 39)
        Me.cmb056ZALVANO020F020.Name = "cmb056ZALVANO020F020"
        Me.cmb056ZALVANO020F020.Size = New System.Drawing.Size(92, 23)
        Me.cmb056ZALVANO020F020.StaffCombo = True
        Me.cmb056ZALVANO020F020.TabIndex = 10
        Me.cmb056ZALVANO020F020.ValueMember = "STAFF_CD"
        '
        'cmb049ZALVANO020F020
        '
        Me.cmb049ZALVANO020F020.ColWidths = New String() {"3", "32"}
        Me.cmb049ZALVANO020F020.DisplayMember = "WARD_CD"
        Me.cmb049ZALVANO020F020.DisplayMemberEx = "WARD_NM"
        Me.cmb049ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb049ZALVANO020F020.DropDownWidth = 190
        Me.cmb049ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb049ZALVANO020F020.FormattingEnabled = True
        Me.cmb049ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb049ZALVANO020F020.LinkControl = "lbl050ZALVANO020F020"
        Me.cmb049ZALVANO020F020.Location = New System.Drawing.Point(129, 39)
        Me.cmb049ZALVANO020F020.Name = "cmb049ZALVANO020F020"
        Me.cmb049ZALVANO020F020.Size = New System.Drawing.Size(57, 23)
        Me.cmb049ZALVANO020F020.TabIndex = 3
        Me.cmb049ZALVANO020F020.ValueMember = "WARD_CD"
        '
        'chk058ZALVANO020F020
        '
        Me.chk058ZALVANO020F020.Comment = "終了日"
        Me.chk058ZALVANO020F020.LinkControls = New String() {"dte059ZALVANO020F020", "dte061ZALVANO020F020"}
        Me.chk058ZALVANO020F020.Location = New System.Drawing.Point(425, 69)
        Me.chk058ZALVANO020F020.Name = "chk058ZALVANO020F020"
        Me.chk058ZALVANO020F020.Size = New System.Drawing.Size(95, 20)
        Me.chk058ZALVANO020F020.TabIndex = 12
        Me.chk058ZALVANO020F020.Text = "終了日"
        Me.chk058ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'dte059ZALVANO020F020
        '
        Me.dte059ZALVANO020F020.AutoSize = True
        Me.dte059ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte059ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte059ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte059ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte059ZALVANO020F020.Location = New System.Drawing.Point(539, 67)
        Me.dte059ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte059ZALVANO020F020.Name = "dte059ZALVANO020F020"
        Me.dte059ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte059ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte059ZALVANO020F020.TabIndex = 13
        Me.dte059ZALVANO020F020.ToDateLinkControl = "dte061ZALVANO020F020"
        '
        'dte061ZALVANO020F020
        '
        Me.dte061ZALVANO020F020.AutoSize = True
        Me.dte061ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte061ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte061ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte061ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte061ZALVANO020F020.Location = New System.Drawing.Point(674, 67)
        Me.dte061ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte061ZALVANO020F020.Name = "dte061ZALVANO020F020"
        Me.dte061ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte061ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte061ZALVANO020F020.TabIndex = 15
        '
        'lbl053ZALVANO020F020
        '
        Me.lbl053ZALVANO020F020.AutoEllipsis = True
        Me.lbl053ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl053ZALVANO020F020.Location = New System.Drawing.Point(598, 12)
        Me.lbl053ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl053ZALVANO020F020.Name = "lbl053ZALVANO020F020"
        Me.lbl053ZALVANO020F020.Size = New System.Drawing.Size(133, 20)
        Me.lbl053ZALVANO020F020.TabIndex = 7
        Me.lbl053ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl057ZALVANO020F020
        '
        Me.lbl057ZALVANO020F020.AutoEllipsis = True
        Me.lbl057ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl057ZALVANO020F020.Location = New System.Drawing.Point(633, 40)
        Me.lbl057ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl057ZALVANO020F020.Name = "lbl057ZALVANO020F020"
        Me.lbl057ZALVANO020F020.Size = New System.Drawing.Size(199, 20)
        Me.lbl057ZALVANO020F020.TabIndex = 11
        Me.lbl057ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl050ZALVANO020F020
        '
        Me.lbl050ZALVANO020F020.AutoEllipsis = True
        Me.lbl050ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl050ZALVANO020F020.Location = New System.Drawing.Point(188, 40)
        Me.lbl050ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl050ZALVANO020F020.Name = "lbl050ZALVANO020F020"
        Me.lbl050ZALVANO020F020.Size = New System.Drawing.Size(133, 20)
        Me.lbl050ZALVANO020F020.TabIndex = 4
        Me.lbl050ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl060ZALVANO020F020
        '
        Me.lbl060ZALVANO020F020.Location = New System.Drawing.Point(651, 71)
        Me.lbl060ZALVANO020F020.Name = "lbl060ZALVANO020F020"
        Me.lbl060ZALVANO020F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl060ZALVANO020F020.TabIndex = 14
        Me.lbl060ZALVANO020F020.Text = "～"
        '
        'chk046ZALVANO020F020
        '
        Me.chk046ZALVANO020F020.Comment = "病歴番号"
        Me.chk046ZALVANO020F020.LinkControls = New String() {"msk047ZALVANO020F020"}
        Me.chk046ZALVANO020F020.Location = New System.Drawing.Point(13, 12)
        Me.chk046ZALVANO020F020.Name = "chk046ZALVANO020F020"
        Me.chk046ZALVANO020F020.Size = New System.Drawing.Size(95, 20)
        Me.chk046ZALVANO020F020.TabIndex = 0
        Me.chk046ZALVANO020F020.Text = "病歴番号"
        Me.chk046ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk048ZALVANO020F020
        '
        Me.chk048ZALVANO020F020.Comment = "病棟"
        Me.chk048ZALVANO020F020.LinkControls = New String() {"cmb049ZALVANO020F020"}
        Me.chk048ZALVANO020F020.Location = New System.Drawing.Point(13, 40)
        Me.chk048ZALVANO020F020.Name = "chk048ZALVANO020F020"
        Me.chk048ZALVANO020F020.Size = New System.Drawing.Size(95, 20)
        Me.chk048ZALVANO020F020.TabIndex = 2
        Me.chk048ZALVANO020F020.Text = "病棟"
        Me.chk048ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'tpg062ZALVANO020F020
        '
        Me.tpg062ZALVANO020F020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg062ZALVANO020F020.Controls.Add(Me.nud064ZALVANO020F020)
        Me.tpg062ZALVANO020F020.Controls.Add(Me.lbl063ZALVANO020F020)
        Me.tpg062ZALVANO020F020.Controls.Add(Me.lbl065ZALVANO020F020)
        Me.tpg062ZALVANO020F020.Location = New System.Drawing.Point(4, 24)
        Me.tpg062ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.tpg062ZALVANO020F020.Name = "tpg062ZALVANO020F020"
        Me.tpg062ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.tpg062ZALVANO020F020.Size = New System.Drawing.Size(866, 183)
        Me.tpg062ZALVANO020F020.TabIndex = 72
        Me.tpg062ZALVANO020F020.Text = "特殊検索"
        '
        'nud064ZALVANO020F020
        '
        Me.nud064ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud064ZALVANO020F020.Location = New System.Drawing.Point(72, 10)
        Me.nud064ZALVANO020F020.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nud064ZALVANO020F020.Name = "nud064ZALVANO020F020"
        Me.nud064ZALVANO020F020.Size = New System.Drawing.Size(45, 22)
        Me.nud064ZALVANO020F020.TabIndex = 1
        Me.nud064ZALVANO020F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud064ZALVANO020F020.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl063ZALVANO020F020
        '
        Me.lbl063ZALVANO020F020.Location = New System.Drawing.Point(31, 13)
        Me.lbl063ZALVANO020F020.Name = "lbl063ZALVANO020F020"
        Me.lbl063ZALVANO020F020.Size = New System.Drawing.Size(39, 15)
        Me.lbl063ZALVANO020F020.TabIndex = 0
        Me.lbl063ZALVANO020F020.Text = "過去"
        '
        'lbl065ZALVANO020F020
        '
        Me.lbl065ZALVANO020F020.Location = New System.Drawing.Point(119, 13)
        Me.lbl065ZALVANO020F020.Name = "lbl065ZALVANO020F020"
        Me.lbl065ZALVANO020F020.Size = New System.Drawing.Size(167, 15)
        Me.lbl065ZALVANO020F020.TabIndex = 2
        Me.lbl065ZALVANO020F020.Text = "年間、入院がない患者"
        '
        'tpg066ZALVANO020F020
        '
        Me.tpg066ZALVANO020F020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg066ZALVANO020F020.Controls.Add(Me.btn093ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.dte073ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.dte075ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.lbl074ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.cmb077ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.lbl078ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.cmb068ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.lbl069ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.msk071ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.cmb079ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.dte089ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.dte091ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.lbl090ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.cmb094ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.lbl095ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.cmb081ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.lbl082ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.cmb083ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.cmb085ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.lbl086ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.cmb087ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.chk076ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.chk072ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.chk067ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.chk070ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.chk088ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.chk092ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.chk080ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Controls.Add(Me.chk084ZALVANO020F020)
        Me.tpg066ZALVANO020F020.Location = New System.Drawing.Point(4, 24)
        Me.tpg066ZALVANO020F020.Name = "tpg066ZALVANO020F020"
        Me.tpg066ZALVANO020F020.Size = New System.Drawing.Size(866, 183)
        Me.tpg066ZALVANO020F020.TabIndex = 73
        Me.tpg066ZALVANO020F020.Text = "貸出情報"
        '
        'btn093ZALVANO020F020
        '
        Me.btn093ZALVANO020F020.Location = New System.Drawing.Point(440, 97)
        Me.btn093ZALVANO020F020.Name = "btn093ZALVANO020F020"
        Me.btn093ZALVANO020F020.Size = New System.Drawing.Size(86, 23)
        Me.btn093ZALVANO020F020.TabIndex = 26
        Me.btn093ZALVANO020F020.TabStop = False
        Me.btn093ZALVANO020F020.Text = "借用者"
        Me.btn093ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'dte073ZALVANO020F020
        '
        Me.dte073ZALVANO020F020.AutoSize = True
        Me.dte073ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte073ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte073ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte073ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte073ZALVANO020F020.Location = New System.Drawing.Point(129, 66)
        Me.dte073ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte073ZALVANO020F020.Name = "dte073ZALVANO020F020"
        Me.dte073ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte073ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte073ZALVANO020F020.TabIndex = 6
        Me.dte073ZALVANO020F020.ToDateLinkControl = "dte075ZALVANO020F020"
        '
        'dte075ZALVANO020F020
        '
        Me.dte075ZALVANO020F020.AutoSize = True
        Me.dte075ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte075ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte075ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte075ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte075ZALVANO020F020.Location = New System.Drawing.Point(265, 66)
        Me.dte075ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte075ZALVANO020F020.Name = "dte075ZALVANO020F020"
        Me.dte075ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte075ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte075ZALVANO020F020.TabIndex = 8
        '
        'lbl074ZALVANO020F020
        '
        Me.lbl074ZALVANO020F020.Location = New System.Drawing.Point(241, 70)
        Me.lbl074ZALVANO020F020.Name = "lbl074ZALVANO020F020"
        Me.lbl074ZALVANO020F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl074ZALVANO020F020.TabIndex = 7
        Me.lbl074ZALVANO020F020.Text = "～"
        '
        'cmb077ZALVANO020F020
        '
        Me.cmb077ZALVANO020F020.ColWidths = New String() {"3", "20"}
        Me.cmb077ZALVANO020F020.DisplayMember = "STAFFDIV_CD"
        Me.cmb077ZALVANO020F020.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb077ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb077ZALVANO020F020.DropDownWidth = 185
        Me.cmb077ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb077ZALVANO020F020.FormattingEnabled = True
        Me.cmb077ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb077ZALVANO020F020.LinkControl = "lbl078ZALVANO020F020"
        Me.cmb077ZALVANO020F020.Location = New System.Drawing.Point(129, 95)
        Me.cmb077ZALVANO020F020.Name = "cmb077ZALVANO020F020"
        Me.cmb077ZALVANO020F020.Size = New System.Drawing.Size(52, 23)
        Me.cmb077ZALVANO020F020.TabIndex = 10
        Me.cmb077ZALVANO020F020.ValueMember = "STAFFDIV_CD"
        '
        'lbl078ZALVANO020F020
        '
        Me.lbl078ZALVANO020F020.AutoEllipsis = True
        Me.lbl078ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl078ZALVANO020F020.Location = New System.Drawing.Point(183, 96)
        Me.lbl078ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl078ZALVANO020F020.Name = "lbl078ZALVANO020F020"
        Me.lbl078ZALVANO020F020.Size = New System.Drawing.Size(133, 20)
        Me.lbl078ZALVANO020F020.TabIndex = 11
        Me.lbl078ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb068ZALVANO020F020
        '
        Me.cmb068ZALVANO020F020.ColWidths = New String() {"2", "40"}
        Me.cmb068ZALVANO020F020.DisplayMember = "LENDITEM_CD"
        Me.cmb068ZALVANO020F020.DisplayMemberEx = "LENDITEM_NM"
        Me.cmb068ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb068ZALVANO020F020.DropDownWidth = 182
        Me.cmb068ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb068ZALVANO020F020.FormattingEnabled = True
        Me.cmb068ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb068ZALVANO020F020.LinkControl = "lbl069ZALVANO020F020"
        Me.cmb068ZALVANO020F020.Location = New System.Drawing.Point(129, 11)
        Me.cmb068ZALVANO020F020.Name = "cmb068ZALVANO020F020"
        Me.cmb068ZALVANO020F020.Size = New System.Drawing.Size(51, 23)
        Me.cmb068ZALVANO020F020.TabIndex = 1
        Me.cmb068ZALVANO020F020.ValueMember = "LENDITEM_CD"
        '
        'lbl069ZALVANO020F020
        '
        Me.lbl069ZALVANO020F020.AutoEllipsis = True
        Me.lbl069ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl069ZALVANO020F020.Location = New System.Drawing.Point(182, 12)
        Me.lbl069ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl069ZALVANO020F020.Name = "lbl069ZALVANO020F020"
        Me.lbl069ZALVANO020F020.Size = New System.Drawing.Size(131, 20)
        Me.lbl069ZALVANO020F020.TabIndex = 2
        Me.lbl069ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk071ZALVANO020F020
        '
        Me.msk071ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk071ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk071ZALVANO020F020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk071ZALVANO020F020.Location = New System.Drawing.Point(129, 39)
        Me.msk071ZALVANO020F020.Mask = "D0000-0000"
        Me.msk071ZALVANO020F020.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.ESLIP
        Me.msk071ZALVANO020F020.Name = "msk071ZALVANO020F020"
        Me.msk071ZALVANO020F020.ResetOnSpace = False
        Me.msk071ZALVANO020F020.Size = New System.Drawing.Size(87, 22)
        Me.msk071ZALVANO020F020.TabIndex = 4
        '
        'cmb079ZALVANO020F020
        '
        Me.cmb079ZALVANO020F020.ColWidths = New String() {"0", "8"}
        Me.cmb079ZALVANO020F020.DisplayMember = "NOT_NM"
        Me.cmb079ZALVANO020F020.DisplayMemberEx = ""
        Me.cmb079ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb079ZALVANO020F020.DropDownWidth = 87
        Me.cmb079ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb079ZALVANO020F020.FormattingEnabled = True
        Me.cmb079ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb079ZALVANO020F020.LinkControl = ""
        Me.cmb079ZALVANO020F020.Location = New System.Drawing.Point(319, 95)
        Me.cmb079ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.cmb079ZALVANO020F020.Name = "cmb079ZALVANO020F020"
        Me.cmb079ZALVANO020F020.Size = New System.Drawing.Size(87, 23)
        Me.cmb079ZALVANO020F020.TabIndex = 12
        Me.cmb079ZALVANO020F020.ValueMember = "NOT_CD"
        '
        'dte089ZALVANO020F020
        '
        Me.dte089ZALVANO020F020.AutoSize = True
        Me.dte089ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte089ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte089ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte089ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte089ZALVANO020F020.Location = New System.Drawing.Point(539, 67)
        Me.dte089ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte089ZALVANO020F020.Name = "dte089ZALVANO020F020"
        Me.dte089ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte089ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte089ZALVANO020F020.TabIndex = 22
        Me.dte089ZALVANO020F020.ToDateLinkControl = "dte091ZALVANO020F020"
        '
        'dte091ZALVANO020F020
        '
        Me.dte091ZALVANO020F020.AutoSize = True
        Me.dte091ZALVANO020F020.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte091ZALVANO020F020.DateValue = New Date(CType(0, Long))
        Me.dte091ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte091ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte091ZALVANO020F020.Location = New System.Drawing.Point(674, 67)
        Me.dte091ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0)
        Me.dte091ZALVANO020F020.Name = "dte091ZALVANO020F020"
        Me.dte091ZALVANO020F020.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte091ZALVANO020F020.Size = New System.Drawing.Size(115, 25)
        Me.dte091ZALVANO020F020.TabIndex = 24
        '
        'lbl090ZALVANO020F020
        '
        Me.lbl090ZALVANO020F020.Location = New System.Drawing.Point(651, 71)
        Me.lbl090ZALVANO020F020.Name = "lbl090ZALVANO020F020"
        Me.lbl090ZALVANO020F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl090ZALVANO020F020.TabIndex = 23
        Me.lbl090ZALVANO020F020.Text = "～"
        '
        'cmb094ZALVANO020F020
        '
        Me.cmb094ZALVANO020F020.ColWidths = New String() {"8", "40"}
        Me.cmb094ZALVANO020F020.DisplayMember = "STAFF_CD"
        Me.cmb094ZALVANO020F020.DisplayMemberEx = "STAFF_NM"
        Me.cmb094ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb094ZALVANO020F020.DropDownWidth = 291
        Me.cmb094ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb094ZALVANO020F020.FormattingEnabled = True
        Me.cmb094ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb094ZALVANO020F020.LinkControl = "lbl095ZALVANO020F020"
        Me.cmb094ZALVANO020F020.Location = New System.Drawing.Point(539, 98)
        Me.cmb094ZALVANO020F020.Name = "cmb094ZALVANO020F020"
        Me.cmb094ZALVANO020F020.Size = New System.Drawing.Size(92, 23)
        Me.cmb094ZALVANO020F020.StaffCombo = True
        Me.cmb094ZALVANO020F020.TabIndex = 27
        Me.cmb094ZALVANO020F020.ValueMember = "STAFF_CD"
        '
        'lbl095ZALVANO020F020
        '
        Me.lbl095ZALVANO020F020.AutoEllipsis = True
        Me.lbl095ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl095ZALVANO020F020.Location = New System.Drawing.Point(633, 99)
        Me.lbl095ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl095ZALVANO020F020.Name = "lbl095ZALVANO020F020"
        Me.lbl095ZALVANO020F020.Size = New System.Drawing.Size(199, 20)
        Me.lbl095ZALVANO020F020.TabIndex = 28
        Me.lbl095ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb081ZALVANO020F020
        '
        Me.cmb081ZALVANO020F020.ColWidths = New String() {"2", "40"}
        Me.cmb081ZALVANO020F020.DisplayMember = "LENDAIM_CD"
        Me.cmb081ZALVANO020F020.DisplayMemberEx = "LENDAIM_NM"
        Me.cmb081ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb081ZALVANO020F020.DropDownWidth = 189
        Me.cmb081ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb081ZALVANO020F020.FormattingEnabled = True
        Me.cmb081ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb081ZALVANO020F020.LinkControl = "lbl082ZALVANO020F020"
        Me.cmb081ZALVANO020F020.Location = New System.Drawing.Point(539, 11)
        Me.cmb081ZALVANO020F020.Name = "cmb081ZALVANO020F020"
        Me.cmb081ZALVANO020F020.Size = New System.Drawing.Size(52, 23)
        Me.cmb081ZALVANO020F020.TabIndex = 14
        Me.cmb081ZALVANO020F020.ValueMember = "LENDAIM_CD"
        '
        'lbl082ZALVANO020F020
        '
        Me.lbl082ZALVANO020F020.AutoEllipsis = True
        Me.lbl082ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl082ZALVANO020F020.Location = New System.Drawing.Point(593, 12)
        Me.lbl082ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl082ZALVANO020F020.Name = "lbl082ZALVANO020F020"
        Me.lbl082ZALVANO020F020.Size = New System.Drawing.Size(137, 20)
        Me.lbl082ZALVANO020F020.TabIndex = 15
        Me.lbl082ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb083ZALVANO020F020
        '
        Me.cmb083ZALVANO020F020.ColWidths = New String() {"0", "8"}
        Me.cmb083ZALVANO020F020.DisplayMember = "NOT_NM"
        Me.cmb083ZALVANO020F020.DisplayMemberEx = ""
        Me.cmb083ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb083ZALVANO020F020.DropDownWidth = 87
        Me.cmb083ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb083ZALVANO020F020.FormattingEnabled = True
        Me.cmb083ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb083ZALVANO020F020.LinkControl = ""
        Me.cmb083ZALVANO020F020.Location = New System.Drawing.Point(733, 11)
        Me.cmb083ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.cmb083ZALVANO020F020.Name = "cmb083ZALVANO020F020"
        Me.cmb083ZALVANO020F020.Size = New System.Drawing.Size(87, 23)
        Me.cmb083ZALVANO020F020.TabIndex = 16
        Me.cmb083ZALVANO020F020.ValueMember = "NOT_CD"
        '
        'cmb085ZALVANO020F020
        '
        Me.cmb085ZALVANO020F020.ColWidths = New String() {"3", "40"}
        Me.cmb085ZALVANO020F020.DisplayMember = "LCT_CD"
        Me.cmb085ZALVANO020F020.DisplayMemberEx = "LCT_NM"
        Me.cmb085ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb085ZALVANO020F020.DropDownWidth = 189
        Me.cmb085ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb085ZALVANO020F020.FormattingEnabled = True
        Me.cmb085ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb085ZALVANO020F020.LinkControl = "lbl086ZALVANO020F020"
        Me.cmb085ZALVANO020F020.Location = New System.Drawing.Point(539, 39)
        Me.cmb085ZALVANO020F020.Name = "cmb085ZALVANO020F020"
        Me.cmb085ZALVANO020F020.Size = New System.Drawing.Size(52, 23)
        Me.cmb085ZALVANO020F020.TabIndex = 18
        Me.cmb085ZALVANO020F020.ValueMember = "LCT_CD"
        '
        'lbl086ZALVANO020F020
        '
        Me.lbl086ZALVANO020F020.AutoEllipsis = True
        Me.lbl086ZALVANO020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl086ZALVANO020F020.Location = New System.Drawing.Point(593, 40)
        Me.lbl086ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl086ZALVANO020F020.Name = "lbl086ZALVANO020F020"
        Me.lbl086ZALVANO020F020.Size = New System.Drawing.Size(137, 20)
        Me.lbl086ZALVANO020F020.TabIndex = 19
        Me.lbl086ZALVANO020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb087ZALVANO020F020
        '
        Me.cmb087ZALVANO020F020.ColWidths = New String() {"0", "8"}
        Me.cmb087ZALVANO020F020.DisplayMember = "NOT_NM"
        Me.cmb087ZALVANO020F020.DisplayMemberEx = ""
        Me.cmb087ZALVANO020F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb087ZALVANO020F020.DropDownWidth = 87
        Me.cmb087ZALVANO020F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb087ZALVANO020F020.FormattingEnabled = True
        Me.cmb087ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb087ZALVANO020F020.LinkControl = ""
        Me.cmb087ZALVANO020F020.Location = New System.Drawing.Point(733, 38)
        Me.cmb087ZALVANO020F020.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.cmb087ZALVANO020F020.Name = "cmb087ZALVANO020F020"
        Me.cmb087ZALVANO020F020.Size = New System.Drawing.Size(87, 23)
        Me.cmb087ZALVANO020F020.TabIndex = 20
        Me.cmb087ZALVANO020F020.ValueMember = "NOT_CD"
        '
        'chk076ZALVANO020F020
        '
        Me.chk076ZALVANO020F020.Comment = "借用者部門"
        Me.chk076ZALVANO020F020.LinkControls = New String() {"cmb077ZALVANO020F020", "cmb079ZALVANO020F020"}
        Me.chk076ZALVANO020F020.Location = New System.Drawing.Point(13, 96)
        Me.chk076ZALVANO020F020.Name = "chk076ZALVANO020F020"
        Me.chk076ZALVANO020F020.Size = New System.Drawing.Size(110, 20)
        Me.chk076ZALVANO020F020.TabIndex = 9
        Me.chk076ZALVANO020F020.Text = "借用者部門"
        Me.chk076ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk072ZALVANO020F020
        '
        Me.chk072ZALVANO020F020.Comment = "貸出日"
        Me.chk072ZALVANO020F020.LinkControls = New String() {"dte073ZALVANO020F020", "dte075ZALVANO020F020"}
        Me.chk072ZALVANO020F020.Location = New System.Drawing.Point(13, 69)
        Me.chk072ZALVANO020F020.Name = "chk072ZALVANO020F020"
        Me.chk072ZALVANO020F020.Size = New System.Drawing.Size(110, 20)
        Me.chk072ZALVANO020F020.TabIndex = 5
        Me.chk072ZALVANO020F020.Text = "貸出日"
        Me.chk072ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk067ZALVANO020F020
        '
        Me.chk067ZALVANO020F020.Comment = "対象物"
        Me.chk067ZALVANO020F020.LinkControls = New String() {"cmb068ZALVANO020F020"}
        Me.chk067ZALVANO020F020.Location = New System.Drawing.Point(13, 12)
        Me.chk067ZALVANO020F020.Name = "chk067ZALVANO020F020"
        Me.chk067ZALVANO020F020.Size = New System.Drawing.Size(110, 20)
        Me.chk067ZALVANO020F020.TabIndex = 0
        Me.chk067ZALVANO020F020.Text = "対象物"
        Me.chk067ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk070ZALVANO020F020
        '
        Me.chk070ZALVANO020F020.Comment = "伝票番号"
        Me.chk070ZALVANO020F020.LinkControls = New String() {"msk071ZALVANO020F020"}
        Me.chk070ZALVANO020F020.Location = New System.Drawing.Point(13, 40)
        Me.chk070ZALVANO020F020.Name = "chk070ZALVANO020F020"
        Me.chk070ZALVANO020F020.Size = New System.Drawing.Size(110, 20)
        Me.chk070ZALVANO020F020.TabIndex = 3
        Me.chk070ZALVANO020F020.Text = "伝票番号"
        Me.chk070ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk088ZALVANO020F020
        '
        Me.chk088ZALVANO020F020.Comment = "返却予定日"
        Me.chk088ZALVANO020F020.LinkControls = New String() {"dte089ZALVANO020F020", "dte091ZALVANO020F020"}
        Me.chk088ZALVANO020F020.Location = New System.Drawing.Point(425, 69)
        Me.chk088ZALVANO020F020.Name = "chk088ZALVANO020F020"
        Me.chk088ZALVANO020F020.Size = New System.Drawing.Size(110, 20)
        Me.chk088ZALVANO020F020.TabIndex = 21
        Me.chk088ZALVANO020F020.Text = "返却予定日"
        Me.chk088ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk092ZALVANO020F020
        '
        Me.chk092ZALVANO020F020.Comment = "借用者氏名"
        Me.chk092ZALVANO020F020.LinkControls = New String() {"cmb094ZALVANO020F020", "btn093ZALVANO020F020"}
        Me.chk092ZALVANO020F020.Location = New System.Drawing.Point(425, 98)
        Me.chk092ZALVANO020F020.Name = "chk092ZALVANO020F020"
        Me.chk092ZALVANO020F020.Size = New System.Drawing.Size(15, 20)
        Me.chk092ZALVANO020F020.TabIndex = 25
        Me.chk092ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk080ZALVANO020F020
        '
        Me.chk080ZALVANO020F020.Comment = "貸出目的"
        Me.chk080ZALVANO020F020.LinkControls = New String() {"cmb081ZALVANO020F020", "cmb083ZALVANO020F020"}
        Me.chk080ZALVANO020F020.Location = New System.Drawing.Point(425, 12)
        Me.chk080ZALVANO020F020.Name = "chk080ZALVANO020F020"
        Me.chk080ZALVANO020F020.Size = New System.Drawing.Size(110, 20)
        Me.chk080ZALVANO020F020.TabIndex = 13
        Me.chk080ZALVANO020F020.Text = "貸出目的"
        Me.chk080ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'chk084ZALVANO020F020
        '
        Me.chk084ZALVANO020F020.Comment = "貸出場所"
        Me.chk084ZALVANO020F020.LinkControls = New String() {"cmb085ZALVANO020F020", "cmb087ZALVANO020F020"}
        Me.chk084ZALVANO020F020.Location = New System.Drawing.Point(425, 40)
        Me.chk084ZALVANO020F020.Name = "chk084ZALVANO020F020"
        Me.chk084ZALVANO020F020.Size = New System.Drawing.Size(110, 20)
        Me.chk084ZALVANO020F020.TabIndex = 17
        Me.chk084ZALVANO020F020.Text = "貸出場所"
        Me.chk084ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'lbl001ZALVANO020F020
        '
        Me.lbl001ZALVANO020F020.Location = New System.Drawing.Point(16, 61)
        Me.lbl001ZALVANO020F020.Name = "lbl001ZALVANO020F020"
        Me.lbl001ZALVANO020F020.Size = New System.Drawing.Size(479, 15)
        Me.lbl001ZALVANO020F020.TabIndex = 0
        Me.lbl001ZALVANO020F020.Text = C_RECIPT
        '
        'chk003ZALVANO020F020
        '
        Me.chk003ZALVANO020F020.Comment = "対象物"
        Me.chk003ZALVANO020F020.LinkControls = New String() {"nud004ZALVANO020F020"}
        Me.chk003ZALVANO020F020.Location = New System.Drawing.Point(3, 4)
        Me.chk003ZALVANO020F020.Name = "chk003ZALVANO020F020"
        Me.chk003ZALVANO020F020.Size = New System.Drawing.Size(94, 20)
        Me.chk003ZALVANO020F020.TabIndex = 0
        Me.chk003ZALVANO020F020.Text = "予定日を"
        Me.chk003ZALVANO020F020.UseVisualStyleBackColor = True
        '
        'lbl005ZALVANO020F020
        '
        Me.lbl005ZALVANO020F020.Location = New System.Drawing.Point(148, 5)
        Me.lbl005ZALVANO020F020.Name = "lbl005ZALVANO020F020"
        Me.lbl005ZALVANO020F020.Size = New System.Drawing.Size(167, 15)
        Me.lbl005ZALVANO020F020.TabIndex = 2
        Me.lbl005ZALVANO020F020.Text = "日以上過ぎているもの"
        '
        'pnl002ZALVANO020F020
        '
        Me.pnl002ZALVANO020F020.Controls.Add(Me.nud004ZALVANO020F020)
        Me.pnl002ZALVANO020F020.Controls.Add(Me.lbl005ZALVANO020F020)
        Me.pnl002ZALVANO020F020.Controls.Add(Me.chk003ZALVANO020F020)
        Me.pnl002ZALVANO020F020.Location = New System.Drawing.Point(13, 56)
        Me.pnl002ZALVANO020F020.Name = "pnl002ZALVANO020F020"
        Me.pnl002ZALVANO020F020.Size = New System.Drawing.Size(329, 26)
        Me.pnl002ZALVANO020F020.TabIndex = 1
        '
        'nud004ZALVANO020F020
        '
        Me.nud004ZALVANO020F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud004ZALVANO020F020.Location = New System.Drawing.Point(97, 2)
        Me.nud004ZALVANO020F020.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud004ZALVANO020F020.Name = "nud004ZALVANO020F020"
        Me.nud004ZALVANO020F020.Size = New System.Drawing.Size(50, 22)
        Me.nud004ZALVANO020F020.TabIndex = 1
        Me.nud004ZALVANO020F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud004ZALVANO020F020.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'ZALVANO020F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 321)
        Me.Controls.Add(Me.tab006ZALVANO020F020)
        Me.Controls.Add(Me.lbl001ZALVANO020F020)
        Me.Controls.Add(Me.pnl002ZALVANO020F020)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "ZALVANO020F020"
        Me.Text = "検索"
        Me.Title = "検 索"
        Me.Controls.SetChildIndex(Me.pnl002ZALVANO020F020, 0)
        Me.Controls.SetChildIndex(Me.lbl001ZALVANO020F020, 0)
        Me.Controls.SetChildIndex(Me.tab006ZALVANO020F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001ZALVANO000F010, 0)
        Me.pnl001ZALVANO000F010.ResumeLayout(False)
        Me.pnl001ZALVANO000F010.PerformLayout()
        Me.tab006ZALVANO020F020.ResumeLayout(False)
        Me.tpg007ZALVANO020F020.ResumeLayout(False)
        Me.tpg007ZALVANO020F020.PerformLayout()
        Me.tpg028ZALVANO020F020.ResumeLayout(False)
        Me.tpg028ZALVANO020F020.PerformLayout()
        Me.tpg045ZALVANO020F020.ResumeLayout(False)
        Me.tpg045ZALVANO020F020.PerformLayout()
        Me.tpg062ZALVANO020F020.ResumeLayout(False)
        CType(Me.nud064ZALVANO020F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg066ZALVANO020F020.ResumeLayout(False)
        Me.tpg066ZALVANO020F020.PerformLayout()
        Me.pnl002ZALVANO020F020.ResumeLayout(False)
        CType(Me.nud004ZALVANO020F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
