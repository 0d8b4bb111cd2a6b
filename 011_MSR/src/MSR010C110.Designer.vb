Partial Class MSR010C110
    Inherits MSR.MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tpg001MSR010C110 = New System.Windows.Forms.TabPage
        Me.dte007MSR010C110 = New TELREMEX.BT_Date
        Me.pnl004MSR010C110 = New System.Windows.Forms.Panel
        Me.rdo008MSR010C110 = New TELREMEX.BT_RadioButton
        Me.chk034MSR010C110 = New TELREMEX.BT_CheckBox
        Me.rdo009MSR010C110 = New TELREMEX.BT_RadioButton
        Me.lbl033MSR010C110 = New System.Windows.Forms.Label
        Me.lbl011MSR010C110 = New System.Windows.Forms.Label
        Me.chk032MSR010C110 = New TELREMEX.BT_CheckBox
        Me.cmb010MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl031MSR010C110 = New System.Windows.Forms.Label
        Me.chk012MSR010C110 = New TELREMEX.BT_CheckBox
        Me.chk030MSR010C110 = New TELREMEX.BT_CheckBox
        Me.lbl013MSR010C110 = New System.Windows.Forms.Label
        Me.lbl029MSR010C110 = New System.Windows.Forms.Label
        Me.chk014MSR010C110 = New TELREMEX.BT_CheckBox
        Me.chk028MSR010C110 = New TELREMEX.BT_CheckBox
        Me.lbl015MSR010C110 = New System.Windows.Forms.Label
        Me.lbl027MSR010C110 = New System.Windows.Forms.Label
        Me.chk016MSR010C110 = New TELREMEX.BT_CheckBox
        Me.chk026MSR010C110 = New TELREMEX.BT_CheckBox
        Me.chk017MSR010C110 = New TELREMEX.BT_CheckBox
        Me.cmb024MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl018MSR010C110 = New System.Windows.Forms.Label
        Me.lbl025MSR010C110 = New System.Windows.Forms.Label
        Me.chk019MSR010C110 = New TELREMEX.BT_CheckBox
        Me.rdo023MSR010C110 = New TELREMEX.BT_RadioButton
        Me.lbl020MSR010C110 = New System.Windows.Forms.Label
        Me.chk022MSR010C110 = New TELREMEX.BT_CheckBox
        Me.chk021MSR010C110 = New TELREMEX.BT_CheckBox
        Me.lbl003MSR010C110 = New System.Windows.Forms.Label
        Me.lbl002MSR010C110 = New System.Windows.Forms.Label
        Me.tpg035MSR010C110 = New System.Windows.Forms.TabPage
        Me.pnl042MSR010C110 = New System.Windows.Forms.Panel
        Me.cmb048MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl049MSR010C110 = New System.Windows.Forms.Label
        Me.cmb045MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl046MSR010C110 = New System.Windows.Forms.Label
        Me.rdo047MSR010C110 = New TELREMEX.BT_RadioButton
        Me.rdo044MSR010C110 = New TELREMEX.BT_RadioButton
        Me.rdo043MSR010C110 = New TELREMEX.BT_RadioButton
        Me.dte041MSR010C110 = New TELREMEX.BT_Date
        Me.dte039MSR010C110 = New TELREMEX.BT_Date
        Me.lbl040MSR010C110 = New System.Windows.Forms.Label
        Me.lbl038MSR010C110 = New System.Windows.Forms.Label
        Me.lbl037MSR010C110 = New System.Windows.Forms.Label
        Me.lbl036MSR010C110 = New System.Windows.Forms.Label
        Me.tpg050MSR010C110 = New System.Windows.Forms.TabPage
        Me.lbl051MSR010C110 = New System.Windows.Forms.Label
        Me.pnl052MSR010C110 = New System.Windows.Forms.Panel
        Me.cmb157MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.cmb155MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl156MSR010C110 = New System.Windows.Forms.Label
        Me.lbl154MSR010C110 = New System.Windows.Forms.Label
        Me.cmb152MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl153MSR010C110 = New System.Windows.Forms.Label
        Me.lbl151MSR010C110 = New System.Windows.Forms.Label
        Me.cmb149MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl150MSR010C110 = New System.Windows.Forms.Label
        Me.chk148MSR010C110 = New TELREMEX.BT_CheckBox
        Me.cmb147MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.cmb145MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl146MSR010C110 = New System.Windows.Forms.Label
        Me.lbl144MSR010C110 = New System.Windows.Forms.Label
        Me.cmb142MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl143MSR010C110 = New System.Windows.Forms.Label
        Me.lbl141MSR010C110 = New System.Windows.Forms.Label
        Me.cmb139MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl140MSR010C110 = New System.Windows.Forms.Label
        Me.chk138MSR010C110 = New TELREMEX.BT_CheckBox
        Me.cmb137MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.cmb135MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl136MSR010C110 = New System.Windows.Forms.Label
        Me.lbl134MSR010C110 = New System.Windows.Forms.Label
        Me.cmb132MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl133MSR010C110 = New System.Windows.Forms.Label
        Me.lbl131MSR010C110 = New System.Windows.Forms.Label
        Me.cmb129MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl130MSR010C110 = New System.Windows.Forms.Label
        Me.chk128MSR010C110 = New TELREMEX.BT_CheckBox
        Me.cmb127MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.cmb125MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl126MSR010C110 = New System.Windows.Forms.Label
        Me.lbl124MSR010C110 = New System.Windows.Forms.Label
        Me.cmb122MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl123MSR010C110 = New System.Windows.Forms.Label
        Me.lbl121MSR010C110 = New System.Windows.Forms.Label
        Me.cmb119MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl120MSR010C110 = New System.Windows.Forms.Label
        Me.chk118MSR010C110 = New TELREMEX.BT_CheckBox
        Me.cmb117MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.cmb115MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl116MSR010C110 = New System.Windows.Forms.Label
        Me.chk114MSR010C110 = New TELREMEX.BT_CheckBox
        Me.cmb113MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.cmb111MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl112MSR010C110 = New System.Windows.Forms.Label
        Me.lbl110MSR010C110 = New System.Windows.Forms.Label
        Me.cmb108MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl109MSR010C110 = New System.Windows.Forms.Label
        Me.lbl107MSR010C110 = New System.Windows.Forms.Label
        Me.cmb105MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl106MSR010C110 = New System.Windows.Forms.Label
        Me.chk104MSR010C110 = New TELREMEX.BT_CheckBox
        Me.cmb103MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.cmb084MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.txt102MSR010C110 = New TELREMEX.BT_TextBox
        Me.txt100MSR010C110 = New TELREMEX.BT_TextBox
        Me.lbl101MSR010C110 = New System.Windows.Forms.Label
        Me.txt096MSR010C110 = New TELREMEX.BT_TextBox
        Me.txt094MSR010C110 = New TELREMEX.BT_TextBox
        Me.lbl095MSR010C110 = New System.Windows.Forms.Label
        Me.txt090MSR010C110 = New TELREMEX.BT_TextBox
        Me.txt088MSR010C110 = New TELREMEX.BT_TextBox
        Me.lbl089MSR010C110 = New System.Windows.Forms.Label
        Me.cmb098MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl099MSR010C110 = New System.Windows.Forms.Label
        Me.lbl097MSR010C110 = New System.Windows.Forms.Label
        Me.cmb092MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl093MSR010C110 = New System.Windows.Forms.Label
        Me.lbl091MSR010C110 = New System.Windows.Forms.Label
        Me.cmb086MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl087MSR010C110 = New System.Windows.Forms.Label
        Me.chk085MSR010C110 = New TELREMEX.BT_CheckBox
        Me.cmb082MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl083MSR010C110 = New System.Windows.Forms.Label
        Me.lbl081MSR010C110 = New System.Windows.Forms.Label
        Me.cmb079MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl080MSR010C110 = New System.Windows.Forms.Label
        Me.lbl078MSR010C110 = New System.Windows.Forms.Label
        Me.cmb076MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl077MSR010C110 = New System.Windows.Forms.Label
        Me.chk075MSR010C110 = New TELREMEX.BT_CheckBox
        Me.lbl074MSR010C110 = New System.Windows.Forms.Label
        Me.num073MSR010C110 = New TELREMEX.BT_Number
        Me.lbl072MSR010C110 = New System.Windows.Forms.Label
        Me.num071MSR010C110 = New TELREMEX.BT_Number
        Me.lbl070MSR010C110 = New System.Windows.Forms.Label
        Me.lbl069MSR010C110 = New System.Windows.Forms.Label
        Me.num068MSR010C110 = New TELREMEX.BT_Number
        Me.lbl067MSR010C110 = New System.Windows.Forms.Label
        Me.num066MSR010C110 = New TELREMEX.BT_Number
        Me.chk065MSR010C110 = New TELREMEX.BT_CheckBox
        Me.lbl064MSR010C110 = New System.Windows.Forms.Label
        Me.num063MSR010C110 = New TELREMEX.BT_Number
        Me.lbl062MSR010C110 = New System.Windows.Forms.Label
        Me.num061MSR010C110 = New TELREMEX.BT_Number
        Me.lbl060MSR010C110 = New System.Windows.Forms.Label
        Me.lbl059MSR010C110 = New System.Windows.Forms.Label
        Me.num058MSR010C110 = New TELREMEX.BT_Number
        Me.lbl057MSR010C110 = New System.Windows.Forms.Label
        Me.num056MSR010C110 = New TELREMEX.BT_Number
        Me.chk055MSR010C110 = New TELREMEX.BT_CheckBox
        Me.rdo054MSR010C110 = New System.Windows.Forms.RadioButton
        Me.rdo053MSR010C110 = New System.Windows.Forms.RadioButton
        Me.tpg174MSR010C110 = New System.Windows.Forms.TabPage
        Me.pnl176MSR010C110 = New System.Windows.Forms.Panel
        Me.btn230MSR010C110 = New System.Windows.Forms.Button
        Me.txt229MSR010C110 = New TELREMEX.BT_TextBox
        Me.rdo228MSR010C110 = New TELREMEX.BT_RadioButton
        Me.msk227MSR010C110 = New TELREMEX.BT_Mask
        Me.msk226MSR010C110 = New TELREMEX.BT_Mask
        Me.msk225MSR010C110 = New TELREMEX.BT_Mask
        Me.msk224MSR010C110 = New TELREMEX.BT_Mask
        Me.msk223MSR010C110 = New TELREMEX.BT_Mask
        Me.msk222MSR010C110 = New TELREMEX.BT_Mask
        Me.msk221MSR010C110 = New TELREMEX.BT_Mask
        Me.msk220MSR010C110 = New TELREMEX.BT_Mask
        Me.msk219MSR010C110 = New TELREMEX.BT_Mask
        Me.msk218MSR010C110 = New TELREMEX.BT_Mask
        Me.msk217MSR010C110 = New TELREMEX.BT_Mask
        Me.msk216MSR010C110 = New TELREMEX.BT_Mask
        Me.msk215MSR010C110 = New TELREMEX.BT_Mask
        Me.msk214MSR010C110 = New TELREMEX.BT_Mask
        Me.msk213MSR010C110 = New TELREMEX.BT_Mask
        Me.msk212MSR010C110 = New TELREMEX.BT_Mask
        Me.msk211MSR010C110 = New TELREMEX.BT_Mask
        Me.msk210MSR010C110 = New TELREMEX.BT_Mask
        Me.msk209MSR010C110 = New TELREMEX.BT_Mask
        Me.msk208MSR010C110 = New TELREMEX.BT_Mask
        Me.msk207MSR010C110 = New TELREMEX.BT_Mask
        Me.msk206MSR010C110 = New TELREMEX.BT_Mask
        Me.msk205MSR010C110 = New TELREMEX.BT_Mask
        Me.msk204MSR010C110 = New TELREMEX.BT_Mask
        Me.msk203MSR010C110 = New TELREMEX.BT_Mask
        Me.msk202MSR010C110 = New TELREMEX.BT_Mask
        Me.msk201MSR010C110 = New TELREMEX.BT_Mask
        Me.msk200MSR010C110 = New TELREMEX.BT_Mask
        Me.msk199MSR010C110 = New TELREMEX.BT_Mask
        Me.msk198MSR010C110 = New TELREMEX.BT_Mask
        Me.msk197MSR010C110 = New TELREMEX.BT_Mask
        Me.msk196MSR010C110 = New TELREMEX.BT_Mask
        Me.msk195MSR010C110 = New TELREMEX.BT_Mask
        Me.msk194MSR010C110 = New TELREMEX.BT_Mask
        Me.msk193MSR010C110 = New TELREMEX.BT_Mask
        Me.msk192MSR010C110 = New TELREMEX.BT_Mask
        Me.msk191MSR010C110 = New TELREMEX.BT_Mask
        Me.msk190MSR010C110 = New TELREMEX.BT_Mask
        Me.msk189MSR010C110 = New TELREMEX.BT_Mask
        Me.msk188MSR010C110 = New TELREMEX.BT_Mask
        Me.msk187MSR010C110 = New TELREMEX.BT_Mask
        Me.msk186MSR010C110 = New TELREMEX.BT_Mask
        Me.msk185MSR010C110 = New TELREMEX.BT_Mask
        Me.msk184MSR010C110 = New TELREMEX.BT_Mask
        Me.msk183MSR010C110 = New TELREMEX.BT_Mask
        Me.msk182MSR010C110 = New TELREMEX.BT_Mask
        Me.msk181MSR010C110 = New TELREMEX.BT_Mask
        Me.msk180MSR010C110 = New TELREMEX.BT_Mask
        Me.msk179MSR010C110 = New TELREMEX.BT_Mask
        Me.msk178MSR010C110 = New TELREMEX.BT_Mask
        Me.rdo177MSR010C110 = New TELREMEX.BT_RadioButton
        Me.lbl175MSR010C110 = New System.Windows.Forms.Label
        Me.tpg231MSR010C110 = New System.Windows.Forms.TabPage
        Me.lbl244MSR010C110 = New System.Windows.Forms.Label
        Me.lbl241MSR010C110 = New System.Windows.Forms.Label
        Me.lbl236MSR010C110 = New System.Windows.Forms.Label
        Me.pnl237MSR010C110 = New System.Windows.Forms.Panel
        Me.rdo240MSR010C110 = New System.Windows.Forms.RadioButton
        Me.rdo239MSR010C110 = New System.Windows.Forms.RadioButton
        Me.rdo238MSR010C110 = New System.Windows.Forms.RadioButton
        Me.pnl233MSR010C110 = New System.Windows.Forms.Panel
        Me.rdo235MSR010C110 = New System.Windows.Forms.RadioButton
        Me.rdo234MSR010C110 = New System.Windows.Forms.RadioButton
        Me.lbl232MSR010C110 = New System.Windows.Forms.Label
        Me.cmb242MSR010C110 = New TELREMEX.BT_MultiComboBox
        Me.lbl243MSR010C110 = New System.Windows.Forms.Label
        Me.tpg245MSR010C110 = New System.Windows.Forms.TabPage
        Me.lbl252MSR010C110 = New System.Windows.Forms.Label
        Me.num256MSR010C110 = New TELREMEX.BT_Number
        Me.lbl259MSR010C110 = New System.Windows.Forms.Label
        Me.num258MSR010C110 = New TELREMEX.BT_Number
        Me.lbl257MSR010C110 = New System.Windows.Forms.Label
        Me.lbl255MSR010C110 = New System.Windows.Forms.Label
        Me.lbl251MSR010C110 = New System.Windows.Forms.Label
        Me.pnl247MSR010C110 = New System.Windows.Forms.Panel
        Me.rdo250MSR010C110 = New System.Windows.Forms.RadioButton
        Me.rdo249MSR010C110 = New System.Windows.Forms.RadioButton
        Me.rdo248MSR010C110 = New System.Windows.Forms.RadioButton
        Me.lbl246MSR010C110 = New System.Windows.Forms.Label
        Me.tpg260MSR010C110 = New System.Windows.Forms.TabPage
        Me.lbl261MSR010C110 = New System.Windows.Forms.Label
        Me.pnl262MSR010C110 = New System.Windows.Forms.Panel
        Me.lbl275MSR010C110 = New System.Windows.Forms.Label
        Me.lbl274MSR010C110 = New System.Windows.Forms.Label
        Me.dte273MSR010C110 = New TELREMEX.BT_Date
        Me.lbl272MSR010C110 = New System.Windows.Forms.Label
        Me.dte271MSR010C110 = New TELREMEX.BT_Date
        Me.lbl270MSR010C110 = New System.Windows.Forms.Label
        Me.lbl268MSR010C110 = New System.Windows.Forms.Label
        Me.lbl267MSR010C110 = New System.Windows.Forms.Label
        Me.num266MSR010C110 = New TELREMEX.BT_Number
        Me.lbl265MSR010C110 = New System.Windows.Forms.Label
        Me.dte264MSR010C110 = New TELREMEX.BT_Date
        Me.rdo269MSR010C110 = New TELREMEX.BT_RadioButton
        Me.rdo263MSR010C110 = New TELREMEX.BT_RadioButton
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR010C110.SuspendLayout()
        Me.pnl004MSR010C110.SuspendLayout()
        Me.tpg035MSR010C110.SuspendLayout()
        Me.pnl042MSR010C110.SuspendLayout()
        Me.tpg050MSR010C110.SuspendLayout()
        Me.pnl052MSR010C110.SuspendLayout()
        Me.tpg174MSR010C110.SuspendLayout()
        Me.pnl176MSR010C110.SuspendLayout()
        Me.tpg231MSR010C110.SuspendLayout()
        Me.pnl237MSR010C110.SuspendLayout()
        Me.pnl233MSR010C110.SuspendLayout()
        Me.tpg245MSR010C110.SuspendLayout()
        Me.pnl247MSR010C110.SuspendLayout()
        Me.tpg260MSR010C110.SuspendLayout()
        Me.pnl262MSR010C110.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR010C110)
        Me.tab001MSR000C020.Controls.Add(Me.tpg035MSR010C110)
        Me.tab001MSR000C020.Controls.Add(Me.tpg050MSR010C110)
        Me.tab001MSR000C020.Controls.Add(Me.tpg174MSR010C110)
        Me.tab001MSR000C020.Controls.Add(Me.tpg231MSR010C110)
        Me.tab001MSR000C020.Controls.Add(Me.tpg245MSR010C110)
        Me.tab001MSR000C020.Controls.Add(Me.tpg260MSR010C110)
        Me.tab001MSR000C020.ItemSize = New System.Drawing.Size(62, 21)
        Me.tab001MSR000C020.Multiline = True
        '
        'tpg001MSR010C110
        '
        Me.tpg001MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR010C110.Controls.Add(Me.dte007MSR010C110)
        Me.tpg001MSR010C110.Controls.Add(Me.pnl004MSR010C110)
        Me.tpg001MSR010C110.Controls.Add(Me.lbl003MSR010C110)
        Me.tpg001MSR010C110.Controls.Add(Me.lbl002MSR010C110)
        Me.tpg001MSR010C110.Location = New System.Drawing.Point(25, 4)
        Me.tpg001MSR010C110.Name = "tpg001MSR010C110"
        Me.tpg001MSR010C110.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg001MSR010C110.Size = New System.Drawing.Size(1111, 432)
        Me.tpg001MSR010C110.TabIndex = 0
        Me.tpg001MSR010C110.Text = "１"
        '
        'dte007MSR010C110
        '
        Me.dte007MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.dte007MSR010C110.DateValue = New Date(CType(0, Long))
        Me.dte007MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte007MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte007MSR010C110.Location = New System.Drawing.Point(136, 54)
        Me.dte007MSR010C110.Margin = New System.Windows.Forms.Padding(0)
        Me.dte007MSR010C110.Name = "dte007MSR010C110"
        Me.dte007MSR010C110.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte007MSR010C110.Size = New System.Drawing.Size(111, 24)
        Me.dte007MSR010C110.TabIndex = 1
        Me.dte007MSR010C110.ToDateLinkControl = ""
        '
        'pnl004MSR010C110
        '
        Me.pnl004MSR010C110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl004MSR010C110.Controls.Add(Me.rdo008MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk034MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.rdo009MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.lbl033MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.lbl011MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk032MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.cmb010MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.lbl031MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk012MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk030MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.lbl013MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.lbl029MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk014MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk028MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.lbl015MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.lbl027MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk016MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk026MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk017MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.cmb024MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.lbl018MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.lbl025MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk019MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.rdo023MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.lbl020MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk022MSR010C110)
        Me.pnl004MSR010C110.Controls.Add(Me.chk021MSR010C110)
        Me.pnl004MSR010C110.Location = New System.Drawing.Point(48, 84)
        Me.pnl004MSR010C110.Name = "pnl004MSR010C110"
        Me.pnl004MSR010C110.Size = New System.Drawing.Size(760, 303)
        Me.pnl004MSR010C110.TabIndex = 2
        '
        'rdo008MSR010C110
        '
        Me.rdo008MSR010C110.BackColorLinkControls = New String(-1) {}
        Me.rdo008MSR010C110.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo008MSR010C110.LinkControls = New String(-1) {}
        Me.rdo008MSR010C110.Location = New System.Drawing.Point(10, 5)
        Me.rdo008MSR010C110.Name = "rdo008MSR010C110"
        Me.rdo008MSR010C110.Size = New System.Drawing.Size(273, 19)
        Me.rdo008MSR010C110.TabIndex = 5
        Me.rdo008MSR010C110.TabStop = True
        Me.rdo008MSR010C110.Text = "基準日の24:00現在、病院で入院中"
        '
        'chk034MSR010C110
        '
        Me.chk034MSR010C110.Enabled = False
        Me.chk034MSR010C110.LinkControls = New String(-1) {}
        Me.chk034MSR010C110.Location = New System.Drawing.Point(408, 249)
        Me.chk034MSR010C110.Name = "chk034MSR010C110"
        Me.chk034MSR010C110.Size = New System.Drawing.Size(282, 19)
        Me.chk034MSR010C110.TabIndex = 31
        Me.chk034MSR010C110.Text = "基準日に指定診療科に転入（転科）"
        Me.chk034MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo009MSR010C110
        '
        Me.rdo009MSR010C110.BackColorLinkControls = New String(-1) {}
        Me.rdo009MSR010C110.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo009MSR010C110.LinkControls = New String() {"cmb010MSR010C110", "chk012MSR010C110", "chk014MSR010C110", "chk016MSR010C110", "chk019MSR010C110", "chk021MSR010C110"}
        Me.rdo009MSR010C110.Location = New System.Drawing.Point(10, 40)
        Me.rdo009MSR010C110.Name = "rdo009MSR010C110"
        Me.rdo009MSR010C110.Size = New System.Drawing.Size(57, 19)
        Me.rdo009MSR010C110.TabIndex = 6
        Me.rdo009MSR010C110.TabStop = True
        Me.rdo009MSR010C110.Text = "病棟"
        '
        'lbl033MSR010C110
        '
        Me.lbl033MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl033MSR010C110.Location = New System.Drawing.Point(408, 229)
        Me.lbl033MSR010C110.Name = "lbl033MSR010C110"
        Me.lbl033MSR010C110.Size = New System.Drawing.Size(25, 15)
        Me.lbl033MSR010C110.TabIndex = 30
        Me.lbl033MSR010C110.Text = "or"
        '
        'lbl011MSR010C110
        '
        Me.lbl011MSR010C110.AutoEllipsis = True
        Me.lbl011MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011MSR010C110.Location = New System.Drawing.Point(131, 40)
        Me.lbl011MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl011MSR010C110.Name = "lbl011MSR010C110"
        Me.lbl011MSR010C110.Size = New System.Drawing.Size(135, 20)
        Me.lbl011MSR010C110.TabIndex = 8
        Me.lbl011MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk032MSR010C110
        '
        Me.chk032MSR010C110.Enabled = False
        Me.chk032MSR010C110.LinkControls = New String(-1) {}
        Me.chk032MSR010C110.Location = New System.Drawing.Point(408, 209)
        Me.chk032MSR010C110.Name = "chk032MSR010C110"
        Me.chk032MSR010C110.Size = New System.Drawing.Size(218, 19)
        Me.chk032MSR010C110.TabIndex = 29
        Me.chk032MSR010C110.Text = "基準日に指定診療科に入院"
        Me.chk032MSR010C110.UseVisualStyleBackColor = True
        '
        'cmb010MSR010C110
        '
        Me.cmb010MSR010C110.ColWidths = New String() {"3", "20"}
        Me.cmb010MSR010C110.DisplayMember = "WARD_CD"
        Me.cmb010MSR010C110.DisplayMemberEx = "WARD_NM"
        Me.cmb010MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb010MSR010C110.DropDownWidth = 37
        Me.cmb010MSR010C110.Enabled = False
        Me.cmb010MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb010MSR010C110.FormattingEnabled = True
        Me.cmb010MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb010MSR010C110.LinkControl = "lbl011MSR010C110"
        Me.cmb010MSR010C110.Location = New System.Drawing.Point(73, 39)
        Me.cmb010MSR010C110.MaxLength = 3
        Me.cmb010MSR010C110.Name = "cmb010MSR010C110"
        Me.cmb010MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb010MSR010C110.TabIndex = 7
        Me.cmb010MSR010C110.ValueMember = "WARD_CD"
        '
        'lbl031MSR010C110
        '
        Me.lbl031MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl031MSR010C110.Location = New System.Drawing.Point(408, 189)
        Me.lbl031MSR010C110.Name = "lbl031MSR010C110"
        Me.lbl031MSR010C110.Size = New System.Drawing.Size(25, 15)
        Me.lbl031MSR010C110.TabIndex = 28
        Me.lbl031MSR010C110.Text = "or"
        '
        'chk012MSR010C110
        '
        Me.chk012MSR010C110.Enabled = False
        Me.chk012MSR010C110.LinkControls = New String(-1) {}
        Me.chk012MSR010C110.Location = New System.Drawing.Point(31, 64)
        Me.chk012MSR010C110.Name = "chk012MSR010C110"
        Me.chk012MSR010C110.Size = New System.Drawing.Size(306, 19)
        Me.chk012MSR010C110.TabIndex = 9
        Me.chk012MSR010C110.Text = "基準日の24:00現在、指定病棟で入院中"
        Me.chk012MSR010C110.UseVisualStyleBackColor = True
        '
        'chk030MSR010C110
        '
        Me.chk030MSR010C110.Enabled = False
        Me.chk030MSR010C110.LinkControls = New String(-1) {}
        Me.chk030MSR010C110.Location = New System.Drawing.Point(408, 144)
        Me.chk030MSR010C110.Name = "chk030MSR010C110"
        Me.chk030MSR010C110.Size = New System.Drawing.Size(298, 19)
        Me.chk030MSR010C110.TabIndex = 27
        Me.chk030MSR010C110.Text = "基準日に指定診療科から転出（転科）"
        Me.chk030MSR010C110.UseVisualStyleBackColor = True
        '
        'lbl013MSR010C110
        '
        Me.lbl013MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl013MSR010C110.Location = New System.Drawing.Point(31, 84)
        Me.lbl013MSR010C110.Name = "lbl013MSR010C110"
        Me.lbl013MSR010C110.Size = New System.Drawing.Size(25, 15)
        Me.lbl013MSR010C110.TabIndex = 10
        Me.lbl013MSR010C110.Text = "or"
        '
        'lbl029MSR010C110
        '
        Me.lbl029MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl029MSR010C110.Location = New System.Drawing.Point(408, 124)
        Me.lbl029MSR010C110.Name = "lbl029MSR010C110"
        Me.lbl029MSR010C110.Size = New System.Drawing.Size(25, 15)
        Me.lbl029MSR010C110.TabIndex = 26
        Me.lbl029MSR010C110.Text = "or"
        '
        'chk014MSR010C110
        '
        Me.chk014MSR010C110.Enabled = False
        Me.chk014MSR010C110.LinkControls = New String(-1) {}
        Me.chk014MSR010C110.Location = New System.Drawing.Point(31, 104)
        Me.chk014MSR010C110.Name = "chk014MSR010C110"
        Me.chk014MSR010C110.Size = New System.Drawing.Size(218, 19)
        Me.chk014MSR010C110.TabIndex = 11
        Me.chk014MSR010C110.Text = "基準日に指定病棟から退院"
        Me.chk014MSR010C110.UseVisualStyleBackColor = True
        '
        'chk028MSR010C110
        '
        Me.chk028MSR010C110.Enabled = False
        Me.chk028MSR010C110.LinkControls = New String(-1) {}
        Me.chk028MSR010C110.Location = New System.Drawing.Point(408, 104)
        Me.chk028MSR010C110.Name = "chk028MSR010C110"
        Me.chk028MSR010C110.Size = New System.Drawing.Size(234, 19)
        Me.chk028MSR010C110.TabIndex = 25
        Me.chk028MSR010C110.Text = "基準日に指定診療科から退院"
        Me.chk028MSR010C110.UseVisualStyleBackColor = True
        '
        'lbl015MSR010C110
        '
        Me.lbl015MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl015MSR010C110.Location = New System.Drawing.Point(31, 124)
        Me.lbl015MSR010C110.Name = "lbl015MSR010C110"
        Me.lbl015MSR010C110.Size = New System.Drawing.Size(25, 15)
        Me.lbl015MSR010C110.TabIndex = 12
        Me.lbl015MSR010C110.Text = "or"
        '
        'lbl027MSR010C110
        '
        Me.lbl027MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl027MSR010C110.Location = New System.Drawing.Point(408, 84)
        Me.lbl027MSR010C110.Name = "lbl027MSR010C110"
        Me.lbl027MSR010C110.Size = New System.Drawing.Size(25, 15)
        Me.lbl027MSR010C110.TabIndex = 24
        Me.lbl027MSR010C110.Text = "or"
        '
        'chk016MSR010C110
        '
        Me.chk016MSR010C110.Enabled = False
        Me.chk016MSR010C110.LinkControls = New String() {"chk017MSR010C110"}
        Me.chk016MSR010C110.Location = New System.Drawing.Point(31, 144)
        Me.chk016MSR010C110.Name = "chk016MSR010C110"
        Me.chk016MSR010C110.Size = New System.Drawing.Size(282, 19)
        Me.chk016MSR010C110.TabIndex = 13
        Me.chk016MSR010C110.Text = "基準日に指定病棟から退棟（転棟）"
        Me.chk016MSR010C110.UseVisualStyleBackColor = True
        '
        'chk026MSR010C110
        '
        Me.chk026MSR010C110.Enabled = False
        Me.chk026MSR010C110.LinkControls = New String(-1) {}
        Me.chk026MSR010C110.Location = New System.Drawing.Point(408, 64)
        Me.chk026MSR010C110.Name = "chk026MSR010C110"
        Me.chk026MSR010C110.Size = New System.Drawing.Size(322, 19)
        Me.chk026MSR010C110.TabIndex = 23
        Me.chk026MSR010C110.Text = "基準日の24:00現在、指定診療科で入院中"
        Me.chk026MSR010C110.UseVisualStyleBackColor = True
        '
        'chk017MSR010C110
        '
        Me.chk017MSR010C110.Enabled = False
        Me.chk017MSR010C110.LinkControls = New String(-1) {}
        Me.chk017MSR010C110.Location = New System.Drawing.Point(61, 169)
        Me.chk017MSR010C110.Name = "chk017MSR010C110"
        Me.chk017MSR010C110.Size = New System.Drawing.Size(186, 19)
        Me.chk017MSR010C110.TabIndex = 14
        Me.chk017MSR010C110.Text = "１入院中の一回目のみ"
        Me.chk017MSR010C110.UseVisualStyleBackColor = True
        '
        'cmb024MSR010C110
        '
        Me.cmb024MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb024MSR010C110.DisplayMember = "DEPT_CD"
        Me.cmb024MSR010C110.DisplayMemberEx = "DEPT_NM"
        Me.cmb024MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb024MSR010C110.DropDownWidth = 37
        Me.cmb024MSR010C110.Enabled = False
        Me.cmb024MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb024MSR010C110.FormattingEnabled = True
        Me.cmb024MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb024MSR010C110.LinkControl = "lbl025MSR010C110"
        Me.cmb024MSR010C110.Location = New System.Drawing.Point(469, 39)
        Me.cmb024MSR010C110.MaxLength = 2
        Me.cmb024MSR010C110.Name = "cmb024MSR010C110"
        Me.cmb024MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb024MSR010C110.TabIndex = 21
        Me.cmb024MSR010C110.ValueMember = "DEPT_CD"
        '
        'lbl018MSR010C110
        '
        Me.lbl018MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl018MSR010C110.Location = New System.Drawing.Point(31, 189)
        Me.lbl018MSR010C110.Name = "lbl018MSR010C110"
        Me.lbl018MSR010C110.Size = New System.Drawing.Size(25, 15)
        Me.lbl018MSR010C110.TabIndex = 15
        Me.lbl018MSR010C110.Text = "or"
        '
        'lbl025MSR010C110
        '
        Me.lbl025MSR010C110.AutoEllipsis = True
        Me.lbl025MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MSR010C110.Location = New System.Drawing.Point(527, 40)
        Me.lbl025MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl025MSR010C110.Name = "lbl025MSR010C110"
        Me.lbl025MSR010C110.Size = New System.Drawing.Size(135, 20)
        Me.lbl025MSR010C110.TabIndex = 22
        Me.lbl025MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk019MSR010C110
        '
        Me.chk019MSR010C110.Enabled = False
        Me.chk019MSR010C110.LinkControls = New String(-1) {}
        Me.chk019MSR010C110.Location = New System.Drawing.Point(31, 209)
        Me.chk019MSR010C110.Name = "chk019MSR010C110"
        Me.chk019MSR010C110.Size = New System.Drawing.Size(202, 19)
        Me.chk019MSR010C110.TabIndex = 16
        Me.chk019MSR010C110.Text = "基準日に指定病棟に入院"
        Me.chk019MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo023MSR010C110
        '
        Me.rdo023MSR010C110.BackColorLinkControls = New String(-1) {}
        Me.rdo023MSR010C110.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo023MSR010C110.LinkControls = New String() {"cmb024MSR010C110", "chk026MSR010C110", "chk028MSR010C110", "chk030MSR010C110", "chk032MSR010C110", "chk034MSR010C110"}
        Me.rdo023MSR010C110.Location = New System.Drawing.Point(390, 40)
        Me.rdo023MSR010C110.Name = "rdo023MSR010C110"
        Me.rdo023MSR010C110.Size = New System.Drawing.Size(73, 19)
        Me.rdo023MSR010C110.TabIndex = 20
        Me.rdo023MSR010C110.TabStop = True
        Me.rdo023MSR010C110.Text = "診療科"
        '
        'lbl020MSR010C110
        '
        Me.lbl020MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl020MSR010C110.Location = New System.Drawing.Point(31, 229)
        Me.lbl020MSR010C110.Name = "lbl020MSR010C110"
        Me.lbl020MSR010C110.Size = New System.Drawing.Size(25, 15)
        Me.lbl020MSR010C110.TabIndex = 17
        Me.lbl020MSR010C110.Text = "or"
        '
        'chk022MSR010C110
        '
        Me.chk022MSR010C110.Enabled = False
        Me.chk022MSR010C110.LinkControls = New String(-1) {}
        Me.chk022MSR010C110.Location = New System.Drawing.Point(61, 274)
        Me.chk022MSR010C110.Name = "chk022MSR010C110"
        Me.chk022MSR010C110.Size = New System.Drawing.Size(186, 19)
        Me.chk022MSR010C110.TabIndex = 19
        Me.chk022MSR010C110.Text = "１入院中の一回目のみ"
        Me.chk022MSR010C110.UseVisualStyleBackColor = True
        '
        'chk021MSR010C110
        '
        Me.chk021MSR010C110.Enabled = False
        Me.chk021MSR010C110.LinkControls = New String() {"chk022MSR010C110"}
        Me.chk021MSR010C110.Location = New System.Drawing.Point(31, 249)
        Me.chk021MSR010C110.Name = "chk021MSR010C110"
        Me.chk021MSR010C110.Size = New System.Drawing.Size(266, 19)
        Me.chk021MSR010C110.TabIndex = 18
        Me.chk021MSR010C110.Text = "基準日に指定病棟に入棟（転棟）"
        Me.chk021MSR010C110.UseVisualStyleBackColor = True
        '
        'lbl003MSR010C110
        '
        Me.lbl003MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl003MSR010C110.Location = New System.Drawing.Point(75, 58)
        Me.lbl003MSR010C110.Name = "lbl003MSR010C110"
        Me.lbl003MSR010C110.Size = New System.Drawing.Size(60, 15)
        Me.lbl003MSR010C110.TabIndex = 2
        Me.lbl003MSR010C110.Text = "基準日"
        Me.lbl003MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl002MSR010C110
        '
        Me.lbl002MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl002MSR010C110.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MSR010C110.Location = New System.Drawing.Point(20, 10)
        Me.lbl002MSR010C110.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl002MSR010C110.Name = "lbl002MSR010C110"
        Me.lbl002MSR010C110.Size = New System.Drawing.Size(190, 23)
        Me.lbl002MSR010C110.TabIndex = 1
        Me.lbl002MSR010C110.Text = "１．在院患者検索１"
        Me.lbl002MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg035MSR010C110
        '
        Me.tpg035MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.tpg035MSR010C110.Controls.Add(Me.pnl042MSR010C110)
        Me.tpg035MSR010C110.Controls.Add(Me.dte041MSR010C110)
        Me.tpg035MSR010C110.Controls.Add(Me.dte039MSR010C110)
        Me.tpg035MSR010C110.Controls.Add(Me.lbl040MSR010C110)
        Me.tpg035MSR010C110.Controls.Add(Me.lbl038MSR010C110)
        Me.tpg035MSR010C110.Controls.Add(Me.lbl037MSR010C110)
        Me.tpg035MSR010C110.Controls.Add(Me.lbl036MSR010C110)
        Me.tpg035MSR010C110.Location = New System.Drawing.Point(25, 4)
        Me.tpg035MSR010C110.Name = "tpg035MSR010C110"
        Me.tpg035MSR010C110.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg035MSR010C110.Size = New System.Drawing.Size(1111, 432)
        Me.tpg035MSR010C110.TabIndex = 1
        Me.tpg035MSR010C110.Text = "２"
        '
        'pnl042MSR010C110
        '
        Me.pnl042MSR010C110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl042MSR010C110.Controls.Add(Me.cmb048MSR010C110)
        Me.pnl042MSR010C110.Controls.Add(Me.lbl049MSR010C110)
        Me.pnl042MSR010C110.Controls.Add(Me.cmb045MSR010C110)
        Me.pnl042MSR010C110.Controls.Add(Me.lbl046MSR010C110)
        Me.pnl042MSR010C110.Controls.Add(Me.rdo047MSR010C110)
        Me.pnl042MSR010C110.Controls.Add(Me.rdo044MSR010C110)
        Me.pnl042MSR010C110.Controls.Add(Me.rdo043MSR010C110)
        Me.pnl042MSR010C110.Location = New System.Drawing.Point(109, 112)
        Me.pnl042MSR010C110.Name = "pnl042MSR010C110"
        Me.pnl042MSR010C110.Size = New System.Drawing.Size(370, 85)
        Me.pnl042MSR010C110.TabIndex = 7
        '
        'cmb048MSR010C110
        '
        Me.cmb048MSR010C110.ColWidths = New String() {"2", "20"}
        Me.cmb048MSR010C110.DisplayMember = "DEPT_CD"
        Me.cmb048MSR010C110.DisplayMemberEx = "DEPT_NM"
        Me.cmb048MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb048MSR010C110.DropDownWidth = 37
        Me.cmb048MSR010C110.Enabled = False
        Me.cmb048MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb048MSR010C110.FormattingEnabled = True
        Me.cmb048MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb048MSR010C110.LinkControl = "lbl049MSR010C110"
        Me.cmb048MSR010C110.Location = New System.Drawing.Point(107, 54)
        Me.cmb048MSR010C110.MaxLength = 2
        Me.cmb048MSR010C110.Name = "cmb048MSR010C110"
        Me.cmb048MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb048MSR010C110.TabIndex = 13
        Me.cmb048MSR010C110.ValueMember = "DEPT_CD"
        '
        'lbl049MSR010C110
        '
        Me.lbl049MSR010C110.AutoEllipsis = True
        Me.lbl049MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049MSR010C110.Location = New System.Drawing.Point(165, 55)
        Me.lbl049MSR010C110.Name = "lbl049MSR010C110"
        Me.lbl049MSR010C110.Size = New System.Drawing.Size(135, 20)
        Me.lbl049MSR010C110.TabIndex = 14
        Me.lbl049MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb045MSR010C110
        '
        Me.cmb045MSR010C110.ColWidths = New String() {"3", "20"}
        Me.cmb045MSR010C110.DisplayMember = "WARD_CD"
        Me.cmb045MSR010C110.DisplayMemberEx = "WARD_NM"
        Me.cmb045MSR010C110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb045MSR010C110.DropDownWidth = 37
        Me.cmb045MSR010C110.Enabled = False
        Me.cmb045MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb045MSR010C110.FormattingEnabled = True
        Me.cmb045MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb045MSR010C110.LinkControl = "lbl046MSR010C110"
        Me.cmb045MSR010C110.Location = New System.Drawing.Point(107, 29)
        Me.cmb045MSR010C110.MaxLength = 3
        Me.cmb045MSR010C110.Name = "cmb045MSR010C110"
        Me.cmb045MSR010C110.Size = New System.Drawing.Size(55, 23)
        Me.cmb045MSR010C110.TabIndex = 10
        Me.cmb045MSR010C110.ValueMember = "WARD_CD"
        '
        'lbl046MSR010C110
        '
        Me.lbl046MSR010C110.AutoEllipsis = True
        Me.lbl046MSR010C110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl046MSR010C110.Location = New System.Drawing.Point(165, 30)
        Me.lbl046MSR010C110.Name = "lbl046MSR010C110"
        Me.lbl046MSR010C110.Size = New System.Drawing.Size(135, 20)
        Me.lbl046MSR010C110.TabIndex = 11
        Me.lbl046MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdo047MSR010C110
        '
        Me.rdo047MSR010C110.BackColorLinkControls = New String(-1) {}
        Me.rdo047MSR010C110.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo047MSR010C110.LinkControls = New String() {"cmb048MSR010C110"}
        Me.rdo047MSR010C110.Location = New System.Drawing.Point(10, 55)
        Me.rdo047MSR010C110.Name = "rdo047MSR010C110"
        Me.rdo047MSR010C110.Size = New System.Drawing.Size(97, 19)
        Me.rdo047MSR010C110.TabIndex = 12
        Me.rdo047MSR010C110.TabStop = True
        Me.rdo047MSR010C110.Text = "診療科"
        Me.rdo047MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo044MSR010C110
        '
        Me.rdo044MSR010C110.BackColorLinkControls = New String(-1) {}
        Me.rdo044MSR010C110.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo044MSR010C110.LinkControls = New String() {"cmb045MSR010C110"}
        Me.rdo044MSR010C110.Location = New System.Drawing.Point(10, 30)
        Me.rdo044MSR010C110.Name = "rdo044MSR010C110"
        Me.rdo044MSR010C110.Size = New System.Drawing.Size(97, 19)
        Me.rdo044MSR010C110.TabIndex = 9
        Me.rdo044MSR010C110.TabStop = True
        Me.rdo044MSR010C110.Text = "病棟"
        Me.rdo044MSR010C110.UseVisualStyleBackColor = True
        '
        'rdo043MSR010C110
        '
        Me.rdo043MSR010C110.BackColorLinkControls = New String(-1) {}
        Me.rdo043MSR010C110.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo043MSR010C110.LinkControls = New String(-1) {}
        Me.rdo043MSR010C110.Location = New System.Drawing.Point(10, 5)
        Me.rdo043MSR010C110.Name = "rdo043MSR010C110"
        Me.rdo043MSR010C110.Size = New System.Drawing.Size(97, 19)
        Me.rdo043MSR010C110.TabIndex = 8
        Me.rdo043MSR010C110.TabStop = True
        Me.rdo043MSR010C110.Text = "指定なし"
        Me.rdo043MSR010C110.UseVisualStyleBackColor = True
        '
        'dte041MSR010C110
        '
        Me.dte041MSR010C110.DateValue = New Date(CType(0, Long))
        Me.dte041MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte041MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte041MSR010C110.Location = New System.Drawing.Point(355, 82)
        Me.dte041MSR010C110.Name = "dte041MSR010C110"
        Me.dte041MSR010C110.Size = New System.Drawing.Size(111, 24)
        Me.dte041MSR010C110.TabIndex = 6
        '
        'dte039MSR010C110
        '
        Me.dte039MSR010C110.DateValue = New Date(CType(0, Long))
        Me.dte039MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte039MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte039MSR010C110.Location = New System.Drawing.Point(217, 82)
        Me.dte039MSR010C110.Name = "dte039MSR010C110"
        Me.dte039MSR010C110.Size = New System.Drawing.Size(111, 24)
        Me.dte039MSR010C110.TabIndex = 4
        Me.dte039MSR010C110.ToDateLinkControl = "dte041MSR010C110"
        '
        'lbl040MSR010C110
        '
        Me.lbl040MSR010C110.Location = New System.Drawing.Point(329, 87)
        Me.lbl040MSR010C110.Name = "lbl040MSR010C110"
        Me.lbl040MSR010C110.Size = New System.Drawing.Size(23, 15)
        Me.lbl040MSR010C110.TabIndex = 5
        Me.lbl040MSR010C110.Text = "～"
        '
        'lbl038MSR010C110
        '
        Me.lbl038MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl038MSR010C110.Location = New System.Drawing.Point(136, 85)
        Me.lbl038MSR010C110.Name = "lbl038MSR010C110"
        Me.lbl038MSR010C110.Size = New System.Drawing.Size(60, 15)
        Me.lbl038MSR010C110.TabIndex = 3
        Me.lbl038MSR010C110.Text = "基準日"
        Me.lbl038MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl037MSR010C110
        '
        Me.lbl037MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl037MSR010C110.Location = New System.Drawing.Point(75, 58)
        Me.lbl037MSR010C110.Name = "lbl037MSR010C110"
        Me.lbl037MSR010C110.Size = New System.Drawing.Size(760, 15)
        Me.lbl037MSR010C110.TabIndex = 2
        Me.lbl037MSR010C110.Text = "ある期間に病院にいた患者、もしくはある診療科にいた患者、もしくはある病棟にいた患者を検索す" & _
            "る。"
        Me.lbl037MSR010C110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl036MSR010C110
        '
        Me.lbl036MSR010C110.BackColor = System.Drawing.SystemColors.Control
        Me.lbl036MSR010C110.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
