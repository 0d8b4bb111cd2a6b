Partial Class MSR010C040
    Inherits MSR.MSR000C030

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tpg001MSR010C040 = New System.Windows.Forms.TabPage
        Me.msk023MSR010C040 = New TELREMEX.BT_Mask
        Me.msk021MSR010C040 = New TELREMEX.BT_Mask
        Me.txt013MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt011MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl012MSR010C040 = New System.Windows.Forms.Label
        Me.dte062MSR010C040 = New TELREMEX.BT_Date
        Me.dte060MSR010C040 = New TELREMEX.BT_Date
        Me.lbl061MSR010C040 = New System.Windows.Forms.Label
        Me.chk059MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte058MSR010C040 = New TELREMEX.BT_Date
        Me.dte056MSR010C040 = New TELREMEX.BT_Date
        Me.lbl057MSR010C040 = New System.Windows.Forms.Label
        Me.chk055MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte054MSR010C040 = New TELREMEX.BT_Date
        Me.dte052MSR010C040 = New TELREMEX.BT_Date
        Me.lbl053MSR010C040 = New System.Windows.Forms.Label
        Me.chk051MSR010C040 = New TELREMEX.BT_CheckBox
        Me.num050MSR010C040 = New TELREMEX.BT_Number
        Me.num048MSR010C040 = New TELREMEX.BT_Number
        Me.lbl049MSR010C040 = New System.Windows.Forms.Label
        Me.chk047MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb046MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lik045MSR010C040 = New TELREMEX.BT_Like
        Me.txt044MSR010C040 = New TELREMEX.BT_TextBox
        Me.chk043MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb041MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl042MSR010C040 = New System.Windows.Forms.Label
        Me.chk040MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte039MSR010C040 = New TELREMEX.BT_Date
        Me.dte037MSR010C040 = New TELREMEX.BT_Date
        Me.lbl038MSR010C040 = New System.Windows.Forms.Label
        Me.chk036MSR010C040 = New TELREMEX.BT_CheckBox
        Me.txt035MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt033MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl034MSR010C040 = New System.Windows.Forms.Label
        Me.chk032MSR010C040 = New TELREMEX.BT_CheckBox
        Me.txt027MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt025MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl026MSR010C040 = New System.Windows.Forms.Label
        Me.chk024MSR010C040 = New TELREMEX.BT_CheckBox
        Me.txt031MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt029MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl030MSR010C040 = New System.Windows.Forms.Label
        Me.chk028MSR010C040 = New TELREMEX.BT_CheckBox
        Me.lbl022MSR010C040 = New System.Windows.Forms.Label
        Me.chk020MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk017MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb018MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl019MSR010C040 = New System.Windows.Forms.Label
        Me.lik016MSR010C040 = New TELREMEX.BT_Like
        Me.txt015MSR010C040 = New TELREMEX.BT_TextBox
        Me.chk014MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk010MSR010C040 = New TELREMEX.BT_CheckBox
        Me.txt009MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt007MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl008MSR010C040 = New System.Windows.Forms.Label
        Me.chk006MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb005MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk002MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb003MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl004MSR010C040 = New System.Windows.Forms.Label
        Me.tpg063MSR010C040 = New System.Windows.Forms.TabPage
        Me.msk085MSR010C040 = New TELREMEX.BT_Mask
        Me.msk083MSR010C040 = New TELREMEX.BT_Mask
        Me.txt075MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt073MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl074MSR010C040 = New System.Windows.Forms.Label
        Me.dte124MSR010C040 = New TELREMEX.BT_Date
        Me.dte122MSR010C040 = New TELREMEX.BT_Date
        Me.lbl123MSR010C040 = New System.Windows.Forms.Label
        Me.chk121MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte120MSR010C040 = New TELREMEX.BT_Date
        Me.dte118MSR010C040 = New TELREMEX.BT_Date
        Me.lbl119MSR010C040 = New System.Windows.Forms.Label
        Me.chk117MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte116MSR010C040 = New TELREMEX.BT_Date
        Me.dte114MSR010C040 = New TELREMEX.BT_Date
        Me.lbl115MSR010C040 = New System.Windows.Forms.Label
        Me.chk113MSR010C040 = New TELREMEX.BT_CheckBox
        Me.num112MSR010C040 = New TELREMEX.BT_Number
        Me.num110MSR010C040 = New TELREMEX.BT_Number
        Me.lbl111MSR010C040 = New System.Windows.Forms.Label
        Me.chk109MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb108MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lik107MSR010C040 = New TELREMEX.BT_Like
        Me.txt106MSR010C040 = New TELREMEX.BT_TextBox
        Me.chk105MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb103MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl104MSR010C040 = New System.Windows.Forms.Label
        Me.chk102MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte101MSR010C040 = New TELREMEX.BT_Date
        Me.dte099MSR010C040 = New TELREMEX.BT_Date
        Me.lbl100MSR010C040 = New System.Windows.Forms.Label
        Me.chk098MSR010C040 = New TELREMEX.BT_CheckBox
        Me.txt097MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt095MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl096MSR010C040 = New System.Windows.Forms.Label
        Me.chk094MSR010C040 = New TELREMEX.BT_CheckBox
        Me.txt089MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt087MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl088MSR010C040 = New System.Windows.Forms.Label
        Me.chk086MSR010C040 = New TELREMEX.BT_CheckBox
        Me.txt093MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt091MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl092MSR010C040 = New System.Windows.Forms.Label
        Me.chk090MSR010C040 = New TELREMEX.BT_CheckBox
        Me.lbl084MSR010C040 = New System.Windows.Forms.Label
        Me.chk082MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk079MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb080MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl081MSR010C040 = New System.Windows.Forms.Label
        Me.lik078MSR010C040 = New TELREMEX.BT_Like
        Me.txt077MSR010C040 = New TELREMEX.BT_TextBox
        Me.chk076MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk072MSR010C040 = New TELREMEX.BT_CheckBox
        Me.txt071MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt069MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl070MSR010C040 = New System.Windows.Forms.Label
        Me.chk068MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb067MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk064MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb065MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl066MSR010C040 = New System.Windows.Forms.Label
        Me.tpg125MSR010C040 = New System.Windows.Forms.TabPage
        Me.lbl149MSR010C040 = New System.Windows.Forms.Label
        Me.dte192MSR010C040 = New TELREMEX.BT_Date
        Me.dte190MSR010C040 = New TELREMEX.BT_Date
        Me.lbl191MSR010C040 = New System.Windows.Forms.Label
        Me.chk189MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte188MSR010C040 = New TELREMEX.BT_Date
        Me.dte186MSR010C040 = New TELREMEX.BT_Date
        Me.lbl187MSR010C040 = New System.Windows.Forms.Label
        Me.chk185MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte184MSR010C040 = New TELREMEX.BT_Date
        Me.dte182MSR010C040 = New TELREMEX.BT_Date
        Me.lbl183MSR010C040 = New System.Windows.Forms.Label
        Me.chk181MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk179MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb180MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk177MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb178MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk175MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb176MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk173MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb174MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk171MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb172MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk168MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb169MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl170MSR010C040 = New System.Windows.Forms.Label
        Me.num167MSR010C040 = New TELREMEX.BT_Number
        Me.lbl166MSR010C040 = New System.Windows.Forms.Label
        Me.num165MSR010C040 = New TELREMEX.BT_Number
        Me.chk164MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk161MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb162MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl163MSR010C040 = New System.Windows.Forms.Label
        Me.chk158MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb159MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl160MSR010C040 = New System.Windows.Forms.Label
        Me.chk155MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb156MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl157MSR010C040 = New System.Windows.Forms.Label
        Me.chk152MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb153MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl154MSR010C040 = New System.Windows.Forms.Label
        Me.txt151MSR010C040 = New TELREMEX.BT_TextBox
        Me.chk150MSR010C040 = New TELREMEX.BT_CheckBox
        Me.num148MSR010C040 = New TELREMEX.BT_Number
        Me.lbl147MSR010C040 = New System.Windows.Forms.Label
        Me.num146MSR010C040 = New TELREMEX.BT_Number
        Me.lbl145MSR010C040 = New System.Windows.Forms.Label
        Me.lbl144MSR010C040 = New System.Windows.Forms.Label
        Me.num143MSR010C040 = New TELREMEX.BT_Number
        Me.lbl142MSR010C040 = New System.Windows.Forms.Label
        Me.num141MSR010C040 = New TELREMEX.BT_Number
        Me.chk140MSR010C040 = New TELREMEX.BT_CheckBox
        Me.lbl139MSR010C040 = New System.Windows.Forms.Label
        Me.num138MSR010C040 = New TELREMEX.BT_Number
        Me.lbl137MSR010C040 = New System.Windows.Forms.Label
        Me.num136MSR010C040 = New TELREMEX.BT_Number
        Me.lbl135MSR010C040 = New System.Windows.Forms.Label
        Me.lbl134MSR010C040 = New System.Windows.Forms.Label
        Me.num133MSR010C040 = New TELREMEX.BT_Number
        Me.lbl132MSR010C040 = New System.Windows.Forms.Label
        Me.num131MSR010C040 = New TELREMEX.BT_Number
        Me.chk130MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte129MSR010C040 = New TELREMEX.BT_Date
        Me.dte127MSR010C040 = New TELREMEX.BT_Date
        Me.lbl128MSR010C040 = New System.Windows.Forms.Label
        Me.chk126MSR010C040 = New TELREMEX.BT_CheckBox
        Me.tpg193MSR010C040 = New System.Windows.Forms.TabPage
        Me.dte262MSR010C040 = New TELREMEX.BT_Date
        Me.dte260MSR010C040 = New TELREMEX.BT_Date
        Me.lbl261MSR010C040 = New System.Windows.Forms.Label
        Me.chk259MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb258MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lik257MSR010C040 = New TELREMEX.BT_Like
        Me.txt256MSR010C040 = New TELREMEX.BT_TextBox
        Me.chk255MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk252MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb253MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl254MSR010C040 = New System.Windows.Forms.Label
        Me.chk249MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb250MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl251MSR010C040 = New System.Windows.Forms.Label
        Me.chk246MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb247MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl248MSR010C040 = New System.Windows.Forms.Label
        Me.chk243MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb244MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl245MSR010C040 = New System.Windows.Forms.Label
        Me.chk241MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb242MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk239MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb240MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk237MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb238MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk235MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb236MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk233MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb234MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk231MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb232MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk229MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb230MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk227MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb228MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk224MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb225MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl226MSR010C040 = New System.Windows.Forms.Label
        Me.chk221MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb222MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl223MSR010C040 = New System.Windows.Forms.Label
        Me.num220MSR010C040 = New TELREMEX.BT_Number
        Me.lbl219MSR010C040 = New System.Windows.Forms.Label
        Me.num218MSR010C040 = New TELREMEX.BT_Number
        Me.chk217MSR010C040 = New TELREMEX.BT_CheckBox
        Me.num216MSR010C040 = New TELREMEX.BT_Number
        Me.lbl215MSR010C040 = New System.Windows.Forms.Label
        Me.num214MSR010C040 = New TELREMEX.BT_Number
        Me.chk213MSR010C040 = New TELREMEX.BT_CheckBox
        Me.msk212MSR010C040 = New TELREMEX.BT_Mask
        Me.chk211MSR010C040 = New TELREMEX.BT_CheckBox
        Me.txt210MSR010C040 = New TELREMEX.BT_TextBox
        Me.txt208MSR010C040 = New TELREMEX.BT_TextBox
        Me.lbl209MSR010C040 = New System.Windows.Forms.Label
        Me.chk207MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk204MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb205MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl206MSR010C040 = New System.Windows.Forms.Label
        Me.chk201MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb202MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl203MSR010C040 = New System.Windows.Forms.Label
        Me.chk194MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb195MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl196MSR010C040 = New System.Windows.Forms.Label
        Me.dte200MSR010C040 = New TELREMEX.BT_Date
        Me.dte198MSR010C040 = New TELREMEX.BT_Date
        Me.lbl199MSR010C040 = New System.Windows.Forms.Label
        Me.chk197MSR010C040 = New TELREMEX.BT_CheckBox
        Me.tpg263MSR010C040 = New System.Windows.Forms.TabPage
        Me.dte316MSR010C040 = New TELREMEX.BT_Date
        Me.dte314MSR010C040 = New TELREMEX.BT_Date
        Me.lbl315MSR010C040 = New System.Windows.Forms.Label
        Me.chk313MSR010C040 = New TELREMEX.BT_CheckBox
        Me.num312MSR010C040 = New TELREMEX.BT_Number
        Me.lbl311MSR010C040 = New System.Windows.Forms.Label
        Me.num310MSR010C040 = New TELREMEX.BT_Number
        Me.chk309MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk306MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb307MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl308MSR010C040 = New System.Windows.Forms.Label
        Me.num305MSR010C040 = New TELREMEX.BT_Number
        Me.lbl304MSR010C040 = New System.Windows.Forms.Label
        Me.num303MSR010C040 = New TELREMEX.BT_Number
        Me.chk302MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk285MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb286MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl287MSR010C040 = New System.Windows.Forms.Label
        Me.lbl301MSR010C040 = New System.Windows.Forms.Label
        Me.num300MSR010C040 = New TELREMEX.BT_Number
        Me.lbl299MSR010C040 = New System.Windows.Forms.Label
        Me.num298MSR010C040 = New TELREMEX.BT_Number
        Me.lbl297MSR010C040 = New System.Windows.Forms.Label
        Me.lbl296MSR010C040 = New System.Windows.Forms.Label
        Me.num295MSR010C040 = New TELREMEX.BT_Number
        Me.lbl294MSR010C040 = New System.Windows.Forms.Label
        Me.num293MSR010C040 = New TELREMEX.BT_Number
        Me.chk292MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte291MSR010C040 = New TELREMEX.BT_Date
        Me.dte289MSR010C040 = New TELREMEX.BT_Date
        Me.lbl290MSR010C040 = New System.Windows.Forms.Label
        Me.chk288MSR010C040 = New TELREMEX.BT_CheckBox
        Me.num284MSR010C040 = New TELREMEX.BT_Number
        Me.lbl283MSR010C040 = New System.Windows.Forms.Label
        Me.num282MSR010C040 = New TELREMEX.BT_Number
        Me.chk281MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk264MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb265MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl266MSR010C040 = New System.Windows.Forms.Label
        Me.lbl280MSR010C040 = New System.Windows.Forms.Label
        Me.num279MSR010C040 = New TELREMEX.BT_Number
        Me.lbl278MSR010C040 = New System.Windows.Forms.Label
        Me.num277MSR010C040 = New TELREMEX.BT_Number
        Me.lbl276MSR010C040 = New System.Windows.Forms.Label
        Me.lbl275MSR010C040 = New System.Windows.Forms.Label
        Me.num274MSR010C040 = New TELREMEX.BT_Number
        Me.lbl273MSR010C040 = New System.Windows.Forms.Label
        Me.num272MSR010C040 = New TELREMEX.BT_Number
        Me.chk271MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte270MSR010C040 = New TELREMEX.BT_Date
        Me.dte268MSR010C040 = New TELREMEX.BT_Date
        Me.lbl269MSR010C040 = New System.Windows.Forms.Label
        Me.chk267MSR010C040 = New TELREMEX.BT_CheckBox
        Me.tpg317MSR010C040 = New System.Windows.Forms.TabPage
        Me.dte352MSR010C040 = New TELREMEX.BT_Date
        Me.dte350MSR010C040 = New TELREMEX.BT_Date
        Me.lbl351MSR010C040 = New System.Windows.Forms.Label
        Me.chk349MSR010C040 = New TELREMEX.BT_CheckBox
        Me.lik348MSR010C040 = New TELREMEX.BT_Like
        Me.txt347MSR010C040 = New TELREMEX.BT_TextBox
        Me.chk346MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk343MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb344MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl345MSR010C040 = New System.Windows.Forms.Label
        Me.chk340MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb341MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl342MSR010C040 = New System.Windows.Forms.Label
        Me.chk337MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb338MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl339MSR010C040 = New System.Windows.Forms.Label
        Me.dte336MSR010C040 = New TELREMEX.BT_Date
        Me.dte334MSR010C040 = New TELREMEX.BT_Date
        Me.lbl335MSR010C040 = New System.Windows.Forms.Label
        Me.chk333MSR010C040 = New TELREMEX.BT_CheckBox
        Me.btn330MSR010C040 = New System.Windows.Forms.Button
        Me.lbl332MSR010C040 = New System.Windows.Forms.Label
        Me.cmb331MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.chk329MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte328MSR010C040 = New TELREMEX.BT_Date
        Me.dte326MSR010C040 = New TELREMEX.BT_Date
        Me.lbl327MSR010C040 = New System.Windows.Forms.Label
        Me.chk325MSR010C040 = New TELREMEX.BT_CheckBox
        Me.dte324MSR010C040 = New TELREMEX.BT_Date
        Me.dte322MSR010C040 = New TELREMEX.BT_Date
        Me.lbl323MSR010C040 = New System.Windows.Forms.Label
        Me.chk321MSR010C040 = New TELREMEX.BT_CheckBox
        Me.chk318MSR010C040 = New TELREMEX.BT_CheckBox
        Me.cmb319MSR010C040 = New TELREMEX.BT_MultiComboBox
        Me.lbl320MSR010C040 = New System.Windows.Forms.Label
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR010C040.SuspendLayout()
        Me.tpg063MSR010C040.SuspendLayout()
        Me.tpg125MSR010C040.SuspendLayout()
        Me.tpg193MSR010C040.SuspendLayout()
        Me.tpg263MSR010C040.SuspendLayout()
        Me.tpg317MSR010C040.SuspendLayout()
        Me.SuspendLayout()
        'tab001MSR000C020
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR010C040)
        Me.tab001MSR000C020.Controls.Add(Me.tpg063MSR010C040)
        Me.tab001MSR000C020.Controls.Add(Me.tpg125MSR010C040)
        Me.tab001MSR000C020.Controls.Add(Me.tpg193MSR010C040)
        Me.tab001MSR000C020.Controls.Add(Me.tpg263MSR010C040)
        Me.tab001MSR000C020.Controls.Add(Me.tpg317MSR010C040)
        Me.tab001MSR000C020.ItemSize = New System.Drawing.Size(110, 21)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg317MSR010C040, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg263MSR010C040, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg193MSR010C040, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg125MSR010C040, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg063MSR010C040, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg001MSR010C040, 0)
        'tpg001MSR010C040
        Me.tpg001MSR010C040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR010C040.Controls.Add(Me.msk023MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.msk021MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt013MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt011MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl012MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.dte062MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.dte060MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl061MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk059MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.dte058MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.dte056MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl057MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk055MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.dte054MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.dte052MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl053MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk051MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.num050MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.num048MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl049MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk047MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.cmb046MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lik045MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt044MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk043MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.cmb041MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl042MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk040MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.dte039MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.dte037MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl038MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk036MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt035MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt033MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl034MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk032MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt027MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt025MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl026MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk024MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt031MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt029MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl030MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk028MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl022MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk020MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk017MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.cmb018MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl019MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lik016MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt015MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk014MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk010MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt009MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.txt007MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl008MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk006MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.cmb005MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.chk002MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.cmb003MSR010C040)
        Me.tpg001MSR010C040.Controls.Add(Me.lbl004MSR010C040)
        Me.tpg001MSR010C040.Location = New System.Drawing.Point(4, 25)
        Me.tpg001MSR010C040.Name = "tpg001MSR010C040"
        Me.tpg001MSR010C040.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg001MSR010C040.Size = New System.Drawing.Size(1132, 411)
        Me.tpg001MSR010C040.TabIndex = 3
        Me.tpg001MSR010C040.Text = "治療処置"
        'msk023MSR010C040
        Me.msk023MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk023MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk023MSR010C040.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk023MSR010C040.Location = New System.Drawing.Point(259, 170)
        Me.msk023MSR010C040.Mask = "00000000"
        Me.msk023MSR010C040.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.MEDIS_NO
        Me.msk023MSR010C040.Name = "msk023MSR010C040"
        Me.msk023MSR010C040.ResetOnSpace = False
        Me.msk023MSR010C040.Size = New System.Drawing.Size(72, 22)
        Me.msk023MSR010C040.TabIndex = 22
        Me.msk023MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'msk021MSR010C040
        Me.msk021MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk021MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk021MSR010C040.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk021MSR010C040.Location = New System.Drawing.Point(160, 170)
        Me.msk021MSR010C040.Mask = "00000000"
        Me.msk021MSR010C040.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.MEDIS_NO
        Me.msk021MSR010C040.Name = "msk021MSR010C040"
        Me.msk021MSR010C040.ResetOnSpace = False
        Me.msk021MSR010C040.Size = New System.Drawing.Size(72, 22)
        Me.msk021MSR010C040.TabIndex = 20
        Me.msk021MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txt013MSR010C040
        Me.txt013MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt013MSR010C040.Location = New System.Drawing.Point(308, 62)
        Me.txt013MSR010C040.MaxLength = 13
        Me.txt013MSR010C040.Name = "txt013MSR010C040"
        Me.txt013MSR010C040.Size = New System.Drawing.Size(120, 22)
        Me.txt013MSR010C040.TabIndex = 12
        Me.txt013MSR010C040.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        'txt011MSR010C040
        Me.txt011MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt011MSR010C040.Location = New System.Drawing.Point(160, 62)
        Me.txt011MSR010C040.MaxLength = 13
        Me.txt011MSR010C040.Name = "txt011MSR010C040"
        Me.txt011MSR010C040.Size = New System.Drawing.Size(120, 22)
        Me.txt011MSR010C040.TabIndex = 10
        Me.txt011MSR010C040.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        'lbl012MSR010C040
        Me.lbl012MSR010C040.Location = New System.Drawing.Point(282, 65)
        Me.lbl012MSR010C040.Name = "lbl012MSR010C040"
        Me.lbl012MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl012MSR010C040.TabIndex = 11
        Me.lbl012MSR010C040.Text = "～"
        'dte062MSR010C040
        Me.dte062MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte062MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte062MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte062MSR010C040.Location = New System.Drawing.Point(844, 332)
        Me.dte062MSR010C040.Name = "dte062MSR010C040"
        Me.dte062MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte062MSR010C040.TabIndex = 61
        'dte060MSR010C040
        Me.dte060MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte060MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte060MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte060MSR010C040.Location = New System.Drawing.Point(706, 332)
        Me.dte060MSR010C040.Name = "dte060MSR010C040"
        Me.dte060MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte060MSR010C040.TabIndex = 59
        Me.dte060MSR010C040.ToDateLinkControl = "dte062MSR010C040"
        'lbl061MSR010C040
        Me.lbl061MSR010C040.Location = New System.Drawing.Point(818, 337)
        Me.lbl061MSR010C040.Name = "lbl061MSR010C040"
        Me.lbl061MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl061MSR010C040.TabIndex = 60
        Me.lbl061MSR010C040.Text = "～"
        'chk059MSR010C040
        Me.chk059MSR010C040.Comment = "新規登録日"
        Me.chk059MSR010C040.LinkControls = New String() {"dte060MSR010C040", "dte062MSR010C040"}
        Me.chk059MSR010C040.Location = New System.Drawing.Point(566, 334)
        Me.chk059MSR010C040.Name = "chk059MSR010C040"
        Me.chk059MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk059MSR010C040.TabIndex = 58
        Me.chk059MSR010C040.Text = "新規登録日"
        Me.chk059MSR010C040.UseVisualStyleBackColor = True
        'dte058MSR010C040
        Me.dte058MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte058MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte058MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte058MSR010C040.Location = New System.Drawing.Point(844, 305)
        Me.dte058MSR010C040.Name = "dte058MSR010C040"
        Me.dte058MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte058MSR010C040.TabIndex = 57
        'dte056MSR010C040
        Me.dte056MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte056MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte056MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte056MSR010C040.Location = New System.Drawing.Point(706, 305)
        Me.dte056MSR010C040.Name = "dte056MSR010C040"
        Me.dte056MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte056MSR010C040.TabIndex = 55
        Me.dte056MSR010C040.ToDateLinkControl = "dte058MSR010C040"
        'lbl057MSR010C040
        Me.lbl057MSR010C040.Location = New System.Drawing.Point(818, 310)
        Me.lbl057MSR010C040.Name = "lbl057MSR010C040"
        Me.lbl057MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl057MSR010C040.TabIndex = 56
        Me.lbl057MSR010C040.Text = "～"
        'chk055MSR010C040
        Me.chk055MSR010C040.Comment = "データ取込日"
        Me.chk055MSR010C040.LinkControls = New String() {"dte056MSR010C040", "dte058MSR010C040"}
        Me.chk055MSR010C040.Location = New System.Drawing.Point(566, 307)
        Me.chk055MSR010C040.Name = "chk055MSR010C040"
        Me.chk055MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk055MSR010C040.TabIndex = 54
        Me.chk055MSR010C040.Text = "データ取込日"
        Me.chk055MSR010C040.UseVisualStyleBackColor = True
        'dte054MSR010C040
        Me.dte054MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte054MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte054MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte054MSR010C040.Location = New System.Drawing.Point(844, 278)
        Me.dte054MSR010C040.Name = "dte054MSR010C040"
        Me.dte054MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte054MSR010C040.TabIndex = 53
        'dte052MSR010C040
        Me.dte052MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte052MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte052MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte052MSR010C040.Location = New System.Drawing.Point(706, 278)
        Me.dte052MSR010C040.Name = "dte052MSR010C040"
        Me.dte052MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte052MSR010C040.TabIndex = 51
        Me.dte052MSR010C040.ToDateLinkControl = "dte054MSR010C040"
        'lbl053MSR010C040
        Me.lbl053MSR010C040.Location = New System.Drawing.Point(818, 283)
        Me.lbl053MSR010C040.Name = "lbl053MSR010C040"
        Me.lbl053MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl053MSR010C040.TabIndex = 52
        Me.lbl053MSR010C040.Text = "～"
        'chk051MSR010C040
        Me.chk051MSR010C040.Comment = "最終更新日"
        Me.chk051MSR010C040.LinkControls = New String() {"dte052MSR010C040", "dte054MSR010C040"}
        Me.chk051MSR010C040.Location = New System.Drawing.Point(566, 280)
        Me.chk051MSR010C040.Name = "chk051MSR010C040"
        Me.chk051MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk051MSR010C040.TabIndex = 50
        Me.chk051MSR010C040.Text = "最終更新日"
        Me.chk051MSR010C040.UseVisualStyleBackColor = True
        'num050MSR010C040
        Me.num050MSR010C040.DecimalPlaces = -1
        Me.num050MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num050MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num050MSR010C040.Location = New System.Drawing.Point(897, 116)
        Me.num050MSR010C040.Maximum = "999999999999999"
        Me.num050MSR010C040.MaxLength = 17
        Me.num050MSR010C040.Minimum = "-999999999999999"
        Me.num050MSR010C040.MinusFormat = True
        Me.num050MSR010C040.Name = "num050MSR010C040"
        Me.num050MSR010C040.Size = New System.Drawing.Size(165, 22)
        Me.num050MSR010C040.TabIndex = 49
        Me.num050MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'num048MSR010C040
        Me.num048MSR010C040.DecimalPlaces = -1
        Me.num048MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num048MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num048MSR010C040.Location = New System.Drawing.Point(706, 116)
        Me.num048MSR010C040.Maximum = "999999999999999"
        Me.num048MSR010C040.MaxLength = 17
        Me.num048MSR010C040.Minimum = "-999999999999999"
        Me.num048MSR010C040.MinusFormat = True
        Me.num048MSR010C040.Name = "num048MSR010C040"
        Me.num048MSR010C040.Size = New System.Drawing.Size(165, 22)
        Me.num048MSR010C040.TabIndex = 47
        Me.num048MSR010C040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lbl049MSR010C040
        Me.lbl049MSR010C040.Location = New System.Drawing.Point(873, 120)
        Me.lbl049MSR010C040.Name = "lbl049MSR010C040"
        Me.lbl049MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl049MSR010C040.TabIndex = 48
        Me.lbl049MSR010C040.Text = "～"
        'chk047MSR010C040
        Me.chk047MSR010C040.LinkControls = New String() {"num048MSR010C040", "num050MSR010C040"}
        Me.chk047MSR010C040.Location = New System.Drawing.Point(566, 118)
        Me.chk047MSR010C040.Name = "chk047MSR010C040"
        Me.chk047MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk047MSR010C040.TabIndex = 46
        Me.chk047MSR010C040.Text = "備考２"
        Me.chk047MSR010C040.UseVisualStyleBackColor = True
        'cmb046MSR010C040
        Me.cmb046MSR010C040.ColWidths = New String() {"0", "4"}
        Me.cmb046MSR010C040.DisplayMember = "NOT_NM"
        Me.cmb046MSR010C040.DisplayMemberEx = "NOT_NM"
        Me.cmb046MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb046MSR010C040.DropDownWidth = 40
        Me.cmb046MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb046MSR010C040.FormattingEnabled = True
        Me.cmb046MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb046MSR010C040.Location = New System.Drawing.Point(939, 61)
        Me.cmb046MSR010C040.MaxLength = 3
        Me.cmb046MSR010C040.Name = "cmb046MSR010C040"
        Me.cmb046MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb046MSR010C040.TabIndex = 45
        Me.cmb046MSR010C040.ValueMember = "NOT_CD"
        'lik045MSR010C040
        Me.lik045MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik045MSR010C040.LinkNextFocusControl = "txt044MSR010C040"
        Me.lik045MSR010C040.Location = New System.Drawing.Point(706, 85)
        Me.lik045MSR010C040.Margin = New System.Windows.Forms.Padding(4)
        Me.lik045MSR010C040.Name = "lik045MSR010C040"
        Me.lik045MSR010C040.Size = New System.Drawing.Size(195, 22)
        Me.lik045MSR010C040.TabIndex = 44
        'txt044MSR010C040
        Me.txt044MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt044MSR010C040.Location = New System.Drawing.Point(706, 62)
        Me.txt044MSR010C040.MaxLength = 10
        Me.txt044MSR010C040.Name = "txt044MSR010C040"
        Me.txt044MSR010C040.Size = New System.Drawing.Size(230, 22)
        Me.txt044MSR010C040.TabIndex = 43
        'chk043MSR010C040
        Me.chk043MSR010C040.Comment = "備考１"
        Me.chk043MSR010C040.LinkControls = New String() {"txt044MSR010C040", "lik045MSR010C040", "cmb046MSR010C040"}
        Me.chk043MSR010C040.Location = New System.Drawing.Point(566, 64)
        Me.chk043MSR010C040.Name = "chk043MSR010C040"
        Me.chk043MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk043MSR010C040.TabIndex = 42
        Me.chk043MSR010C040.Text = "備考１"
        Me.chk043MSR010C040.UseVisualStyleBackColor = True
        'cmb041MSR010C040
        Me.cmb041MSR010C040.ColWidths = New String() {"2", "20"}
        Me.cmb041MSR010C040.DisplayMember = "CARE_ASST_DIV_CD"
        Me.cmb041MSR010C040.DisplayMemberEx = "CARE_ASST_DIV_NM"
        Me.cmb041MSR010C040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb041MSR010C040.DropDownWidth = 188
        Me.cmb041MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb041MSR010C040.FormattingEnabled = True
        Me.cmb041MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb041MSR010C040.LinkControl = "lbl042MSR010C040"
        Me.cmb041MSR010C040.Location = New System.Drawing.Point(706, 35)
        Me.cmb041MSR010C040.MaxLength = 2
        Me.cmb041MSR010C040.Name = "cmb041MSR010C040"
        Me.cmb041MSR010C040.Size = New System.Drawing.Size(55, 23)
        Me.cmb041MSR010C040.TabIndex = 40
        Me.cmb041MSR010C040.ValueMember = "CARE_ASST_DIV_CD"
        'lbl042MSR010C040
        Me.lbl042MSR010C040.AutoEllipsis = True
        Me.lbl042MSR010C040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042MSR010C040.Location = New System.Drawing.Point(764, 36)
        Me.lbl042MSR010C040.Name = "lbl042MSR010C040"
        Me.lbl042MSR010C040.Size = New System.Drawing.Size(170, 20)
        Me.lbl042MSR010C040.TabIndex = 41
        Me.lbl042MSR010C040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'chk040MSR010C040
        Me.chk040MSR010C040.Comment = "治療処置補助区分コード"
        Me.chk040MSR010C040.LinkControls = New String() {"cmb041MSR010C040"}
        Me.chk040MSR010C040.Location = New System.Drawing.Point(566, 37)
        Me.chk040MSR010C040.Name = "chk040MSR010C040"
        Me.chk040MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk040MSR010C040.TabIndex = 39
        Me.chk040MSR010C040.Text = "補助区分"
        Me.chk040MSR010C040.UseVisualStyleBackColor = True
        'dte039MSR010C040
        Me.dte039MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte039MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte039MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte039MSR010C040.Location = New System.Drawing.Point(844, 8)
        Me.dte039MSR010C040.Name = "dte039MSR010C040"
        Me.dte039MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte039MSR010C040.TabIndex = 38
        'dte037MSR010C040
        Me.dte037MSR010C040.DateValue = New Date(CType(0, Long))
        Me.dte037MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte037MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte037MSR010C040.Location = New System.Drawing.Point(706, 8)
        Me.dte037MSR010C040.Name = "dte037MSR010C040"
        Me.dte037MSR010C040.Size = New System.Drawing.Size(111, 24)
        Me.dte037MSR010C040.TabIndex = 36
        Me.dte037MSR010C040.ToDateLinkControl = "dte039MSR010C040"
        'lbl038MSR010C040
        Me.lbl038MSR010C040.Location = New System.Drawing.Point(818, 13)
        Me.lbl038MSR010C040.Name = "lbl038MSR010C040"
        Me.lbl038MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl038MSR010C040.TabIndex = 37
        Me.lbl038MSR010C040.Text = "～"
        'chk036MSR010C040
        Me.chk036MSR010C040.Comment = "実施日"
        Me.chk036MSR010C040.LinkControls = New String() {"dte037MSR010C040", "dte039MSR010C040"}
        Me.chk036MSR010C040.Location = New System.Drawing.Point(566, 10)
        Me.chk036MSR010C040.Name = "chk036MSR010C040"
        Me.chk036MSR010C040.Size = New System.Drawing.Size(140, 19)
        Me.chk036MSR010C040.TabIndex = 35
        Me.chk036MSR010C040.Text = "実施日"
        Me.chk036MSR010C040.UseVisualStyleBackColor = True
        'txt035MSR010C040
        Me.txt035MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt035MSR010C040.Location = New System.Drawing.Point(274, 251)
        Me.txt035MSR010C040.MaxLength = 10
        Me.txt035MSR010C040.Name = "txt035MSR010C040"
        Me.txt035MSR010C040.Size = New System.Drawing.Size(86, 22)
        Me.txt035MSR010C040.TabIndex = 34
        'txt033MSR010C040
        Me.txt033MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt033MSR010C040.Location = New System.Drawing.Point(160, 251)
        Me.txt033MSR010C040.MaxLength = 10
        Me.txt033MSR010C040.Name = "txt033MSR010C040"
        Me.txt033MSR010C040.Size = New System.Drawing.Size(86, 22)
        Me.txt033MSR010C040.TabIndex = 32
        'lbl034MSR010C040
        Me.lbl034MSR010C040.Location = New System.Drawing.Point(248, 255)
        Me.lbl034MSR010C040.Name = "lbl034MSR010C040"
        Me.lbl034MSR010C040.Size = New System.Drawing.Size(23, 15)
        Me.lbl034MSR010C040.TabIndex = 33
        Me.lbl034MSR010C040.Text = "～"
        'chk032MSR010C040
        Me.chk032MSR010C040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk032MSR010C040.LinkControls = New String() {"txt033MSR010C040", "txt035MSR010C040"}
        Me.chk032MSR010C040.Location = New System.Drawing.Point(20, 248)
        Me.chk032MSR010C040.Name = "chk032MSR010C040"
        Me.chk032MSR010C040.Size = New System.Drawing.Size(140, 28)
        Me.chk032MSR010C040.TabIndex = 31
        Me.chk032MSR010C040.Text = "院内治療" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "処置コード"
        Me.chk032MSR010C040.UseVisualStyleBackColor = True
        'txt027MSR010C040
        Me.txt027MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt027MSR010C040.Location = New System.Drawing.Point(244, 197)
        Me.txt027MSR010C040.MaxLength = 2
        Me.txt027MSR010C040.Name = "txt027MSR010C040"
        Me.txt027MSR010C040.Size = New System.Drawing.Size(55, 22)
        Me.txt027MSR010C040.TabIndex = 26
        'txt025MSR010C040
        Me.txt025MSR010C040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt025MSR010C040.Location = New System.Drawing.Point(160, 197)
        Me.txt025MSR010C040.MaxLength = 2
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()

    End Sub
End Class
