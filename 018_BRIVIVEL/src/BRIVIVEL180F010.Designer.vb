Partial Class BRIVIVEL180F010
    Inherits BRIVIVEL.BRIVIVEL000F030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl001BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl007BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl014BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl004BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl026BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl023BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl020BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl017BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl044BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl038BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl025BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl022BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl019BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl050BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl047BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl029BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl065BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl073BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl071BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl063BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl061BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl057BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl054BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl099BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl098BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl096BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl092BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl102BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl086BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl083BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl079BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl094BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl089BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl112BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl110BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl028BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.cmb002BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl003BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.cmb005BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl006BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.cmb008BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl009BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.btn010BRIVIVEL180F010 = New TELREMEX.BT_Button()
        Me.msk011BRIVIVEL180F010 = New TELREMEX.BT_Mask()
        Me.lbl012BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.num027BRIVIVEL180F010 = New TELREMEX.BT_Number()
        Me.num024BRIVIVEL180F010 = New TELREMEX.BT_Number()
        Me.num021BRIVIVEL180F010 = New TELREMEX.BT_Number()
        Me.num018BRIVIVEL180F010 = New TELREMEX.BT_Number()
        Me.cmb015BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl016BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.cmb030BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl031BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.num049BRIVIVEL180F010 = New TELREMEX.BT_Number()
        Me.num046BRIVIVEL180F010 = New TELREMEX.BT_Number()
        Me.num043BRIVIVEL180F010 = New TELREMEX.BT_Number()
        Me.num037BRIVIVEL180F010 = New TELREMEX.BT_Number()
        Me.cmb040BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl041BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.cmb034BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl035BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl048BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl045BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl042BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl039BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl036BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl033BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.cmb055BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl056BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.cmb058BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl059BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.txt060BRIVIVEL180F010 = New TELREMEX.BT_TextBox()
        Me.grp062BRIVIVEL180F010 = New System.Windows.Forms.GroupBox()
        Me.btn069BRIVIVEL180F010 = New TELREMEX.BT_Button()
        Me.cmb066BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl067BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.txt064BRIVIVEL180F010 = New TELREMEX.BT_TextBox()
        Me.txt074BRIVIVEL180F010 = New TELREMEX.BT_TextBox()
        Me.txt072BRIVIVEL180F010 = New TELREMEX.BT_TextBox()
        Me.msk070BRIVIVEL180F010 = New TELREMEX.BT_Mask()
        Me.btn068BRIVIVEL180F010 = New System.Windows.Forms.Button()
        Me.grp075BRIVIVEL180F010 = New System.Windows.Forms.GroupBox()
        Me.txt103BRIVIVEL180F010 = New TELREMEX.BT_TextBox()
        Me.cmb090BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl091BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl114XSY180F010 = New System.Windows.Forms.Label()
        Me.btn078BRIVIVEL180F010 = New System.Windows.Forms.Button()
        Me.btn077BRIVIVEL180F010 = New System.Windows.Forms.Button()
        Me.cmb100BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl101BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.cmb087BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl088BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.msk085BRIVIVEL180F010 = New TELREMEX.BT_Mask()
        Me.dte084BRIVIVEL180F010 = New TELREMEX.BT_Date()
        Me.lbl097BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl095BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl093BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl113BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.txt111BRIVIVEL180F010 = New TELREMEX.BT_TextBox()
        Me.cmb108BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.txt109BRIVIVEL180F010 = New TELREMEX.BT_TextBox()
        Me.cmb105BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.txt106BRIVIVEL180F010 = New TELREMEX.BT_TextBox()
        Me.btn107BRIVIVEL180F010 = New TELREMEX.BT_Button()
        Me.btn104BRIVIVEL180F010 = New TELREMEX.BT_Button()
        Me.cmb080BRIVIVEL180F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl081BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.lbl076BRIVIVEL180F010 = New System.Windows.Forms.Label()
        Me.txt082BRIVIVEL180F010 = New TELREMEX.BT_TextBox()
        Me.grp013BRIVIVEL180F010 = New System.Windows.Forms.GroupBox()
        Me.pnl032BRIVIVEL180F010 = New System.Windows.Forms.GroupBox()
        Me.pnl001BRIVIVEL000F030.SuspendLayout()
        Me.grp007BRIVIVEL000F030.SuspendLayout()
        Me.grp062BRIVIVEL180F010.SuspendLayout()
        Me.grp075BRIVIVEL180F010.SuspendLayout()
        Me.grp013BRIVIVEL180F010.SuspendLayout()
        Me.pnl032BRIVIVEL180F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001BRIVIVEL000F030
        '
        Me.pnl001BRIVIVEL000F030.Size = New System.Drawing.Size(887, 55)
        '
        'btn006BRIVIVEL000F030
        '
        Me.btn006BRIVIVEL000F030.Location = New System.Drawing.Point(793, 7)
        '
        'btn005BRIVIVEL000F030
        '
        Me.btn005BRIVIVEL000F030.Location = New System.Drawing.Point(702, 7)
        '
        'grp007BRIVIVEL000F030
        '
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.msk011BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.btn010BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.cmb005BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl006BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.cmb002BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl003BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl004BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl001BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl029BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl012BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.cmb008BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl009BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl007BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.txt060BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl054BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.cmb055BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl059BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.cmb058BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl056BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl031BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.cmb030BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl057BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl061BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.grp062BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.grp013BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.pnl032BRIVIVEL180F010)
        Me.grp007BRIVIVEL000F030.Location = New System.Drawing.Point(4, 49)
        Me.grp007BRIVIVEL000F030.Size = New System.Drawing.Size(881, 421)
        Me.grp007BRIVIVEL000F030.TabIndex = 1
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.txt047BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl046BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl044BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl045BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.cmb043BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl031BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.btn044BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl042BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl041BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.dte032BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.dte034BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl038BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl040BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl037BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl039BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.pnl032BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.grp013BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.grp062BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl061BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl057BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.cmb030BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.dte030BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl031BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl056BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.cmb058BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl059BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.cmb055BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl054BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.txt060BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl007BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl009BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.cmb008BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl012BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl029BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl001BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl004BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl003BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.cmb002BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl006BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.cmb005BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.btn010BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.msk011BRIVIVEL180F010, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl035BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl036BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl029BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl033BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.txt028BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl008BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl010BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl016BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl022BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl024BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.cmb023BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl027BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.dte026BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl025BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.txt011BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.txt017BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl012BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.txt013BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.txt019BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.lbl014BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.txt015BRIVIVEL000F030, 0)
        Me.grp007BRIVIVEL000F030.Controls.SetChildIndex(Me.txt021BRIVIVEL000F030, 0)
        '
        'txt021BRIVIVEL000F030
        '
        Me.txt021BRIVIVEL000F030.Location = New System.Drawing.Point(642, 56)
        Me.txt021BRIVIVEL000F030.TabIndex = 24
        '
        'txt015BRIVIVEL000F030
        '
        Me.txt015BRIVIVEL000F030.Location = New System.Drawing.Point(642, 33)
        Me.txt015BRIVIVEL000F030.TabIndex = 23
        '
        'lbl014BRIVIVEL000F030
        '
        Me.lbl014BRIVIVEL000F030.Location = New System.Drawing.Point(642, 15)
        '
        'txt019BRIVIVEL000F030
        '
        Me.txt019BRIVIVEL000F030.Location = New System.Drawing.Point(408, 56)
        Me.txt019BRIVIVEL000F030.TabIndex = 22
        '
        'txt013BRIVIVEL000F030
        '
        Me.txt013BRIVIVEL000F030.Location = New System.Drawing.Point(408, 33)
        Me.txt013BRIVIVEL000F030.TabIndex = 21
        '
        'lbl012BRIVIVEL000F030
        '
        Me.lbl012BRIVIVEL000F030.Location = New System.Drawing.Point(411, 15)
        '
        'lbl040BRIVIVEL000F030
        '
        Me.lbl040BRIVIVEL000F030.Location = New System.Drawing.Point(779, 396)
        '
        'lbl038BRIVIVEL000F030
        '
        Me.lbl038BRIVIVEL000F030.Location = New System.Drawing.Point(577, 396)
        '
        'dte030BRIVIVEL000F030
        '
        Me.dte030BRIVIVEL000F030.Location = New System.Drawing.Point(758, 180)
        Me.dte030BRIVIVEL000F030.TabIndex = 17
        '
        'dte034BRIVIVEL000F030
        '
        Me.dte034BRIVIVEL000F030.Location = New System.Drawing.Point(758, 275)
        Me.dte034BRIVIVEL000F030.TabIndex = 20
        '
        'dte032BRIVIVEL000F030
        '
        Me.dte032BRIVIVEL000F030.Location = New System.Drawing.Point(758, 204)
        Me.dte032BRIVIVEL000F030.TabIndex = 18
        '
        'lbl036BRIVIVEL000F030
        '
        Me.lbl036BRIVIVEL000F030.Location = New System.Drawing.Point(386, 396)
        Me.lbl036BRIVIVEL000F030.Size = New System.Drawing.Size(88, 21)
        '
        'lbl039BRIVIVEL000F030
        '
        Me.lbl039BRIVIVEL000F030.Location = New System.Drawing.Point(690, 399)
        '
        'lbl037BRIVIVEL000F030
        '
        Me.lbl037BRIVIVEL000F030.Location = New System.Drawing.Point(487, 399)
        '
        'lbl029BRIVIVEL000F030
        '
        Me.lbl029BRIVIVEL000F030.Location = New System.Drawing.Point(671, 185)
        '
        'txt028BRIVIVEL000F030
        '
        Me.txt028BRIVIVEL000F030.Location = New System.Drawing.Point(97, 204)
        Me.txt028BRIVIVEL000F030.Size = New System.Drawing.Size(568, 70)
        Me.txt028BRIVIVEL000F030.TabIndex = 12
        '
        'txt017BRIVIVEL000F030
        '
        Me.txt017BRIVIVEL000F030.Location = New System.Drawing.Point(97, 56)
        '
        'txt011BRIVIVEL000F030
        '
        Me.txt011BRIVIVEL000F030.Location = New System.Drawing.Point(97, 33)
        '
        'lbl033BRIVIVEL000F030
        '
        Me.lbl033BRIVIVEL000F030.Location = New System.Drawing.Point(671, 279)
        '
        'lbl031BRIVIVEL000F030
        '
        Me.lbl031BRIVIVEL000F030.Location = New System.Drawing.Point(671, 209)
        '
        'lbl025BRIVIVEL000F030
        '
        Me.lbl025BRIVIVEL000F030.Location = New System.Drawing.Point(7, 109)
        '
        'dte026BRIVIVEL000F030
        '
        Me.dte026BRIVIVEL000F030.Location = New System.Drawing.Point(97, 105)
        '
        'lbl027BRIVIVEL000F030
        '
        Me.lbl027BRIVIVEL000F030.Location = New System.Drawing.Point(7, 206)
        '
        'cmb023BRIVIVEL000F030
        '
        Me.cmb023BRIVIVEL000F030.Location = New System.Drawing.Point(97, 80)
        '
        'lbl024BRIVIVEL000F030
        '
        Me.lbl024BRIVIVEL000F030.Location = New System.Drawing.Point(149, 81)
        '
        'lbl022BRIVIVEL000F030
        '
        Me.lbl022BRIVIVEL000F030.Location = New System.Drawing.Point(7, 84)
        '
        'lbl016BRIVIVEL000F030
        '
        Me.lbl016BRIVIVEL000F030.Location = New System.Drawing.Point(7, 59)
        '
        'lbl010BRIVIVEL000F030
        '
        Me.lbl010BRIVIVEL000F030.Location = New System.Drawing.Point(7, 36)
        '
        'lbl035BRIVIVEL000F030
        '
        Me.lbl035BRIVIVEL000F030.Location = New System.Drawing.Point(297, 400)
        '
        'lbl008BRIVIVEL000F030
        '
        Me.lbl008BRIVIVEL000F030.Location = New System.Drawing.Point(7, 14)
        '
        'btn004BRIVIVEL000F030
        '
        Me.btn004BRIVIVEL000F030.Location = New System.Drawing.Point(611, 7)
        '
        'lbl042BRIVIVEL000F030
        '
        Me.lbl042BRIVIVEL000F030.Location = New System.Drawing.Point(757, 252)
        '
        'lbl041BRIVIVEL000F030
        '
        Me.lbl041BRIVIVEL000F030.Location = New System.Drawing.Point(671, 230)
        '
        'btn044BRIVIVEL000F030
        '
        Me.btn044BRIVIVEL000F030.Location = New System.Drawing.Point(669, 252)
        '
        'cmb043BRIVIVEL000F030
        '
        Me.cmb043BRIVIVEL000F030.Location = New System.Drawing.Point(759, 227)
        '
        'txt047BRIVIVEL000F030
        '
        Me.txt047BRIVIVEL000F030.Location = New System.Drawing.Point(96, 10)
        '
        'lbl001BRIVIVEL180F010
        '
        Me.lbl001BRIVIVEL180F010.Location = New System.Drawing.Point(7, 133)
        Me.lbl001BRIVIVEL180F010.Name = "lbl001BRIVIVEL180F010"
        Me.lbl001BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl001BRIVIVEL180F010.TabIndex = 0
        Me.lbl001BRIVIVEL180F010.Text = " 血液型"
        Me.lbl001BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl007BRIVIVEL180F010
        '
        Me.lbl007BRIVIVEL180F010.Location = New System.Drawing.Point(7, 158)
        Me.lbl007BRIVIVEL180F010.Name = "lbl007BRIVIVEL180F010"
        Me.lbl007BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl007BRIVIVEL180F010.TabIndex = 0
        Me.lbl007BRIVIVEL180F010.Text = " 輸血歴"
        Me.lbl007BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl014BRIVIVEL180F010
        '
        Me.lbl014BRIVIVEL180F010.Location = New System.Drawing.Point(7, 12)
        Me.lbl014BRIVIVEL180F010.Name = "lbl014BRIVIVEL180F010"
        Me.lbl014BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl014BRIVIVEL180F010.TabIndex = 0
        Me.lbl014BRIVIVEL180F010.Text = "喫煙"
        Me.lbl014BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004BRIVIVEL180F010
        '
        Me.lbl004BRIVIVEL180F010.Location = New System.Drawing.Point(189, 133)
        Me.lbl004BRIVIVEL180F010.Name = "lbl004BRIVIVEL180F010"
        Me.lbl004BRIVIVEL180F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl004BRIVIVEL180F010.TabIndex = 0
        Me.lbl004BRIVIVEL180F010.Text = "Ｒｈ"
        Me.lbl004BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl026BRIVIVEL180F010
        '
        Me.lbl026BRIVIVEL180F010.Location = New System.Drawing.Point(367, 36)
        Me.lbl026BRIVIVEL180F010.Name = "lbl026BRIVIVEL180F010"
        Me.lbl026BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl026BRIVIVEL180F010.TabIndex = 0
        Me.lbl026BRIVIVEL180F010.Text = "　　年数"
        Me.lbl026BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl023BRIVIVEL180F010
        '
        Me.lbl023BRIVIVEL180F010.Location = New System.Drawing.Point(367, 12)
        Me.lbl023BRIVIVEL180F010.Name = "lbl023BRIVIVEL180F010"
        Me.lbl023BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl023BRIVIVEL180F010.TabIndex = 0
        Me.lbl023BRIVIVEL180F010.Text = "喫煙本数"
        Me.lbl023BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl020BRIVIVEL180F010
        '
        Me.lbl020BRIVIVEL180F010.Location = New System.Drawing.Point(170, 36)
        Me.lbl020BRIVIVEL180F010.Name = "lbl020BRIVIVEL180F010"
        Me.lbl020BRIVIVEL180F010.Size = New System.Drawing.Size(104, 15)
        Me.lbl020BRIVIVEL180F010.TabIndex = 0
        Me.lbl020BRIVIVEL180F010.Text = "  やめた年齢"
        Me.lbl020BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl017BRIVIVEL180F010
        '
        Me.lbl017BRIVIVEL180F010.Location = New System.Drawing.Point(170, 13)
        Me.lbl017BRIVIVEL180F010.Name = "lbl017BRIVIVEL180F010"
        Me.lbl017BRIVIVEL180F010.Size = New System.Drawing.Size(104, 15)
        Me.lbl017BRIVIVEL180F010.TabIndex = 0
        Me.lbl017BRIVIVEL180F010.Text = "吸い始め年齢"
        Me.lbl017BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl044BRIVIVEL180F010
        '
        Me.lbl044BRIVIVEL180F010.Location = New System.Drawing.Point(309, 36)
        Me.lbl044BRIVIVEL180F010.Name = "lbl044BRIVIVEL180F010"
        Me.lbl044BRIVIVEL180F010.Size = New System.Drawing.Size(21, 15)
        Me.lbl044BRIVIVEL180F010.TabIndex = 0
        Me.lbl044BRIVIVEL180F010.Text = "回"
        Me.lbl044BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl038BRIVIVEL180F010
        '
        Me.lbl038BRIVIVEL180F010.Location = New System.Drawing.Point(116, 37)
        Me.lbl038BRIVIVEL180F010.Name = "lbl038BRIVIVEL180F010"
        Me.lbl038BRIVIVEL180F010.Size = New System.Drawing.Size(21, 15)
        Me.lbl038BRIVIVEL180F010.TabIndex = 0
        Me.lbl038BRIVIVEL180F010.Text = "回"
        Me.lbl038BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl025BRIVIVEL180F010
        '
        Me.lbl025BRIVIVEL180F010.Location = New System.Drawing.Point(482, 12)
        Me.lbl025BRIVIVEL180F010.Name = "lbl025BRIVIVEL180F010"
        Me.lbl025BRIVIVEL180F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl025BRIVIVEL180F010.TabIndex = 0
        Me.lbl025BRIVIVEL180F010.Text = "本／日"
        Me.lbl025BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022BRIVIVEL180F010
        '
        Me.lbl022BRIVIVEL180F010.Location = New System.Drawing.Point(310, 36)
        Me.lbl022BRIVIVEL180F010.Name = "lbl022BRIVIVEL180F010"
        Me.lbl022BRIVIVEL180F010.Size = New System.Drawing.Size(21, 15)
        Me.lbl022BRIVIVEL180F010.TabIndex = 0
        Me.lbl022BRIVIVEL180F010.Text = "歳"
        Me.lbl022BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl019BRIVIVEL180F010
        '
        Me.lbl019BRIVIVEL180F010.Location = New System.Drawing.Point(310, 13)
        Me.lbl019BRIVIVEL180F010.Name = "lbl019BRIVIVEL180F010"
        Me.lbl019BRIVIVEL180F010.Size = New System.Drawing.Size(21, 15)
        Me.lbl019BRIVIVEL180F010.TabIndex = 0
        Me.lbl019BRIVIVEL180F010.Text = "歳"
        Me.lbl019BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl050BRIVIVEL180F010
        '
        Me.lbl050BRIVIVEL180F010.Location = New System.Drawing.Point(481, 36)
        Me.lbl050BRIVIVEL180F010.Name = "lbl050BRIVIVEL180F010"
        Me.lbl050BRIVIVEL180F010.Size = New System.Drawing.Size(21, 15)
        Me.lbl050BRIVIVEL180F010.TabIndex = 0
        Me.lbl050BRIVIVEL180F010.Text = "歳"
        Me.lbl050BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl047BRIVIVEL180F010
        '
        Me.lbl047BRIVIVEL180F010.Location = New System.Drawing.Point(481, 13)
        Me.lbl047BRIVIVEL180F010.Name = "lbl047BRIVIVEL180F010"
        Me.lbl047BRIVIVEL180F010.Size = New System.Drawing.Size(21, 15)
        Me.lbl047BRIVIVEL180F010.TabIndex = 0
        Me.lbl047BRIVIVEL180F010.Text = "歳"
        Me.lbl047BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl029BRIVIVEL180F010
        '
        Me.lbl029BRIVIVEL180F010.Location = New System.Drawing.Point(340, 183)
        Me.lbl029BRIVIVEL180F010.Name = "lbl029BRIVIVEL180F010"
        Me.lbl029BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl029BRIVIVEL180F010.TabIndex = 0
        Me.lbl029BRIVIVEL180F010.Text = "飲酒"
        Me.lbl029BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl065BRIVIVEL180F010
        '
        Me.lbl065BRIVIVEL180F010.Location = New System.Drawing.Point(322, 13)
        Me.lbl065BRIVIVEL180F010.Name = "lbl065BRIVIVEL180F010"
        Me.lbl065BRIVIVEL180F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl065BRIVIVEL180F010.TabIndex = 0
        Me.lbl065BRIVIVEL180F010.Text = "続柄"
        Me.lbl065BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl073BRIVIVEL180F010
        '
        Me.lbl073BRIVIVEL180F010.Location = New System.Drawing.Point(6, 59)
        Me.lbl073BRIVIVEL180F010.Name = "lbl073BRIVIVEL180F010"
        Me.lbl073BRIVIVEL180F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl073BRIVIVEL180F010.TabIndex = 0
        Me.lbl073BRIVIVEL180F010.Text = "住  所"
        Me.lbl073BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl071BRIVIVEL180F010
        '
        Me.lbl071BRIVIVEL180F010.Location = New System.Drawing.Point(151, 36)
        Me.lbl071BRIVIVEL180F010.Name = "lbl071BRIVIVEL180F010"
        Me.lbl071BRIVIVEL180F010.Size = New System.Drawing.Size(33, 15)
        Me.lbl071BRIVIVEL180F010.TabIndex = 0
        Me.lbl071BRIVIVEL180F010.Text = "TEL"
        Me.lbl071BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl063BRIVIVEL180F010
        '
        Me.lbl063BRIVIVEL180F010.Location = New System.Drawing.Point(6, 13)
        Me.lbl063BRIVIVEL180F010.Name = "lbl063BRIVIVEL180F010"
        Me.lbl063BRIVIVEL180F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl063BRIVIVEL180F010.TabIndex = 0
        Me.lbl063BRIVIVEL180F010.Text = "氏  名"
        Me.lbl063BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl061BRIVIVEL180F010
        '
        Me.lbl061BRIVIVEL180F010.Location = New System.Drawing.Point(7, 328)
        Me.lbl061BRIVIVEL180F010.Name = "lbl061BRIVIVEL180F010"
        Me.lbl061BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl061BRIVIVEL180F010.TabIndex = 0
        Me.lbl061BRIVIVEL180F010.Text = " 連絡先"
        Me.lbl061BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl057BRIVIVEL180F010
        '
        Me.lbl057BRIVIVEL180F010.Location = New System.Drawing.Point(7, 302)
        Me.lbl057BRIVIVEL180F010.Name = "lbl057BRIVIVEL180F010"
        Me.lbl057BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl057BRIVIVEL180F010.TabIndex = 0
        Me.lbl057BRIVIVEL180F010.Text = " 出生地"
        Me.lbl057BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl054BRIVIVEL180F010
        '
        Me.lbl054BRIVIVEL180F010.Location = New System.Drawing.Point(7, 278)
        Me.lbl054BRIVIVEL180F010.Name = "lbl054BRIVIVEL180F010"
        Me.lbl054BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl054BRIVIVEL180F010.TabIndex = 0
        Me.lbl054BRIVIVEL180F010.Text = " 国  籍"
        Me.lbl054BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl099BRIVIVEL180F010
        '
        Me.lbl099BRIVIVEL180F010.Location = New System.Drawing.Point(288, 86)
        Me.lbl099BRIVIVEL180F010.Name = "lbl099BRIVIVEL180F010"
        Me.lbl099BRIVIVEL180F010.Size = New System.Drawing.Size(104, 15)
        Me.lbl099BRIVIVEL180F010.TabIndex = 0
        Me.lbl099BRIVIVEL180F010.Text = "術後死亡区分"
        Me.lbl099BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl098BRIVIVEL180F010
        '
        Me.lbl098BRIVIVEL180F010.Location = New System.Drawing.Point(216, 86)
        Me.lbl098BRIVIVEL180F010.Name = "lbl098BRIVIVEL180F010"
        Me.lbl098BRIVIVEL180F010.Size = New System.Drawing.Size(76, 15)
        Me.lbl098BRIVIVEL180F010.TabIndex = 0
        Me.lbl098BRIVIVEL180F010.Text = "(     )"
        Me.lbl098BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl096BRIVIVEL180F010
        '
        Me.lbl096BRIVIVEL180F010.Location = New System.Drawing.Point(182, 86)
        Me.lbl096BRIVIVEL180F010.Name = "lbl096BRIVIVEL180F010"
        Me.lbl096BRIVIVEL180F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl096BRIVIVEL180F010.TabIndex = 0
        Me.lbl096BRIVIVEL180F010.Text = "ヶ月"
        Me.lbl096BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl092BRIVIVEL180F010
        '
        Me.lbl092BRIVIVEL180F010.Location = New System.Drawing.Point(5, 86)
        Me.lbl092BRIVIVEL180F010.Name = "lbl092BRIVIVEL180F010"
        Me.lbl092BRIVIVEL180F010.Size = New System.Drawing.Size(90, 15)
        Me.lbl092BRIVIVEL180F010.TabIndex = 0
        Me.lbl092BRIVIVEL180F010.Text = "死亡時年齢"
        Me.lbl092BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl102BRIVIVEL180F010
        '
        Me.lbl102BRIVIVEL180F010.Location = New System.Drawing.Point(616, 86)
        Me.lbl102BRIVIVEL180F010.Name = "lbl102BRIVIVEL180F010"
        Me.lbl102BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl102BRIVIVEL180F010.TabIndex = 0
        Me.lbl102BRIVIVEL180F010.Text = "剖検番号"
        Me.lbl102BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl086BRIVIVEL180F010
        '
        Me.lbl086BRIVIVEL180F010.Location = New System.Drawing.Point(288, 62)
        Me.lbl086BRIVIVEL180F010.Name = "lbl086BRIVIVEL180F010"
        Me.lbl086BRIVIVEL180F010.Size = New System.Drawing.Size(104, 15)
        Me.lbl086BRIVIVEL180F010.TabIndex = 0
        Me.lbl086BRIVIVEL180F010.Text = "    死亡区分"
        Me.lbl086BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl083BRIVIVEL180F010
        '
        Me.lbl083BRIVIVEL180F010.ForeColor = System.Drawing.Color.Red
        Me.lbl083BRIVIVEL180F010.Location = New System.Drawing.Point(5, 62)
        Me.lbl083BRIVIVEL180F010.Name = "lbl083BRIVIVEL180F010"
        Me.lbl083BRIVIVEL180F010.Size = New System.Drawing.Size(63, 15)
        Me.lbl083BRIVIVEL180F010.TabIndex = 0
        Me.lbl083BRIVIVEL180F010.Text = " 死亡日"
        Me.lbl083BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl079BRIVIVEL180F010
        '
        Me.lbl079BRIVIVEL180F010.ForeColor = System.Drawing.Color.Red
        Me.lbl079BRIVIVEL180F010.Location = New System.Drawing.Point(5, 38)
        Me.lbl079BRIVIVEL180F010.Name = "lbl079BRIVIVEL180F010"
        Me.lbl079BRIVIVEL180F010.Size = New System.Drawing.Size(90, 15)
        Me.lbl079BRIVIVEL180F010.TabIndex = 0
        Me.lbl079BRIVIVEL180F010.Text = " 死亡場所"
        Me.lbl079BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl094BRIVIVEL180F010
        '
        Me.lbl094BRIVIVEL180F010.Location = New System.Drawing.Point(131, 86)
        Me.lbl094BRIVIVEL180F010.Name = "lbl094BRIVIVEL180F010"
        Me.lbl094BRIVIVEL180F010.Size = New System.Drawing.Size(21, 15)
        Me.lbl094BRIVIVEL180F010.TabIndex = 0
        Me.lbl094BRIVIVEL180F010.Text = "歳"
        Me.lbl094BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl089BRIVIVEL180F010
        '
        Me.lbl089BRIVIVEL180F010.Location = New System.Drawing.Point(616, 62)
        Me.lbl089BRIVIVEL180F010.Name = "lbl089BRIVIVEL180F010"
        Me.lbl089BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl089BRIVIVEL180F010.TabIndex = 0
        Me.lbl089BRIVIVEL180F010.Text = "剖検区分"
        Me.lbl089BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl112BRIVIVEL180F010
        '
        Me.lbl112BRIVIVEL180F010.Location = New System.Drawing.Point(691, 184)
        Me.lbl112BRIVIVEL180F010.Name = "lbl112BRIVIVEL180F010"
        Me.lbl112BRIVIVEL180F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl112BRIVIVEL180F010.TabIndex = 0
        Me.lbl112BRIVIVEL180F010.Text = "最終更新日"
        Me.lbl112BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl110BRIVIVEL180F010
        '
        Me.lbl110BRIVIVEL180F010.Location = New System.Drawing.Point(5, 156)
        Me.lbl110BRIVIVEL180F010.Name = "lbl110BRIVIVEL180F010"
        Me.lbl110BRIVIVEL180F010.Size = New System.Drawing.Size(90, 15)
        Me.lbl110BRIVIVEL180F010.TabIndex = 0
        Me.lbl110BRIVIVEL180F010.Text = " コメント"
        Me.lbl110BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl028BRIVIVEL180F010
        '
        Me.lbl028BRIVIVEL180F010.Location = New System.Drawing.Point(482, 36)
        Me.lbl028BRIVIVEL180F010.Name = "lbl028BRIVIVEL180F010"
        Me.lbl028BRIVIVEL180F010.Size = New System.Drawing.Size(21, 15)
        Me.lbl028BRIVIVEL180F010.TabIndex = 0
        Me.lbl028BRIVIVEL180F010.Text = "年"
        Me.lbl028BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb002BRIVIVEL180F010
        '
        Me.cmb002BRIVIVEL180F010.ColWidths = New String() {"1", "8"}
        Me.cmb002BRIVIVEL180F010.DisplayMember = "BLOODTYPE_CD"
        Me.cmb002BRIVIVEL180F010.DisplayMemberEx = "BLOODTYPE_NM"
        Me.cmb002BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb002BRIVIVEL180F010.DropDownWidth = 88
        Me.cmb002BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb002BRIVIVEL180F010.LinkControl = "lbl003BRIVIVEL180F010"
        Me.cmb002BRIVIVEL180F010.Location = New System.Drawing.Point(97, 130)
        Me.cmb002BRIVIVEL180F010.MaxLength = 1
        Me.cmb002BRIVIVEL180F010.Name = "cmb002BRIVIVEL180F010"
        Me.cmb002BRIVIVEL180F010.Size = New System.Drawing.Size(36, 23)
        Me.cmb002BRIVIVEL180F010.TabIndex = 5
        Me.cmb002BRIVIVEL180F010.ValueMember = "BLOODTYPE_CD"
        '
        'lbl003BRIVIVEL180F010
        '
        Me.lbl003BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl003BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003BRIVIVEL180F010.Location = New System.Drawing.Point(136, 131)
        Me.lbl003BRIVIVEL180F010.Name = "lbl003BRIVIVEL180F010"
        Me.lbl003BRIVIVEL180F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl003BRIVIVEL180F010.TabIndex = 0
        Me.lbl003BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb005BRIVIVEL180F010
        '
        Me.cmb005BRIVIVEL180F010.ColWidths = New String() {"1", "4"}
        Me.cmb005BRIVIVEL180F010.DisplayMember = "RH_CD"
        Me.cmb005BRIVIVEL180F010.DisplayMemberEx = "RH_NM"
        Me.cmb005BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005BRIVIVEL180F010.DropDownWidth = 57
        Me.cmb005BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb005BRIVIVEL180F010.LinkControl = "lbl006BRIVIVEL180F010"
        Me.cmb005BRIVIVEL180F010.Location = New System.Drawing.Point(226, 130)
        Me.cmb005BRIVIVEL180F010.MaxLength = 1
        Me.cmb005BRIVIVEL180F010.Name = "cmb005BRIVIVEL180F010"
        Me.cmb005BRIVIVEL180F010.Size = New System.Drawing.Size(36, 23)
        Me.cmb005BRIVIVEL180F010.TabIndex = 6
        Me.cmb005BRIVIVEL180F010.ValueMember = "RH_CD"
        '
        'lbl006BRIVIVEL180F010
        '
        Me.lbl006BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl006BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006BRIVIVEL180F010.Location = New System.Drawing.Point(265, 131)
        Me.lbl006BRIVIVEL180F010.Name = "lbl006BRIVIVEL180F010"
        Me.lbl006BRIVIVEL180F010.Size = New System.Drawing.Size(30, 20)
        Me.lbl006BRIVIVEL180F010.TabIndex = 0
        Me.lbl006BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb008BRIVIVEL180F010
        '
        Me.cmb008BRIVIVEL180F010.ColWidths = New String() {"1", "4"}
        Me.cmb008BRIVIVEL180F010.DisplayMember = "CHK_CD"
        Me.cmb008BRIVIVEL180F010.DisplayMemberEx = "CHK_NM"
        Me.cmb008BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb008BRIVIVEL180F010.DropDownWidth = 57
        Me.cmb008BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb008BRIVIVEL180F010.LinkControl = "lbl009BRIVIVEL180F010"
        Me.cmb008BRIVIVEL180F010.Location = New System.Drawing.Point(97, 155)
        Me.cmb008BRIVIVEL180F010.MaxLength = 1
        Me.cmb008BRIVIVEL180F010.Name = "cmb008BRIVIVEL180F010"
        Me.cmb008BRIVIVEL180F010.Size = New System.Drawing.Size(36, 23)
        Me.cmb008BRIVIVEL180F010.TabIndex = 7
        Me.cmb008BRIVIVEL180F010.ValueMember = "CHK_CD"
        '
        'lbl009BRIVIVEL180F010
        '
        Me.lbl009BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl009BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009BRIVIVEL180F010.Location = New System.Drawing.Point(136, 156)
        Me.lbl009BRIVIVEL180F010.Name = "lbl009BRIVIVEL180F010"
        Me.lbl009BRIVIVEL180F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl009BRIVIVEL180F010.TabIndex = 0
        Me.lbl009BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn010BRIVIVEL180F010
        '
        Me.btn010BRIVIVEL180F010.ButtonText = "関連患者"
        Me.btn010BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn010BRIVIVEL180F010.Location = New System.Drawing.Point(3, 179)
        Me.btn010BRIVIVEL180F010.Name = "btn010BRIVIVEL180F010"
        Me.btn010BRIVIVEL180F010.Size = New System.Drawing.Size(79, 23)
        Me.btn010BRIVIVEL180F010.TabIndex = 0
        Me.btn010BRIVIVEL180F010.TabStop = False
        '
        'msk011BRIVIVEL180F010
        '
        Me.msk011BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk011BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk011BRIVIVEL180F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk011BRIVIVEL180F010.Location = New System.Drawing.Point(97, 180)
        Me.msk011BRIVIVEL180F010.Mask = "9999999999"
        Me.msk011BRIVIVEL180F010.Name = "msk011BRIVIVEL180F010"
        Me.msk011BRIVIVEL180F010.ResetOnSpace = False
        Me.msk011BRIVIVEL180F010.Size = New System.Drawing.Size(86, 22)
        Me.msk011BRIVIVEL180F010.TabIndex = 8
        '
        'lbl012BRIVIVEL180F010
        '
        Me.lbl012BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl012BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012BRIVIVEL180F010.Location = New System.Drawing.Point(186, 180)
        Me.lbl012BRIVIVEL180F010.Name = "lbl012BRIVIVEL180F010"
        Me.lbl012BRIVIVEL180F010.Size = New System.Drawing.Size(119, 20)
        Me.lbl012BRIVIVEL180F010.TabIndex = 0
        Me.lbl012BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num027BRIVIVEL180F010
        '
        Me.num027BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num027BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num027BRIVIVEL180F010.Location = New System.Drawing.Point(443, 33)
        Me.num027BRIVIVEL180F010.Maximum = "999"
        Me.num027BRIVIVEL180F010.MaxLength = 3
        Me.num027BRIVIVEL180F010.Minimum = "0"
        Me.num027BRIVIVEL180F010.Name = "num027BRIVIVEL180F010"
        Me.num027BRIVIVEL180F010.Size = New System.Drawing.Size(36, 22)
        Me.num027BRIVIVEL180F010.TabIndex = 4
        Me.num027BRIVIVEL180F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num024BRIVIVEL180F010
        '
        Me.num024BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num024BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num024BRIVIVEL180F010.Location = New System.Drawing.Point(443, 10)
        Me.num024BRIVIVEL180F010.Maximum = "999"
        Me.num024BRIVIVEL180F010.MaxLength = 3
        Me.num024BRIVIVEL180F010.Minimum = "0"
        Me.num024BRIVIVEL180F010.Name = "num024BRIVIVEL180F010"
        Me.num024BRIVIVEL180F010.Size = New System.Drawing.Size(36, 22)
        Me.num024BRIVIVEL180F010.TabIndex = 3
        Me.num024BRIVIVEL180F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num021BRIVIVEL180F010
        '
        Me.num021BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num021BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num021BRIVIVEL180F010.Location = New System.Drawing.Point(273, 33)
        Me.num021BRIVIVEL180F010.Maximum = "999"
        Me.num021BRIVIVEL180F010.MaxLength = 3
        Me.num021BRIVIVEL180F010.Minimum = "0"
        Me.num021BRIVIVEL180F010.Name = "num021BRIVIVEL180F010"
        Me.num021BRIVIVEL180F010.Size = New System.Drawing.Size(36, 22)
        Me.num021BRIVIVEL180F010.TabIndex = 2
        Me.num021BRIVIVEL180F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num018BRIVIVEL180F010
        '
        Me.num018BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num018BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num018BRIVIVEL180F010.Location = New System.Drawing.Point(273, 10)
        Me.num018BRIVIVEL180F010.Maximum = "999"
        Me.num018BRIVIVEL180F010.MaxLength = 3
        Me.num018BRIVIVEL180F010.Minimum = "0"
        Me.num018BRIVIVEL180F010.Name = "num018BRIVIVEL180F010"
        Me.num018BRIVIVEL180F010.Size = New System.Drawing.Size(36, 22)
        Me.num018BRIVIVEL180F010.TabIndex = 1
        Me.num018BRIVIVEL180F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb015BRIVIVEL180F010
        '
        Me.cmb015BRIVIVEL180F010.ColWidths = New String() {"1", "10"}
        Me.cmb015BRIVIVEL180F010.DisplayMember = "SMOKING_CHK_CD"
        Me.cmb015BRIVIVEL180F010.DisplayMemberEx = "SMOKING_CHK_NM"
        Me.cmb015BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb015BRIVIVEL180F010.DropDownWidth = 103
        Me.cmb015BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb015BRIVIVEL180F010.LinkControl = "lbl016BRIVIVEL180F010"
        Me.cmb015BRIVIVEL180F010.Location = New System.Drawing.Point(80, 10)
        Me.cmb015BRIVIVEL180F010.MaxLength = 1
        Me.cmb015BRIVIVEL180F010.Name = "cmb015BRIVIVEL180F010"
        Me.cmb015BRIVIVEL180F010.Size = New System.Drawing.Size(36, 23)
        Me.cmb015BRIVIVEL180F010.TabIndex = 0
        Me.cmb015BRIVIVEL180F010.ValueMember = "SMOKING_CHK_CD"
        '
        'lbl016BRIVIVEL180F010
        '
        Me.lbl016BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl016BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016BRIVIVEL180F010.Location = New System.Drawing.Point(119, 11)
        Me.lbl016BRIVIVEL180F010.Name = "lbl016BRIVIVEL180F010"
        Me.lbl016BRIVIVEL180F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl016BRIVIVEL180F010.TabIndex = 0
        Me.lbl016BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb030BRIVIVEL180F010
        '
        Me.cmb030BRIVIVEL180F010.ColWidths = New String() {"1", "4"}
        Me.cmb030BRIVIVEL180F010.DisplayMember = "CHK_CD"
        Me.cmb030BRIVIVEL180F010.DisplayMemberEx = "CHK_NM"
        Me.cmb030BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb030BRIVIVEL180F010.DropDownWidth = 57
        Me.cmb030BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb030BRIVIVEL180F010.LinkControl = "lbl031BRIVIVEL180F010"
        Me.cmb030BRIVIVEL180F010.Location = New System.Drawing.Point(413, 180)
        Me.cmb030BRIVIVEL180F010.MaxLength = 1
        Me.cmb030BRIVIVEL180F010.Name = "cmb030BRIVIVEL180F010"
        Me.cmb030BRIVIVEL180F010.Size = New System.Drawing.Size(36, 23)
        Me.cmb030BRIVIVEL180F010.TabIndex = 10
        Me.cmb030BRIVIVEL180F010.ValueMember = "CHK_CD"
        '
        'lbl031BRIVIVEL180F010
        '
        Me.lbl031BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl031BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031BRIVIVEL180F010.Location = New System.Drawing.Point(452, 181)
        Me.lbl031BRIVIVEL180F010.Name = "lbl031BRIVIVEL180F010"
        Me.lbl031BRIVIVEL180F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl031BRIVIVEL180F010.TabIndex = 0
        Me.lbl031BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num049BRIVIVEL180F010
        '
        Me.num049BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num049BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num049BRIVIVEL180F010.Location = New System.Drawing.Point(443, 33)
        Me.num049BRIVIVEL180F010.Maximum = "999"
        Me.num049BRIVIVEL180F010.MaxLength = 3
        Me.num049BRIVIVEL180F010.Minimum = "0"
        Me.num049BRIVIVEL180F010.Name = "num049BRIVIVEL180F010"
        Me.num049BRIVIVEL180F010.Size = New System.Drawing.Size(36, 22)
        Me.num049BRIVIVEL180F010.TabIndex = 5
        Me.num049BRIVIVEL180F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num046BRIVIVEL180F010
        '
        Me.num046BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num046BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num046BRIVIVEL180F010.Location = New System.Drawing.Point(443, 10)
        Me.num046BRIVIVEL180F010.Maximum = "99"
        Me.num046BRIVIVEL180F010.MaxLength = 2
        Me.num046BRIVIVEL180F010.Minimum = "0"
        Me.num046BRIVIVEL180F010.Name = "num046BRIVIVEL180F010"
        Me.num046BRIVIVEL180F010.Size = New System.Drawing.Size(36, 22)
        Me.num046BRIVIVEL180F010.TabIndex = 4
        Me.num046BRIVIVEL180F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num043BRIVIVEL180F010
        '
        Me.num043BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num043BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num043BRIVIVEL180F010.Location = New System.Drawing.Point(273, 34)
        Me.num043BRIVIVEL180F010.Maximum = "99"
        Me.num043BRIVIVEL180F010.MaxLength = 2
        Me.num043BRIVIVEL180F010.Minimum = "0"
        Me.num043BRIVIVEL180F010.Name = "num043BRIVIVEL180F010"
        Me.num043BRIVIVEL180F010.Size = New System.Drawing.Size(36, 22)
        Me.num043BRIVIVEL180F010.TabIndex = 3
        Me.num043BRIVIVEL180F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num037BRIVIVEL180F010
        '
        Me.num037BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num037BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num037BRIVIVEL180F010.Location = New System.Drawing.Point(79, 34)
        Me.num037BRIVIVEL180F010.Maximum = "99"
        Me.num037BRIVIVEL180F010.MaxLength = 2
        Me.num037BRIVIVEL180F010.Minimum = "0"
        Me.num037BRIVIVEL180F010.Name = "num037BRIVIVEL180F010"
        Me.num037BRIVIVEL180F010.Size = New System.Drawing.Size(36, 22)
        Me.num037BRIVIVEL180F010.TabIndex = 1
        Me.num037BRIVIVEL180F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb040BRIVIVEL180F010
        '
        Me.cmb040BRIVIVEL180F010.ColWidths = New String() {"1", "4"}
        Me.cmb040BRIVIVEL180F010.DisplayMember = "CHK_CD"
        Me.cmb040BRIVIVEL180F010.DisplayMemberEx = "CHK_NM"
        Me.cmb040BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb040BRIVIVEL180F010.DropDownWidth = 57
        Me.cmb040BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb040BRIVIVEL180F010.LinkControl = "lbl041BRIVIVEL180F010"
        Me.cmb040BRIVIVEL180F010.Location = New System.Drawing.Point(273, 10)
        Me.cmb040BRIVIVEL180F010.MaxLength = 1
        Me.cmb040BRIVIVEL180F010.Name = "cmb040BRIVIVEL180F010"
        Me.cmb040BRIVIVEL180F010.Size = New System.Drawing.Size(36, 23)
        Me.cmb040BRIVIVEL180F010.TabIndex = 2
        Me.cmb040BRIVIVEL180F010.ValueMember = "CHK_CD"
        '
        'lbl041BRIVIVEL180F010
        '
        Me.lbl041BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl041BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl041BRIVIVEL180F010.Location = New System.Drawing.Point(311, 11)
        Me.lbl041BRIVIVEL180F010.Name = "lbl041BRIVIVEL180F010"
        Me.lbl041BRIVIVEL180F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl041BRIVIVEL180F010.TabIndex = 0
        Me.lbl041BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb034BRIVIVEL180F010
        '
        Me.cmb034BRIVIVEL180F010.ColWidths = New String() {"1", "4"}
        Me.cmb034BRIVIVEL180F010.DisplayMember = "CHK_CD"
        Me.cmb034BRIVIVEL180F010.DisplayMemberEx = "CHK_NM"
        Me.cmb034BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb034BRIVIVEL180F010.DropDownWidth = 57
        Me.cmb034BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb034BRIVIVEL180F010.LinkControl = "lbl035BRIVIVEL180F010"
        Me.cmb034BRIVIVEL180F010.Location = New System.Drawing.Point(79, 10)
        Me.cmb034BRIVIVEL180F010.MaxLength = 1
        Me.cmb034BRIVIVEL180F010.Name = "cmb034BRIVIVEL180F010"
        Me.cmb034BRIVIVEL180F010.Size = New System.Drawing.Size(36, 23)
        Me.cmb034BRIVIVEL180F010.TabIndex = 0
        Me.cmb034BRIVIVEL180F010.ValueMember = "CHK_CD"
        '
        'lbl035BRIVIVEL180F010
        '
        Me.lbl035BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl035BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl035BRIVIVEL180F010.Location = New System.Drawing.Point(118, 11)
        Me.lbl035BRIVIVEL180F010.Name = "lbl035BRIVIVEL180F010"
        Me.lbl035BRIVIVEL180F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl035BRIVIVEL180F010.TabIndex = 0
        Me.lbl035BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl048BRIVIVEL180F010
        '
        Me.lbl048BRIVIVEL180F010.Location = New System.Drawing.Point(366, 36)
        Me.lbl048BRIVIVEL180F010.Name = "lbl048BRIVIVEL180F010"
        Me.lbl048BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl048BRIVIVEL180F010.TabIndex = 0
        Me.lbl048BRIVIVEL180F010.Text = "閉経年齢"
        Me.lbl048BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl045BRIVIVEL180F010
        '
        Me.lbl045BRIVIVEL180F010.Location = New System.Drawing.Point(366, 13)
        Me.lbl045BRIVIVEL180F010.Name = "lbl045BRIVIVEL180F010"
        Me.lbl045BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl045BRIVIVEL180F010.TabIndex = 0
        Me.lbl045BRIVIVEL180F010.Text = "初潮年齢"
        Me.lbl045BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl042BRIVIVEL180F010
        '
        Me.lbl042BRIVIVEL180F010.Location = New System.Drawing.Point(169, 36)
        Me.lbl042BRIVIVEL180F010.Name = "lbl042BRIVIVEL180F010"
        Me.lbl042BRIVIVEL180F010.Size = New System.Drawing.Size(104, 15)
        Me.lbl042BRIVIVEL180F010.TabIndex = 0
        Me.lbl042BRIVIVEL180F010.Text = "        回数"
        Me.lbl042BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl039BRIVIVEL180F010
        '
        Me.lbl039BRIVIVEL180F010.Location = New System.Drawing.Point(169, 13)
        Me.lbl039BRIVIVEL180F010.Name = "lbl039BRIVIVEL180F010"
        Me.lbl039BRIVIVEL180F010.Size = New System.Drawing.Size(104, 15)
        Me.lbl039BRIVIVEL180F010.TabIndex = 0
        Me.lbl039BRIVIVEL180F010.Text = "    出産歴"
        Me.lbl039BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl036BRIVIVEL180F010
        '
        Me.lbl036BRIVIVEL180F010.Location = New System.Drawing.Point(6, 36)
        Me.lbl036BRIVIVEL180F010.Name = "lbl036BRIVIVEL180F010"
        Me.lbl036BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl036BRIVIVEL180F010.TabIndex = 0
        Me.lbl036BRIVIVEL180F010.Text = "    回数"
        Me.lbl036BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl033BRIVIVEL180F010
        '
        Me.lbl033BRIVIVEL180F010.Location = New System.Drawing.Point(6, 12)
        Me.lbl033BRIVIVEL180F010.Name = "lbl033BRIVIVEL180F010"
        Me.lbl033BRIVIVEL180F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl033BRIVIVEL180F010.TabIndex = 0
        Me.lbl033BRIVIVEL180F010.Text = "妊娠歴"
        Me.lbl033BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb055BRIVIVEL180F010
        '
        Me.cmb055BRIVIVEL180F010.ColWidths = New String() {"2", "20", ""}
        Me.cmb055BRIVIVEL180F010.DisplayMember = "NATIONALITY_CD"
        Me.cmb055BRIVIVEL180F010.DisplayMemberEx = "NATIONALITY_NM"
        Me.cmb055BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb055BRIVIVEL180F010.DropDownWidth = 188
        Me.cmb055BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb055BRIVIVEL180F010.LinkControl = "lbl056BRIVIVEL180F010"
        Me.cmb055BRIVIVEL180F010.Location = New System.Drawing.Point(97, 275)
        Me.cmb055BRIVIVEL180F010.MaxLength = 2
        Me.cmb055BRIVIVEL180F010.Name = "cmb055BRIVIVEL180F010"
        Me.cmb055BRIVIVEL180F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb055BRIVIVEL180F010.TabIndex = 13
        Me.cmb055BRIVIVEL180F010.ValueMember = "NATIONALITY_CD"
        '
        'lbl056BRIVIVEL180F010
        '
        Me.lbl056BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl056BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl056BRIVIVEL180F010.Location = New System.Drawing.Point(139, 276)
        Me.lbl056BRIVIVEL180F010.Name = "lbl056BRIVIVEL180F010"
        Me.lbl056BRIVIVEL180F010.Size = New System.Drawing.Size(125, 20)
        Me.lbl056BRIVIVEL180F010.TabIndex = 0
        Me.lbl056BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb058BRIVIVEL180F010
        '
        Me.cmb058BRIVIVEL180F010.ColWidths = New String() {"2", "20"}
        Me.cmb058BRIVIVEL180F010.DisplayMember = "PREFECTURE_CD"
        Me.cmb058BRIVIVEL180F010.DisplayMemberEx = "PREFECTURE_NM"
        Me.cmb058BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb058BRIVIVEL180F010.DropDownWidth = 188
        Me.cmb058BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb058BRIVIVEL180F010.LinkControl = "lbl059BRIVIVEL180F010"
        Me.cmb058BRIVIVEL180F010.Location = New System.Drawing.Point(97, 299)
        Me.cmb058BRIVIVEL180F010.MaxLength = 2
        Me.cmb058BRIVIVEL180F010.Name = "cmb058BRIVIVEL180F010"
        Me.cmb058BRIVIVEL180F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb058BRIVIVEL180F010.TabIndex = 14
        Me.cmb058BRIVIVEL180F010.ValueMember = "PREFECTURE_CD"
        '
        'lbl059BRIVIVEL180F010
        '
        Me.lbl059BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl059BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl059BRIVIVEL180F010.Location = New System.Drawing.Point(139, 300)
        Me.lbl059BRIVIVEL180F010.Name = "lbl059BRIVIVEL180F010"
        Me.lbl059BRIVIVEL180F010.Size = New System.Drawing.Size(125, 20)
        Me.lbl059BRIVIVEL180F010.TabIndex = 0
        Me.lbl059BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt060BRIVIVEL180F010
        '
        Me.txt060BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt060BRIVIVEL180F010.Location = New System.Drawing.Point(268, 299)
        Me.txt060BRIVIVEL180F010.MaxLength = 80
        Me.txt060BRIVIVEL180F010.Name = "txt060BRIVIVEL180F010"
        Me.txt060BRIVIVEL180F010.Size = New System.Drawing.Size(604, 22)
        Me.txt060BRIVIVEL180F010.TabIndex = 15
        '
        'grp062BRIVIVEL180F010
        '
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.btn069BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.cmb066BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.lbl067BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.txt064BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.txt074BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.txt072BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.msk070BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.lbl063BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.btn068BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.lbl073BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.lbl071BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Controls.Add(Me.lbl065BRIVIVEL180F010)
        Me.grp062BRIVIVEL180F010.Location = New System.Drawing.Point(97, 315)
        Me.grp062BRIVIVEL180F010.Name = "grp062BRIVIVEL180F010"
        Me.grp062BRIVIVEL180F010.Size = New System.Drawing.Size(780, 80)
        Me.grp062BRIVIVEL180F010.TabIndex = 16
        Me.grp062BRIVIVEL180F010.TabStop = False
        '
        'btn069BRIVIVEL180F010
        '
        Me.btn069BRIVIVEL180F010.ButtonText = "〒"
        Me.btn069BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn069BRIVIVEL180F010.Location = New System.Drawing.Point(34, 32)
        Me.btn069BRIVIVEL180F010.Name = "btn069BRIVIVEL180F010"
        Me.btn069BRIVIVEL180F010.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.btn069BRIVIVEL180F010.Size = New System.Drawing.Size(24, 24)
        Me.btn069BRIVIVEL180F010.TabIndex = 0
        Me.btn069BRIVIVEL180F010.TabStop = False
        '
        'cmb066BRIVIVEL180F010
        '
        Me.cmb066BRIVIVEL180F010.ColWidths = New String() {"2", "10"}
        Me.cmb066BRIVIVEL180F010.DisplayMember = "RELATION_CD"
        Me.cmb066BRIVIVEL180F010.DisplayMemberEx = "RELATION_NM"
        Me.cmb066BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb066BRIVIVEL180F010.DropDownWidth = 111
        Me.cmb066BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb066BRIVIVEL180F010.LinkControl = "lbl067BRIVIVEL180F010"
        Me.cmb066BRIVIVEL180F010.Location = New System.Drawing.Point(362, 10)
        Me.cmb066BRIVIVEL180F010.MaxLength = 2
        Me.cmb066BRIVIVEL180F010.Name = "cmb066BRIVIVEL180F010"
        Me.cmb066BRIVIVEL180F010.Size = New System.Drawing.Size(40, 23)
        Me.cmb066BRIVIVEL180F010.TabIndex = 1
        Me.cmb066BRIVIVEL180F010.ValueMember = "RELATION_CD"
        '
        'lbl067BRIVIVEL180F010
        '
        Me.lbl067BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl067BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl067BRIVIVEL180F010.Location = New System.Drawing.Point(405, 11)
        Me.lbl067BRIVIVEL180F010.Name = "lbl067BRIVIVEL180F010"
        Me.lbl067BRIVIVEL180F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl067BRIVIVEL180F010.TabIndex = 0
        Me.lbl067BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt064BRIVIVEL180F010
        '
        Me.txt064BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt064BRIVIVEL180F010.Location = New System.Drawing.Point(62, 10)
        Me.txt064BRIVIVEL180F010.MaxLength = 20
        Me.txt064BRIVIVEL180F010.Name = "txt064BRIVIVEL180F010"
        Me.txt064BRIVIVEL180F010.Size = New System.Drawing.Size(251, 22)
        Me.txt064BRIVIVEL180F010.TabIndex = 0
        '
        'txt074BRIVIVEL180F010
        '
        Me.txt074BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt074BRIVIVEL180F010.Location = New System.Drawing.Point(62, 56)
        Me.txt074BRIVIVEL180F010.MaxLength = 80
        Me.txt074BRIVIVEL180F010.Name = "txt074BRIVIVEL180F010"
        Me.txt074BRIVIVEL180F010.Size = New System.Drawing.Size(714, 22)
        Me.txt074BRIVIVEL180F010.TabIndex = 3
        '
        'txt072BRIVIVEL180F010
        '
        Me.txt072BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt072BRIVIVEL180F010.Location = New System.Drawing.Point(186, 33)
        Me.txt072BRIVIVEL180F010.MaxLength = 15
        Me.txt072BRIVIVEL180F010.Name = "txt072BRIVIVEL180F010"
        Me.txt072BRIVIVEL180F010.Size = New System.Drawing.Size(127, 22)
        Me.txt072BRIVIVEL180F010.TabIndex = 4
        '
        'msk070BRIVIVEL180F010
        '
        Me.msk070BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk070BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk070BRIVIVEL180F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk070BRIVIVEL180F010.Location = New System.Drawing.Point(62, 33)
        Me.msk070BRIVIVEL180F010.Mask = "000-0000"
        Me.msk070BRIVIVEL180F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.POST
        Me.msk070BRIVIVEL180F010.Name = "msk070BRIVIVEL180F010"
        Me.msk070BRIVIVEL180F010.ResetOnSpace = False
        Me.msk070BRIVIVEL180F010.Size = New System.Drawing.Size(72, 22)
        Me.msk070BRIVIVEL180F010.TabIndex = 2
        '
        'btn068BRIVIVEL180F010
        '
        Me.btn068BRIVIVEL180F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn068BRIVIVEL180F010.Location = New System.Drawing.Point(9, 32)
        Me.btn068BRIVIVEL180F010.Name = "btn068BRIVIVEL180F010"
        Me.btn068BRIVIVEL180F010.Size = New System.Drawing.Size(24, 24)
        Me.btn068BRIVIVEL180F010.TabIndex = 0
        Me.btn068BRIVIVEL180F010.TabStop = False
        Me.btn068BRIVIVEL180F010.UseVisualStyleBackColor = True
        '
        'grp075BRIVIVEL180F010
        '
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.txt103BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.cmb090BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl091BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl089BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl102BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl114XSY180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.btn078BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.btn077BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.cmb100BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl101BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.cmb087BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl088BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.msk085BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.dte084BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl097BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl095BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl093BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl113BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.txt111BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.cmb108BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.txt109BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.cmb105BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.txt106BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.btn107BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.btn104BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.cmb080BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl081BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl076BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl079BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.txt082BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl083BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl092BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl094BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl096BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl098BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl086BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl099BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl112BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Controls.Add(Me.lbl110BRIVIVEL180F010)
        Me.grp075BRIVIVEL180F010.Location = New System.Drawing.Point(3, 463)
        Me.grp075BRIVIVEL180F010.Name = "grp075BRIVIVEL180F010"
        Me.grp075BRIVIVEL180F010.Size = New System.Drawing.Size(882, 206)
        Me.grp075BRIVIVEL180F010.TabIndex = 2
        Me.grp075BRIVIVEL180F010.TabStop = False
        '
        'txt103BRIVIVEL180F010
        '
        Me.txt103BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt103BRIVIVEL180F010.Location = New System.Drawing.Point(688, 83)
        Me.txt103BRIVIVEL180F010.MaxLength = 10
        Me.txt103BRIVIVEL180F010.Name = "txt103BRIVIVEL180F010"
        Me.txt103BRIVIVEL180F010.Size = New System.Drawing.Size(88, 22)
        Me.txt103BRIVIVEL180F010.TabIndex = 8
        '
        'cmb090BRIVIVEL180F010
        '
        Me.cmb090BRIVIVEL180F010.ColWidths = New String() {"1", "4"}
        Me.cmb090BRIVIVEL180F010.DisplayMember = "CHK_CD"
        Me.cmb090BRIVIVEL180F010.DisplayMemberEx = "CHK_NM"
        Me.cmb090BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb090BRIVIVEL180F010.DropDownWidth = 57
        Me.cmb090BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb090BRIVIVEL180F010.LinkControl = "lbl091BRIVIVEL180F010"
        Me.cmb090BRIVIVEL180F010.Location = New System.Drawing.Point(688, 59)
        Me.cmb090BRIVIVEL180F010.MaxLength = 1
        Me.cmb090BRIVIVEL180F010.Name = "cmb090BRIVIVEL180F010"
        Me.cmb090BRIVIVEL180F010.Size = New System.Drawing.Size(36, 23)
        Me.cmb090BRIVIVEL180F010.TabIndex = 6
        Me.cmb090BRIVIVEL180F010.ValueMember = "CHK_CD"
        '
        'lbl091BRIVIVEL180F010
        '
        Me.lbl091BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl091BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl091BRIVIVEL180F010.Location = New System.Drawing.Point(727, 60)
        Me.lbl091BRIVIVEL180F010.Name = "lbl091BRIVIVEL180F010"
        Me.lbl091BRIVIVEL180F010.Size = New System.Drawing.Size(49, 20)
        Me.lbl091BRIVIVEL180F010.TabIndex = 0
        Me.lbl091BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl114XSY180F010
        '
        Me.lbl114XSY180F010.Location = New System.Drawing.Point(61, 62)
        Me.lbl114XSY180F010.Name = "lbl114XSY180F010"
        Me.lbl114XSY180F010.Size = New System.Drawing.Size(22, 15)
        Me.lbl114XSY180F010.TabIndex = 14
        Me.lbl114XSY180F010.Text = "時"
        Me.lbl114XSY180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn078BRIVIVEL180F010
        '
        Me.btn078BRIVIVEL180F010.Location = New System.Drawing.Point(789, 13)
        Me.btn078BRIVIVEL180F010.Name = "btn078BRIVIVEL180F010"
        Me.btn078BRIVIVEL180F010.Size = New System.Drawing.Size(85, 40)
        Me.btn078BRIVIVEL180F010.TabIndex = 0
        Me.btn078BRIVIVEL180F010.TabStop = False
        Me.btn078BRIVIVEL180F010.Text = "削除"
        Me.btn078BRIVIVEL180F010.UseVisualStyleBackColor = True
        '
        'btn077BRIVIVEL180F010
        '
        Me.btn077BRIVIVEL180F010.Location = New System.Drawing.Point(698, 13)
        Me.btn077BRIVIVEL180F010.Name = "btn077BRIVIVEL180F010"
        Me.btn077BRIVIVEL180F010.Size = New System.Drawing.Size(85, 40)
        Me.btn077BRIVIVEL180F010.TabIndex = 0
        Me.btn077BRIVIVEL180F010.TabStop = False
        Me.btn077BRIVIVEL180F010.Text = "修正"
        Me.btn077BRIVIVEL180F010.UseVisualStyleBackColor = True
        '
        'cmb100BRIVIVEL180F010
        '
        Me.cmb100BRIVIVEL180F010.ColWidths = New String() {"2", "30"}
        Me.cmb100BRIVIVEL180F010.DisplayMember = "AFTER_OPE_DEATH_DIV_CD"
        Me.cmb100BRIVIVEL180F010.DisplayMemberEx = "AFTER_OPE_DEATH_DIV_NM"
        Me.cmb100BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb100BRIVIVEL180F010.DropDownWidth = 265
        Me.cmb100BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb100BRIVIVEL180F010.LinkControl = "lbl101BRIVIVEL180F010"
        Me.cmb100BRIVIVEL180F010.Location = New System.Drawing.Point(394, 83)
        Me.cmb100BRIVIVEL180F010.MaxLength = 2
        Me.cmb100BRIVIVEL180F010.Name = "cmb100BRIVIVEL180F010"
        Me.cmb100BRIVIVEL180F010.Size = New System.Drawing.Size(40, 23)
        Me.cmb100BRIVIVEL180F010.TabIndex = 7
        Me.cmb100BRIVIVEL180F010.ValueMember = "AFTER_OPE_DEATH_DIV_CD"
        '
        'lbl101BRIVIVEL180F010
        '
        Me.lbl101BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl101BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl101BRIVIVEL180F010.Location = New System.Drawing.Point(437, 84)
        Me.lbl101BRIVIVEL180F010.Name = "lbl101BRIVIVEL180F010"
        Me.lbl101BRIVIVEL180F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl101BRIVIVEL180F010.TabIndex = 0
        Me.lbl101BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb087BRIVIVEL180F010
        '
        Me.cmb087BRIVIVEL180F010.ColWidths = New String() {"2", "20"}
        Me.cmb087BRIVIVEL180F010.DisplayMember = "DEATH_DIV_CD"
        Me.cmb087BRIVIVEL180F010.DisplayMemberEx = "DEATH_DIV_NM"
        Me.cmb087BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb087BRIVIVEL180F010.DropDownWidth = 188
        Me.cmb087BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb087BRIVIVEL180F010.LinkControl = "lbl088BRIVIVEL180F010"
        Me.cmb087BRIVIVEL180F010.Location = New System.Drawing.Point(394, 59)
        Me.cmb087BRIVIVEL180F010.MaxLength = 2
        Me.cmb087BRIVIVEL180F010.Name = "cmb087BRIVIVEL180F010"
        Me.cmb087BRIVIVEL180F010.Size = New System.Drawing.Size(40, 23)
        Me.cmb087BRIVIVEL180F010.TabIndex = 5
        Me.cmb087BRIVIVEL180F010.ValueMember = "DEATH_DIV_CD"
        '
        'lbl088BRIVIVEL180F010
        '
        Me.lbl088BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl088BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl088BRIVIVEL180F010.Location = New System.Drawing.Point(437, 60)
        Me.lbl088BRIVIVEL180F010.Name = "lbl088BRIVIVEL180F010"
        Me.lbl088BRIVIVEL180F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl088BRIVIVEL180F010.TabIndex = 0
        Me.lbl088BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk085BRIVIVEL180F010
        '
        Me.msk085BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk085BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk085BRIVIVEL180F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk085BRIVIVEL180F010.Location = New System.Drawing.Point(209, 59)
        Me.msk085BRIVIVEL180F010.Mask = "99:99"
        Me.msk085BRIVIVEL180F010.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.TIME
        Me.msk085BRIVIVEL180F010.Name = "msk085BRIVIVEL180F010"
        Me.msk085BRIVIVEL180F010.ResetOnSpace = False
        Me.msk085BRIVIVEL180F010.Size = New System.Drawing.Size(48, 22)
        Me.msk085BRIVIVEL180F010.TabIndex = 4
        Me.msk085BRIVIVEL180F010.ValidatingType = GetType(Date)
        '
        'dte084BRIVIVEL180F010
        '
        Me.dte084BRIVIVEL180F010.DateValue = New Date(0)
        Me.dte084BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte084BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte084BRIVIVEL180F010.Location = New System.Drawing.Point(96, 58)
        Me.dte084BRIVIVEL180F010.Name = "dte084BRIVIVEL180F010"
        Me.dte084BRIVIVEL180F010.Size = New System.Drawing.Size(111, 24)
        Me.dte084BRIVIVEL180F010.TabIndex = 3
        '
        'lbl097BRIVIVEL180F010
        '
        Me.lbl097BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl097BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl097BRIVIVEL180F010.Location = New System.Drawing.Point(227, 83)
        Me.lbl097BRIVIVEL180F010.Name = "lbl097BRIVIVEL180F010"
        Me.lbl097BRIVIVEL180F010.Size = New System.Drawing.Size(40, 20)
        Me.lbl097BRIVIVEL180F010.TabIndex = 0
        Me.lbl097BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl095BRIVIVEL180F010
        '
        Me.lbl095BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl095BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl095BRIVIVEL180F010.Location = New System.Drawing.Point(155, 83)
        Me.lbl095BRIVIVEL180F010.Name = "lbl095BRIVIVEL180F010"
        Me.lbl095BRIVIVEL180F010.Size = New System.Drawing.Size(24, 20)
        Me.lbl095BRIVIVEL180F010.TabIndex = 0
        Me.lbl095BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl093BRIVIVEL180F010
        '
        Me.lbl093BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl093BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl093BRIVIVEL180F010.Location = New System.Drawing.Point(97, 83)
        Me.lbl093BRIVIVEL180F010.Name = "lbl093BRIVIVEL180F010"
        Me.lbl093BRIVIVEL180F010.Size = New System.Drawing.Size(31, 20)
        Me.lbl093BRIVIVEL180F010.TabIndex = 0
        Me.lbl093BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl113BRIVIVEL180F010
        '
        Me.lbl113BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl113BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl113BRIVIVEL180F010.Location = New System.Drawing.Point(780, 181)
        Me.lbl113BRIVIVEL180F010.Name = "lbl113BRIVIVEL180F010"
        Me.lbl113BRIVIVEL180F010.Size = New System.Drawing.Size(88, 20)
        Me.lbl113BRIVIVEL180F010.TabIndex = 0
        Me.lbl113BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt111BRIVIVEL180F010
        '
        Me.txt111BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt111BRIVIVEL180F010.Location = New System.Drawing.Point(96, 153)
        Me.txt111BRIVIVEL180F010.MaxLength = 100
        Me.txt111BRIVIVEL180F010.Multiline = True
        Me.txt111BRIVIVEL180F010.Name = "txt111BRIVIVEL180F010"
        Me.txt111BRIVIVEL180F010.Size = New System.Drawing.Size(563, 51)
        Me.txt111BRIVIVEL180F010.TabIndex = 13
        '
        'cmb108BRIVIVEL180F010
        '
        Me.cmb108BRIVIVEL180F010.ColWidths = New String() {"6", "60", "10", "1", "8", "7"}
        Me.cmb108BRIVIVEL180F010.DisplayMember = "ICD10_CD"
        Me.cmb108BRIVIVEL180F010.DisplayMemberEx = "DISEASE_NM"
        Me.cmb108BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb108BRIVIVEL180F010.DropDownWidth = 766
        Me.cmb108BRIVIVEL180F010.FindChk = False
        Me.cmb108BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb108BRIVIVEL180F010.KeyDownDropDown = True
        Me.cmb108BRIVIVEL180F010.LinkControl = "txt109BRIVIVEL180F010"
        Me.cmb108BRIVIVEL180F010.LinkControlClearFlg = False
        Me.cmb108BRIVIVEL180F010.Location = New System.Drawing.Point(96, 130)
        Me.cmb108BRIVIVEL180F010.MaxLength = 6
        Me.cmb108BRIVIVEL180F010.Name = "cmb108BRIVIVEL180F010"
        Me.cmb108BRIVIVEL180F010.Size = New System.Drawing.Size(72, 23)
        Me.cmb108BRIVIVEL180F010.TabIndex = 11
        Me.cmb108BRIVIVEL180F010.ValueMember = "ICD10_CD"
        '
        'txt109BRIVIVEL180F010
        '
        Me.txt109BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt109BRIVIVEL180F010.Location = New System.Drawing.Point(171, 130)
        Me.txt109BRIVIVEL180F010.MaxLength = 30
        Me.txt109BRIVIVEL180F010.Name = "txt109BRIVIVEL180F010"
        Me.txt109BRIVIVEL180F010.Size = New System.Drawing.Size(488, 22)
        Me.txt109BRIVIVEL180F010.TabIndex = 12
        '
        'cmb105BRIVIVEL180F010
        '
        Me.cmb105BRIVIVEL180F010.ColWidths = New String() {"6", "60", "10", "1", "8", "7"}
        Me.cmb105BRIVIVEL180F010.DisplayMember = "ICD10_CD"
        Me.cmb105BRIVIVEL180F010.DisplayMemberEx = "DISEASE_NM"
        Me.cmb105BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb105BRIVIVEL180F010.DropDownWidth = 766
        Me.cmb105BRIVIVEL180F010.FindChk = False
        Me.cmb105BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb105BRIVIVEL180F010.KeyDownDropDown = True
        Me.cmb105BRIVIVEL180F010.LinkControl = "txt106BRIVIVEL180F010"
        Me.cmb105BRIVIVEL180F010.LinkControlClearFlg = False
        Me.cmb105BRIVIVEL180F010.Location = New System.Drawing.Point(96, 107)
        Me.cmb105BRIVIVEL180F010.MaxLength = 6
        Me.cmb105BRIVIVEL180F010.Name = "cmb105BRIVIVEL180F010"
        Me.cmb105BRIVIVEL180F010.Size = New System.Drawing.Size(72, 23)
        Me.cmb105BRIVIVEL180F010.TabIndex = 9
        Me.cmb105BRIVIVEL180F010.ValueMember = "ICD10_CD"
        '
        'txt106BRIVIVEL180F010
        '
        Me.txt106BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt106BRIVIVEL180F010.Location = New System.Drawing.Point(171, 107)
        Me.txt106BRIVIVEL180F010.MaxLength = 30
        Me.txt106BRIVIVEL180F010.Name = "txt106BRIVIVEL180F010"
        Me.txt106BRIVIVEL180F010.Size = New System.Drawing.Size(488, 22)
        Me.txt106BRIVIVEL180F010.TabIndex = 10
        '
        'btn107BRIVIVEL180F010
        '
        Me.btn107BRIVIVEL180F010.ButtonText = "死亡病名"
        Me.btn107BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn107BRIVIVEL180F010.Location = New System.Drawing.Point(2, 130)
        Me.btn107BRIVIVEL180F010.Name = "btn107BRIVIVEL180F010"
        Me.btn107BRIVIVEL180F010.Size = New System.Drawing.Size(92, 23)
        Me.btn107BRIVIVEL180F010.TabIndex = 0
        Me.btn107BRIVIVEL180F010.TabStop = False
        '
        'btn104BRIVIVEL180F010
        '
        Me.btn104BRIVIVEL180F010.ButtonText = "死亡病名"
        Me.btn104BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn104BRIVIVEL180F010.Location = New System.Drawing.Point(2, 107)
        Me.btn104BRIVIVEL180F010.Name = "btn104BRIVIVEL180F010"
        Me.btn104BRIVIVEL180F010.Size = New System.Drawing.Size(92, 23)
        Me.btn104BRIVIVEL180F010.TabIndex = 0
        Me.btn104BRIVIVEL180F010.TabStop = False
        '
        'cmb080BRIVIVEL180F010
        '
        Me.cmb080BRIVIVEL180F010.ColWidths = New String() {"2", "20"}
        Me.cmb080BRIVIVEL180F010.DisplayMember = "DEATH_LCT_CD"
        Me.cmb080BRIVIVEL180F010.DisplayMemberEx = "DEATH_LCT_NM"
        Me.cmb080BRIVIVEL180F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb080BRIVIVEL180F010.DropDownWidth = 188
        Me.cmb080BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb080BRIVIVEL180F010.LinkControl = "lbl081BRIVIVEL180F010"
        Me.cmb080BRIVIVEL180F010.Location = New System.Drawing.Point(96, 35)
        Me.cmb080BRIVIVEL180F010.MaxLength = 2
        Me.cmb080BRIVIVEL180F010.Name = "cmb080BRIVIVEL180F010"
        Me.cmb080BRIVIVEL180F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb080BRIVIVEL180F010.TabIndex = 1
        Me.cmb080BRIVIVEL180F010.ValueMember = "DEATH_LCT_CD"
        '
        'lbl081BRIVIVEL180F010
        '
        Me.lbl081BRIVIVEL180F010.AutoEllipsis = True
        Me.lbl081BRIVIVEL180F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl081BRIVIVEL180F010.Location = New System.Drawing.Point(138, 36)
        Me.lbl081BRIVIVEL180F010.Name = "lbl081BRIVIVEL180F010"
        Me.lbl081BRIVIVEL180F010.Size = New System.Drawing.Size(125, 20)
        Me.lbl081BRIVIVEL180F010.TabIndex = 0
        Me.lbl081BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl076BRIVIVEL180F010
        '
        Me.lbl076BRIVIVEL180F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl076BRIVIVEL180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl076BRIVIVEL180F010.ForeColor = System.Drawing.Color.Green
        Me.lbl076BRIVIVEL180F010.Location = New System.Drawing.Point(4, 10)
        Me.lbl076BRIVIVEL180F010.Name = "lbl076BRIVIVEL180F010"
        Me.lbl076BRIVIVEL180F010.Size = New System.Drawing.Size(95, 24)
        Me.lbl076BRIVIVEL180F010.TabIndex = 0
        Me.lbl076BRIVIVEL180F010.Text = "死亡情報"
        Me.lbl076BRIVIVEL180F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt082BRIVIVEL180F010
        '
        Me.txt082BRIVIVEL180F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt082BRIVIVEL180F010.Location = New System.Drawing.Point(266, 36)
        Me.txt082BRIVIVEL180F010.MaxLength = 20
        Me.txt082BRIVIVEL180F010.Name = "txt082BRIVIVEL180F010"
        Me.txt082BRIVIVEL180F010.Size = New System.Drawing.Size(391, 22)
        Me.txt082BRIVIVEL180F010.TabIndex = 2
        '
        'grp013BRIVIVEL180F010
        '
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.num027BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.lbl014BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.num024BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.lbl025BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.num021BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.lbl022BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.num018BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.lbl028BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.cmb015BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.lbl019BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.lbl016BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.lbl026BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.lbl023BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.lbl017BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Controls.Add(Me.lbl020BRIVIVEL180F010)
        Me.grp013BRIVIVEL180F010.Location = New System.Drawing.Point(334, 71)
        Me.grp013BRIVIVEL180F010.Name = "grp013BRIVIVEL180F010"
        Me.grp013BRIVIVEL180F010.Size = New System.Drawing.Size(539, 58)
        Me.grp013BRIVIVEL180F010.TabIndex = 25
        Me.grp013BRIVIVEL180F010.TabStop = False
        '
        'pnl032BRIVIVEL180F010
        '
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.num049BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl033BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.num046BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl044BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.num043BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl050BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.num037BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl047BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.cmb040BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl038BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl041BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl036BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.cmb034BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl039BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl035BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl042BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl048BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Controls.Add(Me.lbl045BRIVIVEL180F010)
        Me.pnl032BRIVIVEL180F010.Location = New System.Drawing.Point(334, 121)
        Me.pnl032BRIVIVEL180F010.Name = "pnl032BRIVIVEL180F010"
        Me.pnl032BRIVIVEL180F010.Size = New System.Drawing.Size(539, 58)
        Me.pnl032BRIVIVEL180F010.TabIndex = 26
        Me.pnl032BRIVIVEL180F010.TabStop = False
        '
        'BRIVIVEL180F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(887, 692)
        Me.Controls.Add(Me.grp075BRIVIVEL180F010)
        Me.Name = "BRIVIVEL180F010"
        Me.Title = "患 者 基 本 情 報"
        Me.Controls.SetChildIndex(Me.grp075BRIVIVEL180F010, 0)
        Me.Controls.SetChildIndex(Me.grp007BRIVIVEL000F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F030, 0)
        Me.pnl001BRIVIVEL000F030.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F030.PerformLayout()
        Me.grp007BRIVIVEL000F030.ResumeLayout(False)
        Me.grp007BRIVIVEL000F030.PerformLayout()
        Me.grp062BRIVIVEL180F010.ResumeLayout(False)
        Me.grp062BRIVIVEL180F010.PerformLayout()
        Me.grp075BRIVIVEL180F010.ResumeLayout(False)
        Me.grp075BRIVIVEL180F010.PerformLayout()
        Me.grp013BRIVIVEL180F010.ResumeLayout(False)
        Me.grp013BRIVIVEL180F010.PerformLayout()
        Me.pnl032BRIVIVEL180F010.ResumeLayout(False)
        Me.pnl032BRIVIVEL180F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
