Partial Class MSR010C030
    Inherits MSR.MSR000C030

    '''<summary>
    '''InitializeComponent の詳細部分
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tpg001MSR010C030 = New System.Windows.Forms.TabPage
        Me.lbl042MSR010C030 = New System.Windows.Forms.Label
        Me.lik041MSR010C030 = New TELREMEX.BT_Like
        Me.txt040MSR010C030 = New TELREMEX.BT_TextBox
        Me.chk039MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt035MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt033MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl034MSR010C030 = New System.Windows.Forms.Label
        Me.chk032MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt031MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt029MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl030MSR010C030 = New System.Windows.Forms.Label
        Me.chk028MSR010C030 = New TELREMEX.BT_CheckBox
        Me.lbl027MSR010C030 = New System.Windows.Forms.Label
        Me.cmb026MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk025MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb023MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl024MSR010C030 = New System.Windows.Forms.Label
        Me.chk022MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb020MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl021MSR010C030 = New System.Windows.Forms.Label
        Me.chk019MSR010C030 = New TELREMEX.BT_CheckBox
        Me.lbl018MSR010C030 = New System.Windows.Forms.Label
        Me.num017MSR010C030 = New TELREMEX.BT_Number
        Me.lbl016MSR010C030 = New System.Windows.Forms.Label
        Me.num015MSR010C030 = New TELREMEX.BT_Number
        Me.lbl014MSR010C030 = New System.Windows.Forms.Label
        Me.lbl013MSR010C030 = New System.Windows.Forms.Label
        Me.num012MSR010C030 = New TELREMEX.BT_Number
        Me.lbl011MSR010C030 = New System.Windows.Forms.Label
        Me.num010MSR010C030 = New TELREMEX.BT_Number
        Me.chk009MSR010C030 = New TELREMEX.BT_CheckBox
        Me.lik038MSR010C030 = New TELREMEX.BT_Like
        Me.txt037MSR010C030 = New TELREMEX.BT_TextBox
        Me.chk036MSR010C030 = New TELREMEX.BT_CheckBox
        Me.dte008MSR010C030 = New TELREMEX.BT_Date
        Me.dte006MSR010C030 = New TELREMEX.BT_Date
        Me.lbl007MSR010C030 = New System.Windows.Forms.Label
        Me.chk005MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb003MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl004MSR010C030 = New System.Windows.Forms.Label
        Me.chk002MSR010C030 = New TELREMEX.BT_CheckBox
        Me.tpg043MSR010C030 = New System.Windows.Forms.TabPage
        Me.msk065MSR010C030 = New TELREMEX.BT_Mask
        Me.msk063MSR010C030 = New TELREMEX.BT_Mask
        Me.cmb120MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk119MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb118MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk117MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb116MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk115MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb114MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk113MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb112MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk111MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb110MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk109MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb108MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk107MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb106MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk105MSR010C030 = New TELREMEX.BT_CheckBox
        Me.lik104MSR010C030 = New TELREMEX.BT_Like
        Me.txt103MSR010C030 = New TELREMEX.BT_TextBox
        Me.chk102MSR010C030 = New TELREMEX.BT_CheckBox
        Me.msk101MSR010C030 = New TELREMEX.BT_Mask
        Me.msk099MSR010C030 = New TELREMEX.BT_Mask
        Me.lbl100MSR010C030 = New System.Windows.Forms.Label
        Me.chk098MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt097MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt095MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl096MSR010C030 = New System.Windows.Forms.Label
        Me.chk094MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt093MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt091MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl092MSR010C030 = New System.Windows.Forms.Label
        Me.chk090MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt089MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt087MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl088MSR010C030 = New System.Windows.Forms.Label
        Me.chk086MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt085MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt083MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl084MSR010C030 = New System.Windows.Forms.Label
        Me.chk082MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt081MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt079MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl080MSR010C030 = New System.Windows.Forms.Label
        Me.chk078MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt077MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt075MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl076MSR010C030 = New System.Windows.Forms.Label
        Me.chk074MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt069MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt067MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl068MSR010C030 = New System.Windows.Forms.Label
        Me.chk066MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt073MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt071MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl072MSR010C030 = New System.Windows.Forms.Label
        Me.chk070MSR010C030 = New TELREMEX.BT_CheckBox
        Me.lbl064MSR010C030 = New System.Windows.Forms.Label
        Me.chk062MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk059MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb060MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl061MSR010C030 = New System.Windows.Forms.Label
        Me.lik058MSR010C030 = New TELREMEX.BT_Like
        Me.txt057MSR010C030 = New TELREMEX.BT_TextBox
        Me.chk056MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt055MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt053MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl054MSR010C030 = New System.Windows.Forms.Label
        Me.chk052MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt051MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt049MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl050MSR010C030 = New System.Windows.Forms.Label
        Me.chk048MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk044MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb047MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.cmb045MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl046MSR010C030 = New System.Windows.Forms.Label
        Me.tpg121MSR010C030 = New System.Windows.Forms.TabPage
        Me.dte140MSR010C030 = New TELREMEX.BT_Date
        Me.dte138MSR010C030 = New TELREMEX.BT_Date
        Me.lbl139MSR010C030 = New System.Windows.Forms.Label
        Me.chk137MSR010C030 = New TELREMEX.BT_CheckBox
        Me.dte160MSR010C030 = New TELREMEX.BT_Date
        Me.dte158MSR010C030 = New TELREMEX.BT_Date
        Me.lbl159MSR010C030 = New System.Windows.Forms.Label
        Me.chk157MSR010C030 = New TELREMEX.BT_CheckBox
        Me.dte156MSR010C030 = New TELREMEX.BT_Date
        Me.dte154MSR010C030 = New TELREMEX.BT_Date
        Me.lbl155MSR010C030 = New System.Windows.Forms.Label
        Me.chk153MSR010C030 = New TELREMEX.BT_CheckBox
        Me.dte152MSR010C030 = New TELREMEX.BT_Date
        Me.dte150MSR010C030 = New TELREMEX.BT_Date
        Me.lbl151MSR010C030 = New System.Windows.Forms.Label
        Me.chk149MSR010C030 = New TELREMEX.BT_CheckBox
        Me.dte148MSR010C030 = New TELREMEX.BT_Date
        Me.dte146MSR010C030 = New TELREMEX.BT_Date
        Me.lbl147MSR010C030 = New System.Windows.Forms.Label
        Me.chk145MSR010C030 = New TELREMEX.BT_CheckBox
        Me.dte144MSR010C030 = New TELREMEX.BT_Date
        Me.dte142MSR010C030 = New TELREMEX.BT_Date
        Me.lbl143MSR010C030 = New System.Windows.Forms.Label
        Me.chk141MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb136MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lik135MSR010C030 = New TELREMEX.BT_Like
        Me.txt134MSR010C030 = New TELREMEX.BT_TextBox
        Me.chk133MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb132MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lik131MSR010C030 = New TELREMEX.BT_Like
        Me.txt130MSR010C030 = New TELREMEX.BT_TextBox
        Me.chk129MSR010C030 = New TELREMEX.BT_CheckBox
        Me.dte128MSR010C030 = New TELREMEX.BT_Date
        Me.dte126MSR010C030 = New TELREMEX.BT_Date
        Me.lbl127MSR010C030 = New System.Windows.Forms.Label
        Me.chk125MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk122MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb123MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl124MSR010C030 = New System.Windows.Forms.Label
        Me.tpg161MSR010C030 = New System.Windows.Forms.TabPage
        Me.msk188MSR010C030 = New TELREMEX.BT_Mask
        Me.msk186MSR010C030 = New TELREMEX.BT_Mask
        Me.lbl187MSR010C030 = New System.Windows.Forms.Label
        Me.txt178MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt176MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl177MSR010C030 = New System.Windows.Forms.Label
        Me.btn238MSR010C030 = New System.Windows.Forms.Button
        Me.lbl240MSR010C030 = New System.Windows.Forms.Label
        Me.cmb239MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk237MSR010C030 = New TELREMEX.BT_CheckBox
        Me.lbl236MSR010C030 = New System.Windows.Forms.Label
        Me.cmb235MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk234MSR010C030 = New TELREMEX.BT_CheckBox
        Me.num233MSR010C030 = New TELREMEX.BT_Number
        Me.lbl232MSR010C030 = New System.Windows.Forms.Label
        Me.num231MSR010C030 = New TELREMEX.BT_Number
        Me.chk230MSR010C030 = New TELREMEX.BT_CheckBox
        Me.num229MSR010C030 = New TELREMEX.BT_Number
        Me.lbl228MSR010C030 = New System.Windows.Forms.Label
        Me.num227MSR010C030 = New TELREMEX.BT_Number
        Me.chk226MSR010C030 = New TELREMEX.BT_CheckBox
        Me.lbl225MSR010C030 = New System.Windows.Forms.Label
        Me.cmb224MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk223MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk220MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb221MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl222MSR010C030 = New System.Windows.Forms.Label
        Me.chk217MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb218MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl219MSR010C030 = New System.Windows.Forms.Label
        Me.num216MSR010C030 = New TELREMEX.BT_Number
        Me.lbl215MSR010C030 = New System.Windows.Forms.Label
        Me.num214MSR010C030 = New TELREMEX.BT_Number
        Me.chk213MSR010C030 = New TELREMEX.BT_CheckBox
        Me.lbl212MSR010C030 = New System.Windows.Forms.Label
        Me.num211MSR010C030 = New TELREMEX.BT_Number
        Me.lbl210MSR010C030 = New System.Windows.Forms.Label
        Me.num209MSR010C030 = New TELREMEX.BT_Number
        Me.lbl208MSR010C030 = New System.Windows.Forms.Label
        Me.lbl207MSR010C030 = New System.Windows.Forms.Label
        Me.num206MSR010C030 = New TELREMEX.BT_Number
        Me.lbl205MSR010C030 = New System.Windows.Forms.Label
        Me.num204MSR010C030 = New TELREMEX.BT_Number
        Me.chk203MSR010C030 = New TELREMEX.BT_CheckBox
        Me.dte202MSR010C030 = New TELREMEX.BT_Date
        Me.dte200MSR010C030 = New TELREMEX.BT_Date
        Me.lbl201MSR010C030 = New System.Windows.Forms.Label
        Me.chk199MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt198MSR010C030 = New TELREMEX.BT_TextBox
        Me.chk197MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt192MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt190MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl191MSR010C030 = New System.Windows.Forms.Label
        Me.chk189MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt196MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt194MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl195MSR010C030 = New System.Windows.Forms.Label
        Me.chk193MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk185MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk182MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb183MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl184MSR010C030 = New System.Windows.Forms.Label
        Me.lik181MSR010C030 = New TELREMEX.BT_Like
        Me.txt180MSR010C030 = New TELREMEX.BT_TextBox
        Me.chk179MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk175MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt174MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt172MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl173MSR010C030 = New System.Windows.Forms.Label
        Me.chk171MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb170MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk169MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk166MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb167MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl168MSR010C030 = New System.Windows.Forms.Label
        Me.cmb165MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk162MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb163MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl164MSR010C030 = New System.Windows.Forms.Label
        Me.tpg241MSR010C030 = New System.Windows.Forms.TabPage
        Me.lbl280MSR010C030 = New System.Windows.Forms.Label
        Me.cmb279MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl277MSR010C030 = New System.Windows.Forms.Label
        Me.cmb276MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl274MSR010C030 = New System.Windows.Forms.Label
        Me.cmb273MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lbl271MSR010C030 = New System.Windows.Forms.Label
        Me.cmb270MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.chk278MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk275MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk272MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk269MSR010C030 = New TELREMEX.BT_CheckBox
        Me.num256MSR010C030 = New TELREMEX.BT_Number
        Me.num254MSR010C030 = New TELREMEX.BT_Number
        Me.lbl255MSR010C030 = New System.Windows.Forms.Label
        Me.dte268MSR010C030 = New TELREMEX.BT_Date
        Me.dte266MSR010C030 = New TELREMEX.BT_Date
        Me.lbl267MSR010C030 = New System.Windows.Forms.Label
        Me.chk265MSR010C030 = New TELREMEX.BT_CheckBox
        Me.dte264MSR010C030 = New TELREMEX.BT_Date
        Me.dte262MSR010C030 = New TELREMEX.BT_Date
        Me.lbl263MSR010C030 = New System.Windows.Forms.Label
        Me.chk261MSR010C030 = New TELREMEX.BT_CheckBox
        Me.dte260MSR010C030 = New TELREMEX.BT_Date
        Me.dte258MSR010C030 = New TELREMEX.BT_Date
        Me.lbl259MSR010C030 = New System.Windows.Forms.Label
        Me.chk257MSR010C030 = New TELREMEX.BT_CheckBox
        Me.chk253MSR010C030 = New TELREMEX.BT_CheckBox
        Me.cmb252MSR010C030 = New TELREMEX.BT_MultiComboBox
        Me.lik251MSR010C030 = New TELREMEX.BT_Like
        Me.txt250MSR010C030 = New TELREMEX.BT_TextBox
        Me.chk249MSR010C030 = New TELREMEX.BT_CheckBox
        Me.lik248MSR010C030 = New TELREMEX.BT_Like
        Me.txt247MSR010C030 = New TELREMEX.BT_TextBox
        Me.chk246MSR010C030 = New TELREMEX.BT_CheckBox
        Me.txt245MSR010C030 = New TELREMEX.BT_TextBox
        Me.txt243MSR010C030 = New TELREMEX.BT_TextBox
        Me.lbl244MSR010C030 = New System.Windows.Forms.Label
        Me.chk242MSR010C030 = New TELREMEX.BT_CheckBox
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR010C030.SuspendLayout()
        Me.tpg043MSR010C030.SuspendLayout()
        Me.tpg121MSR010C030.SuspendLayout()
        Me.tpg161MSR010C030.SuspendLayout()
        Me.tpg241MSR010C030.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR010C030)
        Me.tab001MSR000C020.Controls.Add(Me.tpg043MSR010C030)
        Me.tab001MSR000C020.Controls.Add(Me.tpg121MSR010C030)
        Me.tab001MSR000C020.Controls.Add(Me.tpg161MSR010C030)
        Me.tab001MSR000C020.Controls.Add(Me.tpg241MSR010C030)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg241MSR010C030, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg161MSR010C030, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg121MSR010C030, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg043MSR010C030, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg001MSR010C030, 0)
        '
        'tpg001MSR010C030
        '
        Me.tpg001MSR010C030.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR010C030.Controls.Add(Me.lbl042MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lik041MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.txt040MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.chk039MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.txt035MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.txt033MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl034MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.chk032MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.txt031MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.txt029MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl030MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.chk028MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl027MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.cmb026MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.chk025MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.cmb023MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl024MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.chk022MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.cmb020MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl021MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.chk019MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl018MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.num017MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl016MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.num015MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl014MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl013MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.num012MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl011MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.num010MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.chk009MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lik038MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.txt037MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.chk036MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.dte008MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.dte006MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl007MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.chk005MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.cmb003MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.lbl004MSR010C030)
        Me.tpg001MSR010C030.Controls.Add(Me.chk002MSR010C030)
        Me.tpg001MSR010C030.Location = New System.Drawing.Point(4, 25)
        Me.tpg001MSR010C030.Name = "tpg001MSR010C030"
        Me.tpg001MSR010C030.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg001MSR010C030.Size = New System.Drawing.Size(1132, 411)
        Me.tpg001MSR010C030.TabIndex = 3
        Me.tpg001MSR010C030.Text = "死亡"
        '
        'lbl042MSR010C030
        '
        Me.lbl042MSR010C030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl042MSR010C030.ForeColor = System.Drawing.Color.Red
        Me.lbl042MSR010C030.Location = New System.Drawing.Point(566, 10)
        Me.lbl042MSR010C030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl042MSR010C030.Name = "lbl042MSR010C030"
        Me.lbl042MSR010C030.Size = New System.Drawing.Size(400, 38)
        Me.lbl042MSR010C030.TabIndex = 42
        Me.lbl042MSR010C030.Text = "＊死亡場所＝「院内」の場合、　　　　　　　　　　終了転帰が「死亡」に相当するものの条件が加わる"
        Me.lbl042MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lik041MSR010C030
        '
        Me.lik041MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik041MSR010C030.LinkNextFocusControl = "txt040MSR010C030"
        Me.lik041MSR010C030.Location = New System.Drawing.Point(160, 301)
        Me.lik041MSR010C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik041MSR010C030.Name = "lik041MSR010C030"
        Me.lik041MSR010C030.Size = New System.Drawing.Size(195, 22)
        Me.lik041MSR010C030.TabIndex = 41
        '
        'txt040MSR010C030
        '
        Me.txt040MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt040MSR010C030.Location = New System.Drawing.Point(160, 278)
        Me.txt040MSR010C030.MaxLength = 100
        Me.txt040MSR010C030.Name = "txt040MSR010C030"
        Me.txt040MSR010C030.Size = New System.Drawing.Size(230, 22)
        Me.txt040MSR010C030.TabIndex = 39
        '
        'chk039MSR010C030
        '
        Me.chk039MSR010C030.Comment = "コメント"
        Me.chk039MSR010C030.LinkControls = New String() {"txt040MSR010C030", "lik041MSR010C030"}
        Me.chk039MSR010C030.Location = New System.Drawing.Point(20, 280)
        Me.chk039MSR010C030.Name = "chk039MSR010C030"
        Me.chk039MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk039MSR010C030.TabIndex = 38
        Me.chk039MSR010C030.Text = "コメント"
        Me.chk039MSR010C030.UseVisualStyleBackColor = True
        '
        'txt035MSR010C030
        '
        Me.txt035MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt035MSR010C030.Location = New System.Drawing.Point(274, 197)
        Me.txt035MSR010C030.MaxLength = 6
        Me.txt035MSR010C030.Name = "txt035MSR010C030"
        Me.txt035MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt035MSR010C030.TabIndex = 34
        '
        'txt033MSR010C030
        '
        Me.txt033MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt033MSR010C030.Location = New System.Drawing.Point(160, 197)
        Me.txt033MSR010C030.MaxLength = 6
        Me.txt033MSR010C030.Name = "txt033MSR010C030"
        Me.txt033MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt033MSR010C030.TabIndex = 32
        '
        'lbl034MSR010C030
        '
        Me.lbl034MSR010C030.Location = New System.Drawing.Point(248, 201)
        Me.lbl034MSR010C030.Name = "lbl034MSR010C030"
        Me.lbl034MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl034MSR010C030.TabIndex = 33
        Me.lbl034MSR010C030.Text = "～"
        '
        'chk032MSR010C030
        '
        Me.chk032MSR010C030.LinkControls = New String() {"txt033MSR010C030", "txt035MSR010C030"}
        Me.chk032MSR010C030.Location = New System.Drawing.Point(20, 199)
        Me.chk032MSR010C030.Name = "chk032MSR010C030"
        Me.chk032MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk032MSR010C030.TabIndex = 31
        Me.chk032MSR010C030.Text = "死亡病名コード"
        Me.chk032MSR010C030.UseVisualStyleBackColor = True
        '
        'txt031MSR010C030
        '
        Me.txt031MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt031MSR010C030.Location = New System.Drawing.Point(274, 170)
        Me.txt031MSR010C030.MaxLength = 10
        Me.txt031MSR010C030.Name = "txt031MSR010C030"
        Me.txt031MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt031MSR010C030.TabIndex = 30
        '
        'txt029MSR010C030
        '
        Me.txt029MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt029MSR010C030.Location = New System.Drawing.Point(160, 170)
        Me.txt029MSR010C030.MaxLength = 10
        Me.txt029MSR010C030.Name = "txt029MSR010C030"
        Me.txt029MSR010C030.Size = New System.Drawing.Size(86, 22)
        Me.txt029MSR010C030.TabIndex = 28
        '
        'lbl030MSR010C030
        '
        Me.lbl030MSR010C030.Location = New System.Drawing.Point(248, 174)
        Me.lbl030MSR010C030.Name = "lbl030MSR010C030"
        Me.lbl030MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl030MSR010C030.TabIndex = 29
        Me.lbl030MSR010C030.Text = "～"
        '
        'chk028MSR010C030
        '
        Me.chk028MSR010C030.LinkControls = New String() {"txt029MSR010C030", "txt031MSR010C030"}
        Me.chk028MSR010C030.Location = New System.Drawing.Point(20, 172)
        Me.chk028MSR010C030.Name = "chk028MSR010C030"
        Me.chk028MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk028MSR010C030.TabIndex = 27
        Me.chk028MSR010C030.Text = "剖検番号"
        Me.chk028MSR010C030.UseVisualStyleBackColor = True
        '
        'lbl027MSR010C030
        '
        Me.lbl027MSR010C030.AutoEllipsis = True
        Me.lbl027MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027MSR010C030.Location = New System.Drawing.Point(218, 144)
        Me.lbl027MSR010C030.Name = "lbl027MSR010C030"
        Me.lbl027MSR010C030.Size = New System.Drawing.Size(55, 20)
        Me.lbl027MSR010C030.TabIndex = 26
        Me.lbl027MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb026MSR010C030
        '
        Me.cmb026MSR010C030.ColWidths = New String() {"1", "4"}
        Me.cmb026MSR010C030.DisplayMember = "CHK_CD"
        Me.cmb026MSR010C030.DisplayMemberEx = "CHK_NM"
        Me.cmb026MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb026MSR010C030.DropDownWidth = 57
        Me.cmb026MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb026MSR010C030.LinkControl = "lbl027MSR010C030"
        Me.cmb026MSR010C030.Location = New System.Drawing.Point(160, 143)
        Me.cmb026MSR010C030.MaxLength = 6
        Me.cmb026MSR010C030.Name = "cmb026MSR010C030"
        Me.cmb026MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb026MSR010C030.TabIndex = 25
        Me.cmb026MSR010C030.ValueMember = "CHK_CD"
        '
        'chk025MSR010C030
        '
        Me.chk025MSR010C030.Comment = "剖検有無"
        Me.chk025MSR010C030.LinkControls = New String() {"cmb026MSR010C030"}
        Me.chk025MSR010C030.Location = New System.Drawing.Point(20, 145)
        Me.chk025MSR010C030.Name = "chk025MSR010C030"
        Me.chk025MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk025MSR010C030.TabIndex = 24
        Me.chk025MSR010C030.Text = "剖検有無"
        Me.chk025MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb023MSR010C030
        '
        Me.cmb023MSR010C030.ColWidths = New String() {"2", "30"}
        Me.cmb023MSR010C030.DisplayMember = "AFTER_OPE_DEATH_DIV_CD"
        Me.cmb023MSR010C030.DisplayMemberEx = "AFTER_OPE_DEATH_DIV_NM"
        Me.cmb023MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023MSR010C030.DropDownWidth = 265
        Me.cmb023MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb023MSR010C030.LinkControl = "lbl024MSR010C030"
        Me.cmb023MSR010C030.Location = New System.Drawing.Point(160, 116)
        Me.cmb023MSR010C030.MaxLength = 2
        Me.cmb023MSR010C030.Name = "cmb023MSR010C030"
        Me.cmb023MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb023MSR010C030.TabIndex = 22
        Me.cmb023MSR010C030.ValueMember = "AFTER_OPE_DEATH_DIV_CD"
        '
        'lbl024MSR010C030
        '
        Me.lbl024MSR010C030.AutoEllipsis = True
        Me.lbl024MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024MSR010C030.Location = New System.Drawing.Point(218, 117)
        Me.lbl024MSR010C030.Name = "lbl024MSR010C030"
        Me.lbl024MSR010C030.Size = New System.Drawing.Size(250, 20)
        Me.lbl024MSR010C030.TabIndex = 23
        Me.lbl024MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk022MSR010C030
        '
        Me.chk022MSR010C030.Comment = "術後死亡区分コード"
        Me.chk022MSR010C030.LinkControls = New String() {"cmb023MSR010C030"}
        Me.chk022MSR010C030.Location = New System.Drawing.Point(20, 118)
        Me.chk022MSR010C030.Name = "chk022MSR010C030"
        Me.chk022MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk022MSR010C030.TabIndex = 21
        Me.chk022MSR010C030.Text = "術後死亡区分"
        Me.chk022MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb020MSR010C030
        '
        Me.cmb020MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb020MSR010C030.DisplayMember = "DEATH_DIV_CD"
        Me.cmb020MSR010C030.DisplayMemberEx = "DEATH_DIV_NM"
        Me.cmb020MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020MSR010C030.DropDownWidth = 188
        Me.cmb020MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb020MSR010C030.LinkControl = "lbl021MSR010C030"
        Me.cmb020MSR010C030.Location = New System.Drawing.Point(160, 89)
        Me.cmb020MSR010C030.MaxLength = 2
        Me.cmb020MSR010C030.Name = "cmb020MSR010C030"
        Me.cmb020MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb020MSR010C030.TabIndex = 19
        Me.cmb020MSR010C030.ValueMember = "DEATH_DIV_CD"
        '
        'lbl021MSR010C030
        '
        Me.lbl021MSR010C030.AutoEllipsis = True
        Me.lbl021MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MSR010C030.Location = New System.Drawing.Point(218, 90)
        Me.lbl021MSR010C030.Name = "lbl021MSR010C030"
        Me.lbl021MSR010C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl021MSR010C030.TabIndex = 20
        Me.lbl021MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk019MSR010C030
        '
        Me.chk019MSR010C030.Comment = "死亡区分コード"
        Me.chk019MSR010C030.LinkControls = New String() {"cmb020MSR010C030"}
        Me.chk019MSR010C030.Location = New System.Drawing.Point(20, 91)
        Me.chk019MSR010C030.Name = "chk019MSR010C030"
        Me.chk019MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk019MSR010C030.TabIndex = 18
        Me.chk019MSR010C030.Text = "死亡区分"
        Me.chk019MSR010C030.UseVisualStyleBackColor = True
        '
        'lbl018MSR010C030
        '
        Me.lbl018MSR010C030.Location = New System.Drawing.Point(491, 66)
        Me.lbl018MSR010C030.Name = "lbl018MSR010C030"
        Me.lbl018MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl018MSR010C030.TabIndex = 17
        Me.lbl018MSR010C030.Text = "月"
        '
        'num017MSR010C030
        '
        Me.num017MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num017MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num017MSR010C030.Location = New System.Drawing.Point(434, 62)
        Me.num017MSR010C030.Maximum = "99"
        Me.num017MSR010C030.MaxLength = 2
        Me.num017MSR010C030.Minimum = "0"
        Me.num017MSR010C030.Name = "num017MSR010C030"
        Me.num017MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.num017MSR010C030.TabIndex = 16
        Me.num017MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl016MSR010C030
        '
        Me.lbl016MSR010C030.Location = New System.Drawing.Point(408, 66)
        Me.lbl016MSR010C030.Name = "lbl016MSR010C030"
        Me.lbl016MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl016MSR010C030.TabIndex = 15
        Me.lbl016MSR010C030.Text = "歳"
        '
        'num015MSR010C030
        '
        Me.num015MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num015MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num015MSR010C030.Location = New System.Drawing.Point(351, 62)
        Me.num015MSR010C030.Maximum = "999"
        Me.num015MSR010C030.MaxLength = 3
        Me.num015MSR010C030.Minimum = "0"
        Me.num015MSR010C030.Name = "num015MSR010C030"
        Me.num015MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.num015MSR010C030.TabIndex = 14
        Me.num015MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl014MSR010C030
        '
        Me.lbl014MSR010C030.Location = New System.Drawing.Point(325, 66)
        Me.lbl014MSR010C030.Name = "lbl014MSR010C030"
        Me.lbl014MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl014MSR010C030.TabIndex = 13
        Me.lbl014MSR010C030.Text = "～"
        '
        'lbl013MSR010C030
        '
        Me.lbl013MSR010C030.Location = New System.Drawing.Point(300, 66)
        Me.lbl013MSR010C030.Name = "lbl013MSR010C030"
        Me.lbl013MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl013MSR010C030.TabIndex = 12
        Me.lbl013MSR010C030.Text = "月"
        '
        'num012MSR010C030
        '
        Me.num012MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num012MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num012MSR010C030.Location = New System.Drawing.Point(243, 62)
        Me.num012MSR010C030.Maximum = "99"
        Me.num012MSR010C030.MaxLength = 2
        Me.num012MSR010C030.Minimum = "0"
        Me.num012MSR010C030.Name = "num012MSR010C030"
        Me.num012MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.num012MSR010C030.TabIndex = 11
        Me.num012MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl011MSR010C030
        '
        Me.lbl011MSR010C030.Location = New System.Drawing.Point(217, 66)
        Me.lbl011MSR010C030.Name = "lbl011MSR010C030"
        Me.lbl011MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl011MSR010C030.TabIndex = 10
        Me.lbl011MSR010C030.Text = "歳"
        '
        'num010MSR010C030
        '
        Me.num010MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num010MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num010MSR010C030.Location = New System.Drawing.Point(160, 62)
        Me.num010MSR010C030.Maximum = "999"
        Me.num010MSR010C030.MaxLength = 3
        Me.num010MSR010C030.Minimum = "0"
        Me.num010MSR010C030.Name = "num010MSR010C030"
        Me.num010MSR010C030.Size = New System.Drawing.Size(55, 22)
        Me.num010MSR010C030.TabIndex = 9
        Me.num010MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk009MSR010C030
        '
        Me.chk009MSR010C030.Comment = "死亡時年齢"
        Me.chk009MSR010C030.LinkControls = New String() {"num010MSR010C030", "num012MSR010C030", "num015MSR010C030", "num017M" & _
                "SR010C030"}
        Me.chk009MSR010C030.Location = New System.Drawing.Point(20, 64)
        Me.chk009MSR010C030.Name = "chk009MSR010C030"
        Me.chk009MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk009MSR010C030.TabIndex = 8
        Me.chk009MSR010C030.Text = "死亡時年齢"
        Me.chk009MSR010C030.UseVisualStyleBackColor = True
        '
        'lik038MSR010C030
        '
        Me.lik038MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik038MSR010C030.LinkNextFocusControl = "txt037MSR010C030"
        Me.lik038MSR010C030.Location = New System.Drawing.Point(160, 247)
        Me.lik038MSR010C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik038MSR010C030.Name = "lik038MSR010C030"
        Me.lik038MSR010C030.Size = New System.Drawing.Size(195, 22)
        Me.lik038MSR010C030.TabIndex = 37
        '
        'txt037MSR010C030
        '
        Me.txt037MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt037MSR010C030.Location = New System.Drawing.Point(160, 224)
        Me.txt037MSR010C030.MaxLength = 30
        Me.txt037MSR010C030.Name = "txt037MSR010C030"
        Me.txt037MSR010C030.Size = New System.Drawing.Size(230, 22)
        Me.txt037MSR010C030.TabIndex = 36
        '
        'chk036MSR010C030
        '
        Me.chk036MSR010C030.Comment = "死亡病名"
        Me.chk036MSR010C030.LinkControls = New String() {"txt037MSR010C030", "lik038MSR010C030"}
        Me.chk036MSR010C030.Location = New System.Drawing.Point(20, 226)
        Me.chk036MSR010C030.Name = "chk036MSR010C030"
        Me.chk036MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk036MSR010C030.TabIndex = 35
        Me.chk036MSR010C030.Text = "死亡病名"
        Me.chk036MSR010C030.UseVisualStyleBackColor = True
        '
        'dte008MSR010C030
        '
        Me.dte008MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte008MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte008MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte008MSR010C030.Location = New System.Drawing.Point(298, 35)
        Me.dte008MSR010C030.Name = "dte008MSR010C030"
        Me.dte008MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte008MSR010C030.TabIndex = 7
        '
        'dte006MSR010C030
        '
        Me.dte006MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte006MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte006MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte006MSR010C030.Location = New System.Drawing.Point(160, 35)
        Me.dte006MSR010C030.Name = "dte006MSR010C030"
        Me.dte006MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte006MSR010C030.TabIndex = 5
        Me.dte006MSR010C030.ToDateLinkControl = "dte008MSR010C030"
        '
        'lbl007MSR010C030
        '
        Me.lbl007MSR010C030.Location = New System.Drawing.Point(272, 40)
        Me.lbl007MSR010C030.Name = "lbl007MSR010C030"
        Me.lbl007MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl007MSR010C030.TabIndex = 6
        Me.lbl007MSR010C030.Text = "～"
        '
        'chk005MSR010C030
        '
        Me.chk005MSR010C030.Comment = "死亡日"
        Me.chk005MSR010C030.LinkControls = New String() {"dte006MSR010C030", "dte008MSR010C030"}
        Me.chk005MSR010C030.Location = New System.Drawing.Point(20, 37)
        Me.chk005MSR010C030.Name = "chk005MSR010C030"
        Me.chk005MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk005MSR010C030.TabIndex = 4
        Me.chk005MSR010C030.Text = "死亡日"
        Me.chk005MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb003MSR010C030
        '
        Me.cmb003MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb003MSR010C030.DisplayMember = "DEATH_LCT_CD"
        Me.cmb003MSR010C030.DisplayMemberEx = "DEATH_LCT_NM"
        Me.cmb003MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MSR010C030.DropDownWidth = 188
        Me.cmb003MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MSR010C030.LinkControl = "lbl004MSR010C030"
        Me.cmb003MSR010C030.Location = New System.Drawing.Point(160, 8)
        Me.cmb003MSR010C030.MaxLength = 2
        Me.cmb003MSR010C030.Name = "cmb003MSR010C030"
        Me.cmb003MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb003MSR010C030.TabIndex = 2
        Me.cmb003MSR010C030.ValueMember = "DEATH_LCT_CD"
        '
        'lbl004MSR010C030
        '
        Me.lbl004MSR010C030.AutoEllipsis = True
        Me.lbl004MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MSR010C030.Location = New System.Drawing.Point(218, 9)
        Me.lbl004MSR010C030.Name = "lbl004MSR010C030"
        Me.lbl004MSR010C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl004MSR010C030.TabIndex = 3
        Me.lbl004MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk002MSR010C030
        '
        Me.chk002MSR010C030.Comment = "死亡場所コード"
        Me.chk002MSR010C030.LinkControls = New String() {"cmb003MSR010C030"}
        Me.chk002MSR010C030.Location = New System.Drawing.Point(20, 10)
        Me.chk002MSR010C030.Name = "chk002MSR010C030"
        Me.chk002MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk002MSR010C030.TabIndex = 1
        Me.chk002MSR010C030.Text = "死亡場所"
        Me.chk002MSR010C030.UseVisualStyleBackColor = True
        '
        'tpg043MSR010C030
        '
        Me.tpg043MSR010C030.BackColor = System.Drawing.SystemColors.Control
        Me.tpg043MSR010C030.Controls.Add(Me.msk065MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.msk063MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb120MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk119MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb118MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk117MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb116MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk115MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb114MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk113MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb112MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk111MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb110MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk109MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb108MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk107MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.cmb106MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk105MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lik104MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt103MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk102MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.msk101MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.msk099MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl100MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk098MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt097MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt095MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl096MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk094MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt093MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt091MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl092MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk090MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt089MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt087MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl088MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk086MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt085MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt083MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl084MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk082MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt081MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt079MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl080MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk078MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt077MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt075MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl076MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk074MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt069MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt067MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl068MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.chk066MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt073MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.txt071MSR010C030)
        Me.tpg043MSR010C030.Controls.Add(Me.lbl072MSR010C030)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
