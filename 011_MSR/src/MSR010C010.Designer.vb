Partial Class MSR010C010
    Inherits MSR.MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tpg001MSR010C010 = New System.Windows.Forms.TabPage()
        Me.msk005MSR010C010 = New TELREMEX.BT_Mask()
        Me.msk003MSR010C010 = New TELREMEX.BT_Mask()
        Me.lbl004MSR010C010 = New System.Windows.Forms.Label()
        Me.dte022MSR010C010 = New TELREMEX.BT_Date()
        Me.dte020MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl021MSR010C010 = New System.Windows.Forms.Label()
        Me.chk019MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte018MSR010C010 = New TELREMEX.BT_Date()
        Me.dte016MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl017MSR010C010 = New System.Windows.Forms.Label()
        Me.chk015MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb013MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl014MSR010C010 = New System.Windows.Forms.Label()
        Me.chk012MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.lik011MSR010C010 = New TELREMEX.BT_Like()
        Me.txt010MSR010C010 = New TELREMEX.BT_TextBox()
        Me.chk009MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.lik008MSR010C010 = New TELREMEX.BT_Like()
        Me.txt007MSR010C010 = New TELREMEX.BT_TextBox()
        Me.chk006MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk002MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tpg023MSR010C010 = New System.Windows.Forms.TabPage()
        Me.num082MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl081MSR010C010 = New System.Windows.Forms.Label()
        Me.num080MSR010C010 = New TELREMEX.BT_Number()
        Me.txt084MSR010C010 = New TELREMEX.BT_TextBox()
        Me.chk083MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk079MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk076MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb077MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl078MSR010C010 = New System.Windows.Forms.Label()
        Me.chk073MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb074MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl075MSR010C010 = New System.Windows.Forms.Label()
        Me.num072MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl071MSR010C010 = New System.Windows.Forms.Label()
        Me.num070MSR010C010 = New TELREMEX.BT_Number()
        Me.chk069MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk065MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb068MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb066MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl067MSR010C010 = New System.Windows.Forms.Label()
        Me.chk061MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb064MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb062MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl063MSR010C010 = New System.Windows.Forms.Label()
        Me.lbl060MSR010C010 = New System.Windows.Forms.Label()
        Me.num059MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl058MSR010C010 = New System.Windows.Forms.Label()
        Me.num057MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl056MSR010C010 = New System.Windows.Forms.Label()
        Me.lbl055MSR010C010 = New System.Windows.Forms.Label()
        Me.num054MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl053MSR010C010 = New System.Windows.Forms.Label()
        Me.num052MSR010C010 = New TELREMEX.BT_Number()
        Me.chk051MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte050MSR010C010 = New TELREMEX.BT_Date()
        Me.dte048MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl049MSR010C010 = New System.Windows.Forms.Label()
        Me.chk047MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte046MSR010C010 = New TELREMEX.BT_Date()
        Me.dte044MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl045MSR010C010 = New System.Windows.Forms.Label()
        Me.chk043MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk039MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb042MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb040MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl041MSR010C010 = New System.Windows.Forms.Label()
        Me.btn036MSR010C010 = New System.Windows.Forms.Button()
        Me.lbl038MSR010C010 = New System.Windows.Forms.Label()
        Me.cmb037MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk035MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk032MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb033MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl034MSR010C010 = New System.Windows.Forms.Label()
        Me.chk028MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb031MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb029MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl030MSR010C010 = New System.Windows.Forms.Label()
        Me.msk027MSR010C010 = New TELREMEX.BT_Mask()
        Me.msk025MSR010C010 = New TELREMEX.BT_Mask()
        Me.lbl026MSR010C010 = New System.Windows.Forms.Label()
        Me.chk024MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tpg085MSR010C010 = New System.Windows.Forms.TabPage()
        Me.dte182MSR010C010 = New TELREMEX.BT_Date()
        Me.dte180MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl181MSR010C010 = New System.Windows.Forms.Label()
        Me.chk179MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte178MSR010C010 = New TELREMEX.BT_Date()
        Me.dte176MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl177MSR010C010 = New System.Windows.Forms.Label()
        Me.chk175MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.num163MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl162MSR010C010 = New System.Windows.Forms.Label()
        Me.num161MSR010C010 = New TELREMEX.BT_Number()
        Me.chk160MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.num125MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl124MSR010C010 = New System.Windows.Forms.Label()
        Me.num123MSR010C010 = New TELREMEX.BT_Number()
        Me.chk122MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb121MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk118MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb119MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl120MSR010C010 = New System.Windows.Forms.Label()
        Me.msk117MSR010C010 = New TELREMEX.BT_Mask()
        Me.msk115MSR010C010 = New TELREMEX.BT_Mask()
        Me.lbl116MSR010C010 = New System.Windows.Forms.Label()
        Me.chk114MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.btn172MSR010C010 = New System.Windows.Forms.Button()
        Me.lbl174MSR010C010 = New System.Windows.Forms.Label()
        Me.cmb173MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk171MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte170MSR010C010 = New TELREMEX.BT_Date()
        Me.dte168MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl169MSR010C010 = New System.Windows.Forms.Label()
        Me.chk167MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk164MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb165MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl166MSR010C010 = New System.Windows.Forms.Label()
        Me.lbl147MSR010C010 = New System.Windows.Forms.Label()
        Me.num159MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl158MSR010C010 = New System.Windows.Forms.Label()
        Me.num157MSR010C010 = New TELREMEX.BT_Number()
        Me.chk156MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk152MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb155MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb153MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl154MSR010C010 = New System.Windows.Forms.Label()
        Me.chk148MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb151MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb149MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl150MSR010C010 = New System.Windows.Forms.Label()
        Me.num146MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl145MSR010C010 = New System.Windows.Forms.Label()
        Me.num144MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl143MSR010C010 = New System.Windows.Forms.Label()
        Me.lbl142MSR010C010 = New System.Windows.Forms.Label()
        Me.num141MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl140MSR010C010 = New System.Windows.Forms.Label()
        Me.num139MSR010C010 = New TELREMEX.BT_Number()
        Me.chk138MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte137MSR010C010 = New TELREMEX.BT_Date()
        Me.dte135MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl136MSR010C010 = New System.Windows.Forms.Label()
        Me.chk134MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte133MSR010C010 = New TELREMEX.BT_Date()
        Me.dte131MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl132MSR010C010 = New System.Windows.Forms.Label()
        Me.chk130MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk126MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb129MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb127MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl128MSR010C010 = New System.Windows.Forms.Label()
        Me.cmb106MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb099MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.btn111MSR010C010 = New System.Windows.Forms.Button()
        Me.lbl113MSR010C010 = New System.Windows.Forms.Label()
        Me.cmb112MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk110MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb101MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk100MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk107MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb108MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl109MSR010C010 = New System.Windows.Forms.Label()
        Me.chk105MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk102MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb103MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl104MSR010C010 = New System.Windows.Forms.Label()
        Me.chk096MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb097MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl098MSR010C010 = New System.Windows.Forms.Label()
        Me.msk095MSR010C010 = New TELREMEX.BT_Mask()
        Me.msk093MSR010C010 = New TELREMEX.BT_Mask()
        Me.lbl094MSR010C010 = New System.Windows.Forms.Label()
        Me.chk092MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb091MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk090MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb089MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk088MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb087MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk086MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tpg183MSR010C010 = New System.Windows.Forms.TabPage()
        Me.lbl197MSR010C010 = New System.Windows.Forms.Label()
        Me.chk191MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb192MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl193MSR010C010 = New System.Windows.Forms.Label()
        Me.chk194MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb195MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl196MSR010C010 = New System.Windows.Forms.Label()
        Me.dte190MSR010C010 = New TELREMEX.BT_Date()
        Me.dte188MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl189MSR010C010 = New System.Windows.Forms.Label()
        Me.chk187MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk184MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb185MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl186MSR010C010 = New System.Windows.Forms.Label()
        Me.tpg198MSR010C010 = New System.Windows.Forms.TabPage()
        Me.dte251MSR010C010 = New TELREMEX.BT_Date()
        Me.dte249MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl250MSR010C010 = New System.Windows.Forms.Label()
        Me.chk248MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk245MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb246MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl247MSR010C010 = New System.Windows.Forms.Label()
        Me.cmb244MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk243MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb242MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk241MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb240MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk239MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb238MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk237MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb236MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk235MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb234MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk233MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.msk232MSR010C010 = New TELREMEX.BT_Mask()
        Me.msk230MSR010C010 = New TELREMEX.BT_Mask()
        Me.lbl231MSR010C010 = New System.Windows.Forms.Label()
        Me.chk229MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.txt228MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt226MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl227MSR010C010 = New System.Windows.Forms.Label()
        Me.chk225MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.txt224MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt222MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl223MSR010C010 = New System.Windows.Forms.Label()
        Me.chk221MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.txt220MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt218MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl219MSR010C010 = New System.Windows.Forms.Label()
        Me.chk217MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.txt210MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt208MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl209MSR010C010 = New System.Windows.Forms.Label()
        Me.chk207MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.lik213MSR010C010 = New TELREMEX.BT_Like()
        Me.txt212MSR010C010 = New TELREMEX.BT_TextBox()
        Me.chk211MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb202MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk214MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb215MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl216MSR010C010 = New System.Windows.Forms.Label()
        Me.chk199MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb200MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl201MSR010C010 = New System.Windows.Forms.Label()
        Me.txt206MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt204MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl205MSR010C010 = New System.Windows.Forms.Label()
        Me.chk203MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tpg252MSR010C010 = New System.Windows.Forms.TabPage()
        Me.lik300MSR010C010 = New TELREMEX.BT_Like()
        Me.txt299MSR010C010 = New TELREMEX.BT_TextBox()
        Me.chk298MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.txt297MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt295MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl296MSR010C010 = New System.Windows.Forms.Label()
        Me.chk294MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.btn291MSR010C010 = New System.Windows.Forms.Button()
        Me.lbl293MSR010C010 = New System.Windows.Forms.Label()
        Me.cmb292MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk290MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk287MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb288MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl289MSR010C010 = New System.Windows.Forms.Label()
        Me.num286MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl285MSR010C010 = New System.Windows.Forms.Label()
        Me.num284MSR010C010 = New TELREMEX.BT_Number()
        Me.chk283MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.num282MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl281MSR010C010 = New System.Windows.Forms.Label()
        Me.num280MSR010C010 = New TELREMEX.BT_Number()
        Me.chk279MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk276MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb277MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl278MSR010C010 = New System.Windows.Forms.Label()
        Me.dte275MSR010C010 = New TELREMEX.BT_Date()
        Me.dte273MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl274MSR010C010 = New System.Windows.Forms.Label()
        Me.chk272MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.txt271MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt269MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl270MSR010C010 = New System.Windows.Forms.Label()
        Me.chk268MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.txt264MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt262MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl263MSR010C010 = New System.Windows.Forms.Label()
        Me.chk261MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.lik267MSR010C010 = New TELREMEX.BT_Like()
        Me.txt266MSR010C010 = New TELREMEX.BT_TextBox()
        Me.chk265MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb256MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk253MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb254MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl255MSR010C010 = New System.Windows.Forms.Label()
        Me.txt260MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt258MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl259MSR010C010 = New System.Windows.Forms.Label()
        Me.chk257MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tpg301MSR010C010 = New System.Windows.Forms.TabPage()
        Me.txt313MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt311MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl312MSR010C010 = New System.Windows.Forms.Label()
        Me.chk310MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb305MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk302MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb303MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl304MSR010C010 = New System.Windows.Forms.Label()
        Me.lik316MSR010C010 = New TELREMEX.BT_Like()
        Me.txt315MSR010C010 = New TELREMEX.BT_TextBox()
        Me.chk314MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.txt309MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt307MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl308MSR010C010 = New System.Windows.Forms.Label()
        Me.chk306MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte320MSR010C010 = New TELREMEX.BT_Date()
        Me.dte318MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl319MSR010C010 = New System.Windows.Forms.Label()
        Me.chk317MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tpg321MSR010C010 = New System.Windows.Forms.TabPage()
        Me.dte340MSR010C010 = New TELREMEX.BT_Date()
        Me.dte338MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl339MSR010C010 = New System.Windows.Forms.Label()
        Me.chk337MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.txt333MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt331MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl332MSR010C010 = New System.Windows.Forms.Label()
        Me.chk330MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb325MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk322MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb323MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl324MSR010C010 = New System.Windows.Forms.Label()
        Me.lik336MSR010C010 = New TELREMEX.BT_Like()
        Me.txt335MSR010C010 = New TELREMEX.BT_TextBox()
        Me.chk334MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.txt329MSR010C010 = New TELREMEX.BT_TextBox()
        Me.txt327MSR010C010 = New TELREMEX.BT_TextBox()
        Me.lbl328MSR010C010 = New System.Windows.Forms.Label()
        Me.chk326MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tpg341MSR010C010 = New System.Windows.Forms.TabPage()
        Me.chk389MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb390MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk387MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb388MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk385MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb386MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.num384MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl383MSR010C010 = New System.Windows.Forms.Label()
        Me.num382MSR010C010 = New TELREMEX.BT_Number()
        Me.chk381MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk378MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb379MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl380MSR010C010 = New System.Windows.Forms.Label()
        Me.chk375MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb376MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk373MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb374MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk370MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb371MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl372MSR010C010 = New System.Windows.Forms.Label()
        Me.num369MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl368MSR010C010 = New System.Windows.Forms.Label()
        Me.num367MSR010C010 = New TELREMEX.BT_Number()
        Me.chk366MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.lbl365MSR010C010 = New System.Windows.Forms.Label()
        Me.num364MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl363MSR010C010 = New System.Windows.Forms.Label()
        Me.num362MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl361MSR010C010 = New System.Windows.Forms.Label()
        Me.lbl360MSR010C010 = New System.Windows.Forms.Label()
        Me.num359MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl358MSR010C010 = New System.Windows.Forms.Label()
        Me.num357MSR010C010 = New TELREMEX.BT_Number()
        Me.chk356MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.lbl355MSR010C010 = New System.Windows.Forms.Label()
        Me.num354MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl353MSR010C010 = New System.Windows.Forms.Label()
        Me.num352MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl351MSR010C010 = New System.Windows.Forms.Label()
        Me.lbl350MSR010C010 = New System.Windows.Forms.Label()
        Me.num349MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl348MSR010C010 = New System.Windows.Forms.Label()
        Me.num347MSR010C010 = New TELREMEX.BT_Number()
        Me.chk346MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte345MSR010C010 = New TELREMEX.BT_Date()
        Me.dte343MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl344MSR010C010 = New System.Windows.Forms.Label()
        Me.chk342MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tpg391MSR010C010 = New System.Windows.Forms.TabPage()
        Me.num422MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl421MSR010C010 = New System.Windows.Forms.Label()
        Me.num420MSR010C010 = New TELREMEX.BT_Number()
        Me.chk419MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk399MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb400MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl401MSR010C010 = New System.Windows.Forms.Label()
        Me.dte405MSR010C010 = New TELREMEX.BT_Date()
        Me.dte403MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl404MSR010C010 = New System.Windows.Forms.Label()
        Me.chk402MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk392MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb393MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl394MSR010C010 = New System.Windows.Forms.Label()
        Me.chk416MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb417MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl418MSR010C010 = New System.Windows.Forms.Label()
        Me.lbl415MSR010C010 = New System.Windows.Forms.Label()
        Me.num414MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl413MSR010C010 = New System.Windows.Forms.Label()
        Me.num412MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl411MSR010C010 = New System.Windows.Forms.Label()
        Me.lbl410MSR010C010 = New System.Windows.Forms.Label()
        Me.num409MSR010C010 = New TELREMEX.BT_Number()
        Me.lbl408MSR010C010 = New System.Windows.Forms.Label()
        Me.num407MSR010C010 = New TELREMEX.BT_Number()
        Me.chk406MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte398MSR010C010 = New TELREMEX.BT_Date()
        Me.dte396MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl397MSR010C010 = New System.Windows.Forms.Label()
        Me.chk395MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tpg423MSR010C010 = New System.Windows.Forms.TabPage()
        Me.msk477MSR010C010 = New TELREMEX.BT_Mask()
        Me.msk475MSR010C010 = New TELREMEX.BT_Mask()
        Me.lbl476MSR010C010 = New System.Windows.Forms.Label()
        Me.chk474MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.lik473MSR010C010 = New TELREMEX.BT_Like()
        Me.txt472MSR010C010 = New TELREMEX.BT_TextBox()
        Me.chk471MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.btn468MSR010C010 = New System.Windows.Forms.Button()
        Me.lbl470MSR010C010 = New System.Windows.Forms.Label()
        Me.cmb469MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk467MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk464MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb465MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl466MSR010C010 = New System.Windows.Forms.Label()
        Me.dte463MSR010C010 = New TELREMEX.BT_Date()
        Me.dte461MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl462MSR010C010 = New System.Windows.Forms.Label()
        Me.chk460MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte459MSR010C010 = New TELREMEX.BT_Date()
        Me.dte457MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl458MSR010C010 = New System.Windows.Forms.Label()
        Me.chk456MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte455MSR010C010 = New TELREMEX.BT_Date()
        Me.dte453MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl454MSR010C010 = New System.Windows.Forms.Label()
        Me.chk452MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk445MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb448MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb446MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl447MSR010C010 = New System.Windows.Forms.Label()
        Me.btn441MSR010C010 = New System.Windows.Forms.Button()
        Me.lbl443MSR010C010 = New System.Windows.Forms.Label()
        Me.cmb442MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk440MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk436MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb439MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb437MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl438MSR010C010 = New System.Windows.Forms.Label()
        Me.chk432MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb435MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb433MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl434MSR010C010 = New System.Windows.Forms.Label()
        Me.chk428MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb431MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb429MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl430MSR010C010 = New System.Windows.Forms.Label()
        Me.chk449MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb450MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl451MSR010C010 = New System.Windows.Forms.Label()
        Me.dte427MSR010C010 = New TELREMEX.BT_Date()
        Me.dte425MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl426MSR010C010 = New System.Windows.Forms.Label()
        Me.chk424MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tpg478MSR010C010 = New System.Windows.Forms.TabPage()
        Me.dte498MSR010C010 = New TELREMEX.BT_Date()
        Me.dte496MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl497MSR010C010 = New System.Windows.Forms.Label()
        Me.chk495MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.msk532MSR010C010 = New TELREMEX.BT_Mask()
        Me.msk530MSR010C010 = New TELREMEX.BT_Mask()
        Me.lbl531MSR010C010 = New System.Windows.Forms.Label()
        Me.chk529MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.lik528MSR010C010 = New TELREMEX.BT_Like()
        Me.txt527MSR010C010 = New TELREMEX.BT_TextBox()
        Me.chk526MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.btn523MSR010C010 = New System.Windows.Forms.Button()
        Me.lbl525MSR010C010 = New System.Windows.Forms.Label()
        Me.cmb524MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk522MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk519MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb520MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl521MSR010C010 = New System.Windows.Forms.Label()
        Me.dte518MSR010C010 = New TELREMEX.BT_Date()
        Me.dte516MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl517MSR010C010 = New System.Windows.Forms.Label()
        Me.chk515MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte514MSR010C010 = New TELREMEX.BT_Date()
        Me.dte512MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl513MSR010C010 = New System.Windows.Forms.Label()
        Me.chk511MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.dte510MSR010C010 = New TELREMEX.BT_Date()
        Me.dte508MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl509MSR010C010 = New System.Windows.Forms.Label()
        Me.chk507MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk500MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb503MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb501MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl502MSR010C010 = New System.Windows.Forms.Label()
        Me.chk504MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb505MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl506MSR010C010 = New System.Windows.Forms.Label()
        Me.btn492MSR010C010 = New System.Windows.Forms.Button()
        Me.lbl494MSR010C010 = New System.Windows.Forms.Label()
        Me.cmb493MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.chk491MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.chk487MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb490MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb488MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl489MSR010C010 = New System.Windows.Forms.Label()
        Me.chk483MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.cmb486MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb484MSR010C010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl485MSR010C010 = New System.Windows.Forms.Label()
        Me.dte482MSR010C010 = New TELREMEX.BT_Date()
        Me.dte480MSR010C010 = New TELREMEX.BT_Date()
        Me.lbl481MSR010C010 = New System.Windows.Forms.Label()
        Me.chk479MSR010C010 = New TELREMEX.BT_CheckBox()
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR010C010.SuspendLayout()
        Me.tpg023MSR010C010.SuspendLayout()
        Me.tpg085MSR010C010.SuspendLayout()
        Me.tpg183MSR010C010.SuspendLayout()
        Me.tpg198MSR010C010.SuspendLayout()
        Me.tpg252MSR010C010.SuspendLayout()
        Me.tpg301MSR010C010.SuspendLayout()
        Me.tpg321MSR010C010.SuspendLayout()
        Me.tpg341MSR010C010.SuspendLayout()
        Me.tpg391MSR010C010.SuspendLayout()
        Me.tpg423MSR010C010.SuspendLayout()
        Me.tpg478MSR010C010.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg023MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg085MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg183MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg198MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg252MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg301MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg321MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg341MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg391MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg423MSR010C010)
        Me.tab001MSR000C020.Controls.Add(Me.tpg478MSR010C010)
        '
        'tpg001MSR010C010
        '
        Me.tpg001MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR010C010.Controls.Add(Me.msk005MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.msk003MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.lbl004MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.dte022MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.dte020MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.lbl021MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.chk019MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.dte018MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.dte016MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.lbl017MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.chk015MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.cmb013MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.lbl014MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.chk012MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.lik011MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.txt010MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.chk009MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.lik008MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.txt007MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.chk006MSR010C010)
        Me.tpg001MSR010C010.Controls.Add(Me.chk002MSR010C010)
        Me.tpg001MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg001MSR010C010.Name = "tpg001MSR010C010"
        Me.tpg001MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg001MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg001MSR010C010.TabIndex = 0
        Me.tpg001MSR010C010.Text = "基本"
        '
        'msk005MSR010C010
        '
        Me.msk005MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk005MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk005MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk005MSR010C010.Location = New System.Drawing.Point(274, 8)
        Me.msk005MSR010C010.Mask = "9999999999"
        Me.msk005MSR010C010.Name = "msk005MSR010C010"
        Me.msk005MSR010C010.ResetOnSpace = False
        Me.msk005MSR010C010.Size = New System.Drawing.Size(86, 22)
        Me.msk005MSR010C010.TabIndex = 4
        '
        'msk003MSR010C010
        '
        Me.msk003MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk003MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk003MSR010C010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk003MSR010C010.Location = New System.Drawing.Point(160, 8)
        Me.msk003MSR010C010.Mask = "9999999999"
        Me.msk003MSR010C010.Name = "msk003MSR010C010"
        Me.msk003MSR010C010.ResetOnSpace = False
        Me.msk003MSR010C010.Size = New System.Drawing.Size(87, 22)
        Me.msk003MSR010C010.TabIndex = 2
        '
        'lbl004MSR010C010
        '
        Me.lbl004MSR010C010.Location = New System.Drawing.Point(248, 12)
        Me.lbl004MSR010C010.Name = "lbl004MSR010C010"
        Me.lbl004MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl004MSR010C010.TabIndex = 3
        Me.lbl004MSR010C010.Text = "～"
        '
        'dte022MSR010C010
        '
        Me.dte022MSR010C010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Mon_Style
        Me.dte022MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte022MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte022MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte022MSR010C010.Location = New System.Drawing.Point(260, 143)
        Me.dte022MSR010C010.Name = "dte022MSR010C010"
        Me.dte022MSR010C010.Size = New System.Drawing.Size(71, 24)
        Me.dte022MSR010C010.TabIndex = 21
        '
        'dte020MSR010C010
        '
        Me.dte020MSR010C010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Mon_Style
        Me.dte020MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte020MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte020MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte020MSR010C010.Location = New System.Drawing.Point(160, 143)
        Me.dte020MSR010C010.Name = "dte020MSR010C010"
        Me.dte020MSR010C010.Size = New System.Drawing.Size(71, 24)
        Me.dte020MSR010C010.TabIndex = 19
        Me.dte020MSR010C010.ToDateLinkControl = "dte022MSR010C010"
        '
        'lbl021MSR010C010
        '
        Me.lbl021MSR010C010.Location = New System.Drawing.Point(233, 148)
        Me.lbl021MSR010C010.Name = "lbl021MSR010C010"
        Me.lbl021MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl021MSR010C010.TabIndex = 20
        Me.lbl021MSR010C010.Text = "～"
        '
        'chk019MSR010C010
        '
        Me.chk019MSR010C010.Comment = "誕生日"
        Me.chk019MSR010C010.LinkControls = New String() {"dte020MSR010C010", "dte022MSR010C010"}
        Me.chk019MSR010C010.Location = New System.Drawing.Point(20, 145)
        Me.chk019MSR010C010.Name = "chk019MSR010C010"
        Me.chk019MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk019MSR010C010.TabIndex = 18
        Me.chk019MSR010C010.Text = "誕生日"
        Me.chk019MSR010C010.UseVisualStyleBackColor = True
        '
        'dte018MSR010C010
        '
        Me.dte018MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte018MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte018MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte018MSR010C010.Location = New System.Drawing.Point(298, 116)
        Me.dte018MSR010C010.Name = "dte018MSR010C010"
        Me.dte018MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte018MSR010C010.TabIndex = 17
        '
        'dte016MSR010C010
        '
        Me.dte016MSR010C010.DateValue = New Date(CType(0, Long))
        Me.dte016MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte016MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte016MSR010C010.Location = New System.Drawing.Point(160, 116)
        Me.dte016MSR010C010.Name = "dte016MSR010C010"
        Me.dte016MSR010C010.Size = New System.Drawing.Size(111, 24)
        Me.dte016MSR010C010.TabIndex = 15
        Me.dte016MSR010C010.ToDateLinkControl = "dte018MSR010C010"
        '
        'lbl017MSR010C010
        '
        Me.lbl017MSR010C010.Location = New System.Drawing.Point(272, 121)
        Me.lbl017MSR010C010.Name = "lbl017MSR010C010"
        Me.lbl017MSR010C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl017MSR010C010.TabIndex = 16
        Me.lbl017MSR010C010.Text = "～"
        '
        'chk015MSR010C010
        '
        Me.chk015MSR010C010.Comment = "生年月日"
        Me.chk015MSR010C010.LinkControls = New String() {"dte016MSR010C010", "dte018MSR010C010"}
        Me.chk015MSR010C010.Location = New System.Drawing.Point(20, 118)
        Me.chk015MSR010C010.Name = "chk015MSR010C010"
        Me.chk015MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk015MSR010C010.TabIndex = 14
        Me.chk015MSR010C010.Text = "生年月日"
        Me.chk015MSR010C010.UseVisualStyleBackColor = True
        '
        'cmb013MSR010C010
        '
        Me.cmb013MSR010C010.ColWidths = New String() {"1", "4"}
        Me.cmb013MSR010C010.DisplayMember = "GENDER_CD"
        Me.cmb013MSR010C010.DisplayMemberEx = "GENDER_NM"
        Me.cmb013MSR010C010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb013MSR010C010.DropDownWidth = 57
        Me.cmb013MSR010C010.ImeMode = System.Windows.Forms.ImeMode.[Off]
        Me.cmb013MSR010C010.LinkControl = "lbl014MSR010C010"
        Me.cmb013MSR010C010.Location = New System.Drawing.Point(160, 89)
        Me.cmb013MSR010C010.MaxLength = 1
        Me.cmb013MSR010C010.Name = "cmb013MSR010C010"
        Me.cmb013MSR010C010.Size = New System.Drawing.Size(55, 23)
        Me.cmb013MSR010C010.TabIndex = 12
        Me.cmb013MSR010C010.ValueMember = "GENDER_CD"
        '
        'lbl014MSR010C010
        '
        Me.lbl014MSR010C010.AutoEllipsis = True
        Me.lbl014MSR010C010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014MSR010C010.Location = New System.Drawing.Point(218, 90)
        Me.lbl014MSR010C010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl014MSR010C010.Name = "lbl014MSR010C010"
        Me.lbl014MSR010C010.Size = New System.Drawing.Size(55, 20)
        Me.lbl014MSR010C010.TabIndex = 13
        Me.lbl014MSR010C010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk012MSR010C010
        '
        Me.chk012MSR010C010.Comment = "性別コード"
        Me.chk012MSR010C010.LinkControls = New String() {"cmb013MSR010C010"}
        Me.chk012MSR010C010.Location = New System.Drawing.Point(20, 91)
        Me.chk012MSR010C010.Name = "chk012MSR010C010"
        Me.chk012MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk012MSR010C010.TabIndex = 11
        Me.chk012MSR010C010.Text = "性別"
        Me.chk012MSR010C010.UseVisualStyleBackColor = True
        '
        'lik011MSR010C010
        '
        Me.lik011MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik011MSR010C010.LinkNextFocusControl = "txt010MSR010C010"
        Me.lik011MSR010C010.Location = New System.Drawing.Point(392, 62)
        Me.lik011MSR010C010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik011MSR010C010.Name = "lik011MSR010C010"
        Me.lik011MSR010C010.Size = New System.Drawing.Size(195, 22)
        Me.lik011MSR010C010.TabIndex = 10
        '
        'txt010MSR010C010
        '
        Me.txt010MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt010MSR010C010.Location = New System.Drawing.Point(160, 62)
        Me.txt010MSR010C010.MaxLength = 30
        Me.txt010MSR010C010.Name = "txt010MSR010C010"
        Me.txt010MSR010C010.Size = New System.Drawing.Size(230, 22)
        Me.txt010MSR010C010.TabIndex = 9
        '
        'chk009MSR010C010
        '
        Me.chk009MSR010C010.Comment = "氏名カナ(旧姓含む)"
        Me.chk009MSR010C010.LinkControls = New String() {"txt010MSR010C010", "lik011MSR010C010"}
        Me.chk009MSR010C010.Location = New System.Drawing.Point(20, 64)
        Me.chk009MSR010C010.Name = "chk009MSR010C010"
        Me.chk009MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk009MSR010C010.TabIndex = 8
        Me.chk009MSR010C010.Text = "氏名カナ"
        Me.chk009MSR010C010.UseVisualStyleBackColor = True
        '
        'lik008MSR010C010
        '
        Me.lik008MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik008MSR010C010.LinkNextFocusControl = "txt007MSR010C010"
        Me.lik008MSR010C010.Location = New System.Drawing.Point(392, 35)
        Me.lik008MSR010C010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik008MSR010C010.Name = "lik008MSR010C010"
        Me.lik008MSR010C010.Size = New System.Drawing.Size(195, 22)
        Me.lik008MSR010C010.TabIndex = 7
        '
        'txt007MSR010C010
        '
        Me.txt007MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt007MSR010C010.Location = New System.Drawing.Point(160, 35)
        Me.txt007MSR010C010.MaxLength = 20
        Me.txt007MSR010C010.Name = "txt007MSR010C010"
        Me.txt007MSR010C010.Size = New System.Drawing.Size(230, 22)
        Me.txt007MSR010C010.TabIndex = 6
        '
        'chk006MSR010C010
        '
        Me.chk006MSR010C010.Comment = "氏名(旧姓含む)"
        Me.chk006MSR010C010.LinkControls = New String() {"txt007MSR010C010", "lik008MSR010C010"}
        Me.chk006MSR010C010.Location = New System.Drawing.Point(20, 37)
        Me.chk006MSR010C010.Name = "chk006MSR010C010"
        Me.chk006MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk006MSR010C010.TabIndex = 5
        Me.chk006MSR010C010.Text = "氏名"
        Me.chk006MSR010C010.UseVisualStyleBackColor = True
        '
        'chk002MSR010C010
        '
        Me.chk002MSR010C010.LinkControls = New String() {"msk003MSR010C010", "msk005MSR010C010"}
        Me.chk002MSR010C010.Location = New System.Drawing.Point(20, 10)
        Me.chk002MSR010C010.Name = "chk002MSR010C010"
        Me.chk002MSR010C010.Size = New System.Drawing.Size(140, 19)
        Me.chk002MSR010C010.TabIndex = 1
        Me.chk002MSR010C010.Text = "患者番号"
        Me.chk002MSR010C010.UseVisualStyleBackColor = True
        '
        'tpg023MSR010C010
        '
        Me.tpg023MSR010C010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg023MSR010C010.Controls.Add(Me.num082MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl081MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.num080MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.txt084MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk083MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk079MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk076MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb077MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl078MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk073MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb074MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl075MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.num072MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl071MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.num070MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk069MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk065MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb068MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb066MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl067MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk061MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb064MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb062MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl063MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl060MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.num059MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl058MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.num057MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl056MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl055MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.num054MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl053MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.num052MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk051MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.dte050MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.dte048MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl049MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk047MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.dte046MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.dte044MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl045MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk043MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk039MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb042MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb040MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl041MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.btn036MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl038MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb037MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk035MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk032MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb033MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl034MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk028MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb031MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.cmb029MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl030MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.msk027MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.msk025MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.lbl026MSR010C010)
        Me.tpg023MSR010C010.Controls.Add(Me.chk024MSR010C010)
        Me.tpg023MSR010C010.Location = New System.Drawing.Point(4, 25)
        Me.tpg023MSR010C010.Name = "tpg023MSR010C010"
        Me.tpg023MSR010C010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg023MSR010C010.Size = New System.Drawing.Size(1132, 411)
        Me.tpg023MSR010C010.TabIndex = 1
        Me.tpg023MSR010C010.Text = "入退院"
        '
        'num082MSR010C010
        '
        Me.num082MSR010C010.CommaFormat = True
        Me.num082MSR010C010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num082MSR010C010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num082MSR010C010.Location = New System.Drawing.Point(865, 62)
        Me.num082MSR010C010.Maximum = "99999999999"
        Me.num082MSR010C010.MaxLength = 14
        Me.num082MSR010C010.Minimum = "0"
        Me.num082MSR010C010.Name = "num082MSR010C010"
        Me.num082MSR010C010.Size = New System.Drawing.Size(135, 22)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
    End Sub

End Class
