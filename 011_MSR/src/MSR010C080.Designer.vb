Partial Class MSR010C080
    Inherits MSR.MSR000C030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tpg001MSR010C080 = New System.Windows.Forms.TabPage()
        Me.dte089MSR010C080 = New TELREMEX.BT_Date()
        Me.dte087MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl088MSR010C080 = New System.Windows.Forms.Label()
        Me.chk086MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.lik085MSR010C080 = New TELREMEX.BT_Like()
        Me.txt084MSR010C080 = New TELREMEX.BT_TextBox()
        Me.chk083MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn080MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl082MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb081MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk079MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn076MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl078MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb077MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk075MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.msk074MSR010C080 = New TELREMEX.BT_Mask()
        Me.msk072MSR010C080 = New TELREMEX.BT_Mask()
        Me.lbl073MSR010C080 = New System.Windows.Forms.Label()
        Me.chk071MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.lik070MSR010C080 = New TELREMEX.BT_Like()
        Me.txt069MSR010C080 = New TELREMEX.BT_TextBox()
        Me.chk068MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn065MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl067MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb066MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk064MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb062MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl063MSR010C080 = New System.Windows.Forms.Label()
        Me.chk061MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.lik060MSR010C080 = New TELREMEX.BT_Like()
        Me.txt059MSR010C080 = New TELREMEX.BT_TextBox()
        Me.chk058MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn055MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl057MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb056MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk054MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb052MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl053MSR010C080 = New System.Windows.Forms.Label()
        Me.chk051MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte050MSR010C080 = New TELREMEX.BT_Date()
        Me.dte048MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl049MSR010C080 = New System.Windows.Forms.Label()
        Me.chk047MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte046MSR010C080 = New TELREMEX.BT_Date()
        Me.dte044MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl045MSR010C080 = New System.Windows.Forms.Label()
        Me.chk043MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte042MSR010C080 = New TELREMEX.BT_Date()
        Me.dte040MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl041MSR010C080 = New System.Windows.Forms.Label()
        Me.chk039MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte038MSR010C080 = New TELREMEX.BT_Date()
        Me.dte036MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl037MSR010C080 = New System.Windows.Forms.Label()
        Me.chk035MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb033MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl034MSR010C080 = New System.Windows.Forms.Label()
        Me.chk032MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb029MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl030MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb031MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk028MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn023MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl025MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb024MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk022MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb019MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl020MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb021MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk018MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb015MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl016MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb017MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk014MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb011MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl012MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb013MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk010MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.num009MSR010C080 = New TELREMEX.BT_Number()
        Me.lbl008MSR010C080 = New System.Windows.Forms.Label()
        Me.num007MSR010C080 = New TELREMEX.BT_Number()
        Me.chk006MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte005MSR010C080 = New TELREMEX.BT_Date()
        Me.dte003MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl004MSR010C080 = New System.Windows.Forms.Label()
        Me.chk002MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.tpg090MSR010C080 = New System.Windows.Forms.TabPage()
        Me.dte178MSR010C080 = New TELREMEX.BT_Date()
        Me.dte176MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl177MSR010C080 = New System.Windows.Forms.Label()
        Me.chk175MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.lik174MSR010C080 = New TELREMEX.BT_Like()
        Me.txt173MSR010C080 = New TELREMEX.BT_TextBox()
        Me.chk172MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn169MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl171MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb170MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk168MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn165MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl167MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb166MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk164MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.msk163MSR010C080 = New TELREMEX.BT_Mask()
        Me.msk161MSR010C080 = New TELREMEX.BT_Mask()
        Me.lbl162MSR010C080 = New System.Windows.Forms.Label()
        Me.chk160MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.lik159MSR010C080 = New TELREMEX.BT_Like()
        Me.txt158MSR010C080 = New TELREMEX.BT_TextBox()
        Me.chk157MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn154MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl156MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb155MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk153MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb151MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl152MSR010C080 = New System.Windows.Forms.Label()
        Me.chk150MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.lik149MSR010C080 = New TELREMEX.BT_Like()
        Me.txt148MSR010C080 = New TELREMEX.BT_TextBox()
        Me.chk147MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn144MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl146MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb145MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk143MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb141MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl142MSR010C080 = New System.Windows.Forms.Label()
        Me.chk140MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte139MSR010C080 = New TELREMEX.BT_Date()
        Me.dte137MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl138MSR010C080 = New System.Windows.Forms.Label()
        Me.chk136MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte135MSR010C080 = New TELREMEX.BT_Date()
        Me.dte133MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl134MSR010C080 = New System.Windows.Forms.Label()
        Me.chk132MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte131MSR010C080 = New TELREMEX.BT_Date()
        Me.dte129MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl130MSR010C080 = New System.Windows.Forms.Label()
        Me.chk128MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte127MSR010C080 = New TELREMEX.BT_Date()
        Me.dte125MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl126MSR010C080 = New System.Windows.Forms.Label()
        Me.chk124MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb122MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl123MSR010C080 = New System.Windows.Forms.Label()
        Me.chk121MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb118MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl119MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb120MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk117MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte114MSR010C080 = New TELREMEX.BT_Date()
        Me.dte112MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl113MSR010C080 = New System.Windows.Forms.Label()
        Me.chk111MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn108MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl110MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb109MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk107MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb104MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl105MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb106MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk103MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb100MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.lbl101MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb102MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk099MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.num098MSR010C080 = New TELREMEX.BT_Number()
        Me.lbl097MSR010C080 = New System.Windows.Forms.Label()
        Me.num096MSR010C080 = New TELREMEX.BT_Number()
        Me.chk095MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte094MSR010C080 = New TELREMEX.BT_Date()
        Me.dte092MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl093MSR010C080 = New System.Windows.Forms.Label()
        Me.chk091MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.tpg179MSR010C080 = New System.Windows.Forms.TabPage()
        Me.lbl256MSR010C080 = New System.Windows.Forms.Label()
        Me.lbl242MSR010C080 = New System.Windows.Forms.Label()
        Me.lbl228MSR010C080 = New System.Windows.Forms.Label()
        Me.lbl214MSR010C080 = New System.Windows.Forms.Label()
        Me.lbl200MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb255MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk254MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.pnl257MSR010C080 = New System.Windows.Forms.Panel()
        Me.cmb266MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.btn265MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl267MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb263MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk262MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.chk264MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb261MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk260MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb259MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk258MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb241MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk240MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.pnl243MSR010C080 = New System.Windows.Forms.Panel()
        Me.cmb252MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.btn251MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl253MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb249MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk248MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.chk250MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb247MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk246MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb245MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk244MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb227MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk226MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.pnl229MSR010C080 = New System.Windows.Forms.Panel()
        Me.cmb238MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.btn237MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl239MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb235MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk234MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.chk236MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb233MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk232MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb231MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk230MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb213MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk212MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.pnl215MSR010C080 = New System.Windows.Forms.Panel()
        Me.cmb224MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.btn223MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl225MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb221MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk220MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.chk222MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb219MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk218MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb217MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk216MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb199MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk198MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.pnl201MSR010C080 = New System.Windows.Forms.Panel()
        Me.cmb210MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.btn209MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl211MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb207MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk206MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.chk208MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb205MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk204MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb203MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk202MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.btn195MSR010C080 = New System.Windows.Forms.Button()
        Me.lbl197MSR010C080 = New System.Windows.Forms.Label()
        Me.cmb196MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk194MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte193MSR010C080 = New TELREMEX.BT_Date()
        Me.dte191MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl192MSR010C080 = New System.Windows.Forms.Label()
        Me.chk190MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte189MSR010C080 = New TELREMEX.BT_Date()
        Me.dte187MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl188MSR010C080 = New System.Windows.Forms.Label()
        Me.chk186MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.dte185MSR010C080 = New TELREMEX.BT_Date()
        Me.dte183MSR010C080 = New TELREMEX.BT_Date()
        Me.lbl184MSR010C080 = New System.Windows.Forms.Label()
        Me.chk182MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.cmb181MSR010C080 = New TELREMEX.BT_MultiComboBox()
        Me.chk180MSR010C080 = New TELREMEX.BT_CheckBox()
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR010C080.SuspendLayout()
        Me.tpg090MSR010C080.SuspendLayout()
        Me.tpg179MSR010C080.SuspendLayout()
        Me.pnl257MSR010C080.SuspendLayout()
        Me.pnl243MSR010C080.SuspendLayout()
        Me.pnl229MSR010C080.SuspendLayout()
        Me.pnl215MSR010C080.SuspendLayout()
        Me.pnl201MSR010C080.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR010C080)
        Me.tab001MSR000C020.Controls.Add(Me.tpg090MSR010C080)
        Me.tab001MSR000C020.Controls.Add(Me.tpg179MSR010C080)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg179MSR010C080, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg090MSR010C080, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg001MSR010C080, 0)
        '
        'tpg001MSR010C080
        '
        Me.tpg001MSR010C080.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR010C080.Controls.Add(Me.dte089MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte087MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl088MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk086MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lik085MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.txt084MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk083MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.btn080MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl082MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb081MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk079MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.btn076MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl078MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb077MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk075MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.msk074MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.msk072MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl073MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk071MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lik070MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.txt069MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk068MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.btn065MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl067MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb066MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk064MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb062MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl063MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk061MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lik060MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.txt059MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk058MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.btn055MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl057MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb056MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk054MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb052MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl053MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk051MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte050MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte048MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl049MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk047MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte046MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte044MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl045MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk043MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte042MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte040MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl041MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk039MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte038MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte036MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl037MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk035MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb033MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl034MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk032MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb029MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl030MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb031MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk028MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.btn023MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl025MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb024MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk022MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb019MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl020MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb021MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk018MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb015MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl016MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb017MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk014MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb011MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl012MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.cmb013MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk010MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.num009MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl008MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.num007MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk006MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte005MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.dte003MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.lbl004MSR010C080)
        Me.tpg001MSR010C080.Controls.Add(Me.chk002MSR010C080)
        Me.tpg001MSR010C080.Location = New System.Drawing.Point(4, 25)
        Me.tpg001MSR010C080.Name = "tpg001MSR010C080"
        Me.tpg001MSR010C080.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg001MSR010C080.Size = New System.Drawing.Size(1132, 411)
        Me.tpg001MSR010C080.TabIndex = 0
        Me.tpg001MSR010C080.Text = "診療録"
        '
        'dte089MSR010C080
        '
        Me.dte089MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte089MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte089MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte089MSR010C080.Location = New System.Drawing.Point(844, 359)
        Me.dte089MSR010C080.Name = "dte089MSR010C080"
        Me.dte089MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte089MSR010C080.TabIndex = 86
        '
        'dte087MSR010C080
        '
        Me.dte087MSR010C080.DateValue = New Date(CType(0, Long))
        Me.dte087MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte087MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte087MSR010C080.Location = New System.Drawing.Point(706, 359)
        Me.dte087MSR010C080.Name = "dte087MSR010C080"
        Me.dte087MSR010C080.Size = New System.Drawing.Size(111, 24)
        Me.dte087MSR010C080.TabIndex = 84
        Me.dte087MSR010C080.ToDateLinkControl = "dte089MSR010C080"
        '
        'lbl088MSR010C080
        '
        Me.lbl088MSR010C080.Location = New System.Drawing.Point(818, 364)
        Me.lbl088MSR010C080.Name = "lbl088MSR010C080"
        Me.lbl088MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl088MSR010C080.TabIndex = 85
        Me.lbl088MSR010C080.Text = "～"
        '
        'chk086MSR010C080
        '
        Me.chk086MSR010C080.Comment = ""
        Me.chk086MSR010C080.LinkControls = New String() {"dte087MSR010C080", "dte089MSR010C080"}
        Me.chk086MSR010C080.Location = New System.Drawing.Point(566, 361)
        Me.chk086MSR010C080.Name = "chk086MSR010C080"
        Me.chk086MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk086MSR010C080.TabIndex = 83
        Me.chk086MSR010C080.Text = "最終更新日"
        Me.chk086MSR010C080.UseVisualStyleBackColor = True
        '
        'lik085MSR010C080
        '
        Me.lik085MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik085MSR010C080.LinkNextFocusControl = "txt084MSR010C080"
        Me.lik085MSR010C080.Location = New System.Drawing.Point(706, 328)
        Me.lik085MSR010C080.Margin = New System.Windows.Forms.Padding(4)
        Me.lik085MSR010C080.Name = "lik085MSR010C080"
        Me.lik085MSR010C080.Size = New System.Drawing.Size(195, 22)
        Me.lik085MSR010C080.TabIndex = 82
        '
        'txt084MSR010C080
        '
        Me.txt084MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt084MSR010C080.Location = New System.Drawing.Point(706, 305)
        Me.txt084MSR010C080.MaxLength = 100
        Me.txt084MSR010C080.Name = "txt084MSR010C080"
        Me.txt084MSR010C080.Size = New System.Drawing.Size(280, 22)
        Me.txt084MSR010C080.TabIndex = 81
        '
        'chk083MSR010C080
        '
        Me.chk083MSR010C080.Comment = ""
        Me.chk083MSR010C080.LinkControls = New String() {"txt084MSR010C080", "lik085MSR010C080"}
        Me.chk083MSR010C080.Location = New System.Drawing.Point(566, 307)
        Me.chk083MSR010C080.Name = "chk083MSR010C080"
        Me.chk083MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk083MSR010C080.TabIndex = 80
        Me.chk083MSR010C080.Text = "備考"
        Me.chk083MSR010C080.UseVisualStyleBackColor = True
        '
        'btn080MSR010C080
        '
        Me.btn080MSR010C080.Location = New System.Drawing.Point(582, 278)
        Me.btn080MSR010C080.Name = "btn080MSR010C080"
        Me.btn080MSR010C080.Size = New System.Drawing.Size(95, 23)
        Me.btn080MSR010C080.TabIndex = 77
        Me.btn080MSR010C080.TabStop = False
        Me.btn080MSR010C080.Text = "返却取扱者"
        Me.btn080MSR010C080.UseVisualStyleBackColor = True
        '
        'lbl082MSR010C080
        '
        Me.lbl082MSR010C080.AutoEllipsis = True
        Me.lbl082MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl082MSR010C080.Location = New System.Drawing.Point(802, 279)
        Me.lbl082MSR010C080.Name = "lbl082MSR010C080"
        Me.lbl082MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl082MSR010C080.TabIndex = 79
        Me.lbl082MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb081MSR010C080
        '
        Me.cmb081MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb081MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb081MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb081MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb081MSR010C080.DropDownWidth = 235
        Me.cmb081MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb081MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb081MSR010C080.LinkControl = "lbl082MSR010C080"
        Me.cmb081MSR010C080.Location = New System.Drawing.Point(706, 278)
        Me.cmb081MSR010C080.MaxLength = 8
        Me.cmb081MSR010C080.Name = "cmb081MSR010C080"
        Me.cmb081MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb081MSR010C080.StaffCombo = True
        Me.cmb081MSR010C080.TabIndex = 78
        Me.cmb081MSR010C080.ValueMember = "STAFF_CD"
        '
        'chk079MSR010C080
        '
        Me.chk079MSR010C080.Comment = "職員コード"
        Me.chk079MSR010C080.LinkControls = New String() {"cmb081MSR010C080", "btn080MSR010C080"}
        Me.chk079MSR010C080.Location = New System.Drawing.Point(566, 280)
        Me.chk079MSR010C080.Name = "chk079MSR010C080"
        Me.chk079MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk079MSR010C080.TabIndex = 76
        Me.chk079MSR010C080.Tag = "　"
        Me.chk079MSR010C080.UseVisualStyleBackColor = True
        '
        'btn076MSR010C080
        '
        Me.btn076MSR010C080.Location = New System.Drawing.Point(582, 251)
        Me.btn076MSR010C080.Name = "btn076MSR010C080"
        Me.btn076MSR010C080.Size = New System.Drawing.Size(95, 23)
        Me.btn076MSR010C080.TabIndex = 73
        Me.btn076MSR010C080.TabStop = False
        Me.btn076MSR010C080.Text = "貸出取扱者"
        Me.btn076MSR010C080.UseVisualStyleBackColor = True
        '
        'lbl078MSR010C080
        '
        Me.lbl078MSR010C080.AutoEllipsis = True
        Me.lbl078MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl078MSR010C080.Location = New System.Drawing.Point(802, 252)
        Me.lbl078MSR010C080.Name = "lbl078MSR010C080"
        Me.lbl078MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl078MSR010C080.TabIndex = 75
        Me.lbl078MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb077MSR010C080
        '
        Me.cmb077MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb077MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb077MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb077MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb077MSR010C080.DropDownWidth = 235
        Me.cmb077MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb077MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb077MSR010C080.LinkControl = "lbl078MSR010C080"
        Me.cmb077MSR010C080.Location = New System.Drawing.Point(706, 251)
        Me.cmb077MSR010C080.MaxLength = 8
        Me.cmb077MSR010C080.Name = "cmb077MSR010C080"
        Me.cmb077MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb077MSR010C080.StaffCombo = True
        Me.cmb077MSR010C080.TabIndex = 74
        Me.cmb077MSR010C080.ValueMember = "STAFF_CD"
        '
        'chk075MSR010C080
        '
        Me.chk075MSR010C080.Comment = "職員コード"
        Me.chk075MSR010C080.LinkControls = New String() {"cmb077MSR010C080", "btn076MSR010C080"}
        Me.chk075MSR010C080.Location = New System.Drawing.Point(566, 253)
        Me.chk075MSR010C080.Name = "chk075MSR010C080"
        Me.chk075MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk075MSR010C080.TabIndex = 72
        Me.chk075MSR010C080.Tag = "　"
        Me.chk075MSR010C080.UseVisualStyleBackColor = True
        '
        'msk074MSR010C080
        '
        Me.msk074MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk074MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk074MSR010C080.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk074MSR010C080.Location = New System.Drawing.Point(820, 224)
        Me.msk074MSR010C080.Mask = "D0000-0000"
        Me.msk074MSR010C080.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk074MSR010C080.Name = "msk074MSR010C080"
        Me.msk074MSR010C080.ResetOnSpace = False
        Me.msk074MSR010C080.Size = New System.Drawing.Size(87, 22)
        Me.msk074MSR010C080.TabIndex = 71
        '
        'msk072MSR010C080
        '
        Me.msk072MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk072MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk072MSR010C080.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk072MSR010C080.Location = New System.Drawing.Point(706, 224)
        Me.msk072MSR010C080.Mask = "D0000-0000"
        Me.msk072MSR010C080.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk072MSR010C080.Name = "msk072MSR010C080"
        Me.msk072MSR010C080.ResetOnSpace = False
        Me.msk072MSR010C080.Size = New System.Drawing.Size(87, 22)
        Me.msk072MSR010C080.TabIndex = 69
        '
        'lbl073MSR010C080
        '
        Me.lbl073MSR010C080.Location = New System.Drawing.Point(794, 228)
        Me.lbl073MSR010C080.Name = "lbl073MSR010C080"
        Me.lbl073MSR010C080.Size = New System.Drawing.Size(23, 15)
        Me.lbl073MSR010C080.TabIndex = 70
        Me.lbl073MSR010C080.Text = "～"
        '
        'chk071MSR010C080
        '
        Me.chk071MSR010C080.LinkControls = New String() {"msk072MSR010C080", "msk074MSR010C080"}
        Me.chk071MSR010C080.Location = New System.Drawing.Point(566, 226)
        Me.chk071MSR010C080.Name = "chk071MSR010C080"
        Me.chk071MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk071MSR010C080.TabIndex = 68
        Me.chk071MSR010C080.Text = "伝票番号"
        Me.chk071MSR010C080.UseVisualStyleBackColor = True
        '
        'lik070MSR010C080
        '
        Me.lik070MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik070MSR010C080.LinkNextFocusControl = "txt069MSR010C080"
        Me.lik070MSR010C080.Location = New System.Drawing.Point(706, 193)
        Me.lik070MSR010C080.Margin = New System.Windows.Forms.Padding(4)
        Me.lik070MSR010C080.Name = "lik070MSR010C080"
        Me.lik070MSR010C080.Size = New System.Drawing.Size(195, 22)
        Me.lik070MSR010C080.TabIndex = 67
        '
        'txt069MSR010C080
        '
        Me.txt069MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt069MSR010C080.Location = New System.Drawing.Point(706, 170)
        Me.txt069MSR010C080.MaxLength = 30
        Me.txt069MSR010C080.Name = "txt069MSR010C080"
        Me.txt069MSR010C080.Size = New System.Drawing.Size(280, 22)
        Me.txt069MSR010C080.TabIndex = 66
        '
        'chk068MSR010C080
        '
        Me.chk068MSR010C080.Comment = ""
        Me.chk068MSR010C080.LinkControls = New String() {"txt069MSR010C080", "lik070MSR010C080"}
        Me.chk068MSR010C080.Location = New System.Drawing.Point(566, 172)
        Me.chk068MSR010C080.Name = "chk068MSR010C080"
        Me.chk068MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk068MSR010C080.TabIndex = 65
        Me.chk068MSR010C080.Text = "帯出者名"
        Me.chk068MSR010C080.UseVisualStyleBackColor = True
        '
        'btn065MSR010C080
        '
        Me.btn065MSR010C080.Location = New System.Drawing.Point(582, 143)
        Me.btn065MSR010C080.Name = "btn065MSR010C080"
        Me.btn065MSR010C080.Size = New System.Drawing.Size(95, 23)
        Me.btn065MSR010C080.TabIndex = 62
        Me.btn065MSR010C080.TabStop = False
        Me.btn065MSR010C080.Text = "帯出者氏名"
        Me.btn065MSR010C080.UseVisualStyleBackColor = True
        '
        'lbl067MSR010C080
        '
        Me.lbl067MSR010C080.AutoEllipsis = True
        Me.lbl067MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl067MSR010C080.Location = New System.Drawing.Point(802, 144)
        Me.lbl067MSR010C080.Name = "lbl067MSR010C080"
        Me.lbl067MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl067MSR010C080.TabIndex = 64
        Me.lbl067MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb066MSR010C080
        '
        Me.cmb066MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb066MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb066MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb066MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb066MSR010C080.DropDownWidth = 235
        Me.cmb066MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb066MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb066MSR010C080.LinkControl = "lbl067MSR010C080"
        Me.cmb066MSR010C080.Location = New System.Drawing.Point(706, 143)
        Me.cmb066MSR010C080.MaxLength = 8
        Me.cmb066MSR010C080.Name = "cmb066MSR010C080"
        Me.cmb066MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb066MSR010C080.StaffCombo = True
        Me.cmb066MSR010C080.TabIndex = 63
        Me.cmb066MSR010C080.ValueMember = "STAFF_CD"
        '
        'chk064MSR010C080
        '
        Me.chk064MSR010C080.Comment = "職員コード"
        Me.chk064MSR010C080.LinkControls = New String() {"cmb066MSR010C080", "btn065MSR010C080"}
        Me.chk064MSR010C080.Location = New System.Drawing.Point(566, 145)
        Me.chk064MSR010C080.Name = "chk064MSR010C080"
        Me.chk064MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk064MSR010C080.TabIndex = 61
        Me.chk064MSR010C080.Tag = "　"
        Me.chk064MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb062MSR010C080
        '
        Me.cmb062MSR010C080.ColWidths = New String() {"3", "20"}
        Me.cmb062MSR010C080.DisplayMember = "STAFFDIV_CD"
        Me.cmb062MSR010C080.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb062MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb062MSR010C080.DropDownWidth = 196
        Me.cmb062MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb062MSR010C080.FormattingEnabled = True
        Me.cmb062MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb062MSR010C080.LinkControl = "lbl063MSR010C080"
        Me.cmb062MSR010C080.Location = New System.Drawing.Point(706, 116)
        Me.cmb062MSR010C080.MaxLength = 3
        Me.cmb062MSR010C080.Name = "cmb062MSR010C080"
        Me.cmb062MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb062MSR010C080.TabIndex = 59
        Me.cmb062MSR010C080.ValueMember = "STAFFDIV_CD"
        '
        'lbl063MSR010C080
        '
        Me.lbl063MSR010C080.AutoEllipsis = True
        Me.lbl063MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl063MSR010C080.Location = New System.Drawing.Point(764, 117)
        Me.lbl063MSR010C080.Name = "lbl063MSR010C080"
        Me.lbl063MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl063MSR010C080.TabIndex = 60
        Me.lbl063MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk061MSR010C080
        '
        Me.chk061MSR010C080.Comment = ""
        Me.chk061MSR010C080.LinkControls = New String() {"cmb062MSR010C080"}
        Me.chk061MSR010C080.Location = New System.Drawing.Point(566, 118)
        Me.chk061MSR010C080.Name = "chk061MSR010C080"
        Me.chk061MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk061MSR010C080.TabIndex = 58
        Me.chk061MSR010C080.Text = "帯出者部門"
        Me.chk061MSR010C080.UseVisualStyleBackColor = True
        '
        'lik060MSR010C080
        '
        Me.lik060MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik060MSR010C080.LinkNextFocusControl = "txt059MSR010C080"
        Me.lik060MSR010C080.Location = New System.Drawing.Point(706, 85)
        Me.lik060MSR010C080.Margin = New System.Windows.Forms.Padding(4)
        Me.lik060MSR010C080.Name = "lik060MSR010C080"
        Me.lik060MSR010C080.Size = New System.Drawing.Size(195, 22)
        Me.lik060MSR010C080.TabIndex = 57
        '
        'txt059MSR010C080
        '
        Me.txt059MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt059MSR010C080.Location = New System.Drawing.Point(706, 62)
        Me.txt059MSR010C080.MaxLength = 20
        Me.txt059MSR010C080.Name = "txt059MSR010C080"
        Me.txt059MSR010C080.Size = New System.Drawing.Size(280, 22)
        Me.txt059MSR010C080.TabIndex = 56
        '
        'chk058MSR010C080
        '
        Me.chk058MSR010C080.Comment = "検査名"
        Me.chk058MSR010C080.LinkControls = New String() {"txt059MSR010C080", "lik060MSR010C080"}
        Me.chk058MSR010C080.Location = New System.Drawing.Point(566, 64)
        Me.chk058MSR010C080.Name = "chk058MSR010C080"
        Me.chk058MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk058MSR010C080.TabIndex = 55
        Me.chk058MSR010C080.Text = "借用者名"
        Me.chk058MSR010C080.UseVisualStyleBackColor = True
        '
        'btn055MSR010C080
        '
        Me.btn055MSR010C080.Location = New System.Drawing.Point(582, 36)
        Me.btn055MSR010C080.Name = "btn055MSR010C080"
        Me.btn055MSR010C080.Size = New System.Drawing.Size(95, 23)
        Me.btn055MSR010C080.TabIndex = 52
        Me.btn055MSR010C080.TabStop = False
        Me.btn055MSR010C080.Text = "借用者氏名"
        Me.btn055MSR010C080.UseVisualStyleBackColor = True
        '
        'lbl057MSR010C080
        '
        Me.lbl057MSR010C080.AutoEllipsis = True
        Me.lbl057MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl057MSR010C080.Location = New System.Drawing.Point(802, 37)
        Me.lbl057MSR010C080.Name = "lbl057MSR010C080"
        Me.lbl057MSR010C080.Size = New System.Drawing.Size(135, 20)
        Me.lbl057MSR010C080.TabIndex = 54
        Me.lbl057MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb056MSR010C080
        '
        Me.cmb056MSR010C080.ColWidths = New String() {"8", "20"}
        Me.cmb056MSR010C080.DisplayMember = "STAFF_CD"
        Me.cmb056MSR010C080.DisplayMemberEx = "STAFF_NM"
        Me.cmb056MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb056MSR010C080.DropDownWidth = 235
        Me.cmb056MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb056MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb056MSR010C080.LinkControl = "lbl057MSR010C080"
        Me.cmb056MSR010C080.Location = New System.Drawing.Point(706, 36)
        Me.cmb056MSR010C080.MaxLength = 8
        Me.cmb056MSR010C080.Name = "cmb056MSR010C080"
        Me.cmb056MSR010C080.Size = New System.Drawing.Size(93, 23)
        Me.cmb056MSR010C080.StaffCombo = True
        Me.cmb056MSR010C080.TabIndex = 53
        Me.cmb056MSR010C080.ValueMember = "STAFF_CD"
        '
        'chk054MSR010C080
        '
        Me.chk054MSR010C080.Comment = "職員コード"
        Me.chk054MSR010C080.LinkControls = New String() {"cmb056MSR010C080", "btn055MSR010C080"}
        Me.chk054MSR010C080.Location = New System.Drawing.Point(566, 38)
        Me.chk054MSR010C080.Name = "chk054MSR010C080"
        Me.chk054MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk054MSR010C080.TabIndex = 51
        Me.chk054MSR010C080.Tag = "　"
        Me.chk054MSR010C080.UseVisualStyleBackColor = True
        '
        'cmb052MSR010C080
        '
        Me.cmb052MSR010C080.ColWidths = New String() {"3", "20"}
        Me.cmb052MSR010C080.DisplayMember = "STAFFDIV_CD"
        Me.cmb052MSR010C080.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb052MSR010C080.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb052MSR010C080.DropDownWidth = 196
        Me.cmb052MSR010C080.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb052MSR010C080.FormattingEnabled = True
        Me.cmb052MSR010C080.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb052MSR010C080.LinkControl = "lbl053MSR010C080"
        Me.cmb052MSR010C080.Location = New System.Drawing.Point(706, 8)
        Me.cmb052MSR010C080.MaxLength = 3
        Me.cmb052MSR010C080.Name = "cmb052MSR010C080"
        Me.cmb052MSR010C080.Size = New System.Drawing.Size(55, 23)
        Me.cmb052MSR010C080.TabIndex = 49
        Me.cmb052MSR010C080.ValueMember = "STAFFDIV_CD"
        '
        'lbl053MSR010C080
        '
        Me.lbl053MSR010C080.AutoEllipsis = True
        Me.lbl053MSR010C080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl053MSR010C080.Location = New System.Drawing.Point(764, 9)
        Me.lbl053MSR010C080.Name = "lbl053MSR010C080"
        Me.lbl053MSR010C080.Size = New System.Drawing.Size(170, 20)
        Me.lbl053MSR010C080.TabIndex = 50
        Me.lbl053MSR010C080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk051MSR010C080
        '
        Me.chk051MSR010C080.Comment = ""
        Me.chk051MSR010C080.LinkControls = New String() {"cmb052MSR010C080"}
        Me.chk051MSR010C080.Location = New System.Drawing.Point(566, 10)
        Me.chk051MSR010C080.Name = "chk051MSR010C080"
        Me.chk051MSR010C080.Size = New System.Drawing.Size(140, 19)
        Me.chk051MSR010C080.TabIndex = 48
        Me.chk051MSR010C080.Text = "借用者部門"
        Me.chk051MSR010C080.UseVisualStyleBackColor = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
