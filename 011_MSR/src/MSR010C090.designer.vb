Partial Class MSR010C090
    Inherits MSR.MSR000C030

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tpg001MSR010C090 = New System.Windows.Forms.TabPage()
        Me.dte081MSR010C090 = New TELREMEX.BT_Date()
        Me.dte079MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl080MSR010C090 = New System.Windows.Forms.Label()
        Me.chk078MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.lik077MSR010C090 = New TELREMEX.BT_Like()
        Me.txt076MSR010C090 = New TELREMEX.BT_TextBox()
        Me.chk075MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn072MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl074MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb073MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk071MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn068MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl070MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb069MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk067MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.msk066MSR010C090 = New TELREMEX.BT_Mask()
        Me.msk064MSR010C090 = New TELREMEX.BT_Mask()
        Me.lbl065MSR010C090 = New System.Windows.Forms.Label()
        Me.chk063MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.lik062MSR010C090 = New TELREMEX.BT_Like()
        Me.txt061MSR010C090 = New TELREMEX.BT_TextBox()
        Me.chk060MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn057MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl059MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb058MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk056MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb054MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl055MSR010C090 = New System.Windows.Forms.Label()
        Me.chk053MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.lik052MSR010C090 = New TELREMEX.BT_Like()
        Me.txt051MSR010C090 = New TELREMEX.BT_TextBox()
        Me.chk050MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn047MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl049MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb048MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk046MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb044MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl045MSR010C090 = New System.Windows.Forms.Label()
        Me.chk043MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte042MSR010C090 = New TELREMEX.BT_Date()
        Me.dte040MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl041MSR010C090 = New System.Windows.Forms.Label()
        Me.chk039MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte038MSR010C090 = New TELREMEX.BT_Date()
        Me.dte036MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl037MSR010C090 = New System.Windows.Forms.Label()
        Me.chk035MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte034MSR010C090 = New TELREMEX.BT_Date()
        Me.dte032MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl033MSR010C090 = New System.Windows.Forms.Label()
        Me.chk031MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte030MSR010C090 = New TELREMEX.BT_Date()
        Me.dte028MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl029MSR010C090 = New System.Windows.Forms.Label()
        Me.chk027MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb025MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl026MSR010C090 = New System.Windows.Forms.Label()
        Me.chk024MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb021MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl022MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb023MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk020MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb015MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl016MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb017MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk014MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb011MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl012MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb013MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk010MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.num009MSR010C090 = New TELREMEX.BT_Number()
        Me.lbl008MSR010C090 = New System.Windows.Forms.Label()
        Me.num007MSR010C090 = New TELREMEX.BT_Number()
        Me.chk006MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte005MSR010C090 = New TELREMEX.BT_Date()
        Me.dte003MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl004MSR010C090 = New System.Windows.Forms.Label()
        Me.chk002MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.tpg082MSR010C090 = New System.Windows.Forms.TabPage()
        Me.dte162MSR010C090 = New TELREMEX.BT_Date()
        Me.dte160MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl161MSR010C090 = New System.Windows.Forms.Label()
        Me.chk159MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.lik158MSR010C090 = New TELREMEX.BT_Like()
        Me.txt157MSR010C090 = New TELREMEX.BT_TextBox()
        Me.chk156MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn153MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl155MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb154MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk152MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn149MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl151MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb150MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk148MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.msk147MSR010C090 = New TELREMEX.BT_Mask()
        Me.msk145MSR010C090 = New TELREMEX.BT_Mask()
        Me.lbl146MSR010C090 = New System.Windows.Forms.Label()
        Me.chk144MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.lik143MSR010C090 = New TELREMEX.BT_Like()
        Me.txt142MSR010C090 = New TELREMEX.BT_TextBox()
        Me.chk141MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn138MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl140MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb139MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk137MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb135MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl136MSR010C090 = New System.Windows.Forms.Label()
        Me.chk134MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.lik133MSR010C090 = New TELREMEX.BT_Like()
        Me.txt132MSR010C090 = New TELREMEX.BT_TextBox()
        Me.chk131MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn128MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl130MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb129MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk127MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb125MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl126MSR010C090 = New System.Windows.Forms.Label()
        Me.chk124MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte123MSR010C090 = New TELREMEX.BT_Date()
        Me.dte121MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl122MSR010C090 = New System.Windows.Forms.Label()
        Me.chk120MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte119MSR010C090 = New TELREMEX.BT_Date()
        Me.dte117MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl118MSR010C090 = New System.Windows.Forms.Label()
        Me.chk116MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte115MSR010C090 = New TELREMEX.BT_Date()
        Me.dte113MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl114MSR010C090 = New System.Windows.Forms.Label()
        Me.chk112MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte111MSR010C090 = New TELREMEX.BT_Date()
        Me.dte109MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl110MSR010C090 = New System.Windows.Forms.Label()
        Me.chk108MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb106MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl107MSR010C090 = New System.Windows.Forms.Label()
        Me.chk105MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb102MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl103MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb104MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk101MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb096MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl097MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb098MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk095MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb092MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl093MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb094MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk091MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.num090MSR010C090 = New TELREMEX.BT_Number()
        Me.lbl089MSR010C090 = New System.Windows.Forms.Label()
        Me.num088MSR010C090 = New TELREMEX.BT_Number()
        Me.chk087MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte086MSR010C090 = New TELREMEX.BT_Date()
        Me.dte084MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl085MSR010C090 = New System.Windows.Forms.Label()
        Me.chk083MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.tpg163MSR010C090 = New System.Windows.Forms.TabPage()
        Me.dte243MSR010C090 = New TELREMEX.BT_Date()
        Me.dte241MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl242MSR010C090 = New System.Windows.Forms.Label()
        Me.chk240MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.lik239MSR010C090 = New TELREMEX.BT_Like()
        Me.txt238MSR010C090 = New TELREMEX.BT_TextBox()
        Me.chk237MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn234MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl236MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb235MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk233MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn230MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl232MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb231MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk229MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.msk228MSR010C090 = New TELREMEX.BT_Mask()
        Me.msk226MSR010C090 = New TELREMEX.BT_Mask()
        Me.lbl227MSR010C090 = New System.Windows.Forms.Label()
        Me.chk225MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.lik224MSR010C090 = New TELREMEX.BT_Like()
        Me.txt223MSR010C090 = New TELREMEX.BT_TextBox()
        Me.chk222MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn219MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl221MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb220MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk218MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb216MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl217MSR010C090 = New System.Windows.Forms.Label()
        Me.chk215MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.lik214MSR010C090 = New TELREMEX.BT_Like()
        Me.txt213MSR010C090 = New TELREMEX.BT_TextBox()
        Me.chk212MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.btn209MSR010C090 = New System.Windows.Forms.Button()
        Me.lbl211MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb210MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk208MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb206MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl207MSR010C090 = New System.Windows.Forms.Label()
        Me.chk205MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte204MSR010C090 = New TELREMEX.BT_Date()
        Me.dte202MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl203MSR010C090 = New System.Windows.Forms.Label()
        Me.chk201MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte200MSR010C090 = New TELREMEX.BT_Date()
        Me.dte198MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl199MSR010C090 = New System.Windows.Forms.Label()
        Me.chk197MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte196MSR010C090 = New TELREMEX.BT_Date()
        Me.dte194MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl195MSR010C090 = New System.Windows.Forms.Label()
        Me.chk193MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte192MSR010C090 = New TELREMEX.BT_Date()
        Me.dte190MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl191MSR010C090 = New System.Windows.Forms.Label()
        Me.chk189MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb187MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl188MSR010C090 = New System.Windows.Forms.Label()
        Me.chk186MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb183MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl184MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb185MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk182MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb177MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl178MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb179MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk176MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.cmb173MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.lbl174MSR010C090 = New System.Windows.Forms.Label()
        Me.cmb175MSR010C090 = New TELREMEX.BT_MultiComboBox()
        Me.chk172MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.num171MSR010C090 = New TELREMEX.BT_Number()
        Me.lbl170MSR010C090 = New System.Windows.Forms.Label()
        Me.num169MSR010C090 = New TELREMEX.BT_Number()
        Me.chk168MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.dte167MSR010C090 = New TELREMEX.BT_Date()
        Me.dte165MSR010C090 = New TELREMEX.BT_Date()
        Me.lbl166MSR010C090 = New System.Windows.Forms.Label()
        Me.chk164MSR010C090 = New TELREMEX.BT_CheckBox()
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR010C090.SuspendLayout()
        Me.tpg082MSR010C090.SuspendLayout()
        Me.tpg163MSR010C090.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR010C090)
        Me.tab001MSR000C020.Controls.Add(Me.tpg082MSR010C090)
        Me.tab001MSR000C020.Controls.Add(Me.tpg163MSR010C090)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg163MSR010C090, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg082MSR010C090, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg001MSR010C090, 0)
        '
        'tpg001MSR010C090
        '
        Me.tpg001MSR010C090.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR010C090.Controls.Add(Me.dte081MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte079MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl080MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk078MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lik077MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.txt076MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk075MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.btn072MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl074MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb073MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk071MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.btn068MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl070MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb069MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk067MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.msk066MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.msk064MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl065MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk063MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lik062MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.txt061MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk060MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.btn057MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl059MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb058MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk056MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb054MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl055MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk053MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lik052MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.txt051MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk050MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.btn047MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl049MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb048MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk046MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb044MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl045MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk043MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte042MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte040MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl041MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk039MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte038MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte036MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl037MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk035MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte034MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte032MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl033MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk031MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte030MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte028MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl029MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk027MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb025MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl026MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk024MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb021MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl022MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb023MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk020MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb015MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl016MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb017MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk014MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb011MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl012MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.cmb013MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk010MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.num009MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl008MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.num007MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk006MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte005MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.dte003MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.lbl004MSR010C090)
        Me.tpg001MSR010C090.Controls.Add(Me.chk002MSR010C090)
        Me.tpg001MSR010C090.Location = New System.Drawing.Point(4, 25)
        Me.tpg001MSR010C090.Name = "tpg001MSR010C090"
        Me.tpg001MSR010C090.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg001MSR010C090.Size = New System.Drawing.Size(1132, 411)
        Me.tpg001MSR010C090.TabIndex = 0
        Me.tpg001MSR010C090.Text = "※貸出物３"
        '
        'dte081MSR010C090
        '
        Me.dte081MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte081MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte081MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte081MSR010C090.Location = New System.Drawing.Point(844, 359)
        Me.dte081MSR010C090.Name = "dte081MSR010C090"
        Me.dte081MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte081MSR010C090.TabIndex = 78
        '
        'dte079MSR010C090
        '
        Me.dte079MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte079MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte079MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte079MSR010C090.Location = New System.Drawing.Point(706, 359)
        Me.dte079MSR010C090.Name = "dte079MSR010C090"
        Me.dte079MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte079MSR010C090.TabIndex = 76
        Me.dte079MSR010C090.ToDateLinkControl = "dte081MSR010C090"
        '
        'lbl080MSR010C090
        '
        Me.lbl080MSR010C090.Location = New System.Drawing.Point(818, 364)
        Me.lbl080MSR010C090.Name = "lbl080MSR010C090"
        Me.lbl080MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl080MSR010C090.TabIndex = 77
        Me.lbl080MSR010C090.Text = "～"
        '
        'chk078MSR010C090
        '
        Me.chk078MSR010C090.Comment = ""
        Me.chk078MSR010C090.LinkControls = New String() {"dte079MSR010C090", "dte081MSR010C090"}
        Me.chk078MSR010C090.Location = New System.Drawing.Point(566, 361)
        Me.chk078MSR010C090.Name = "chk078MSR010C090"
        Me.chk078MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk078MSR010C090.TabIndex = 75
        Me.chk078MSR010C090.Text = "最終更新日"
        Me.chk078MSR010C090.UseVisualStyleBackColor = True
        '
        'lik077MSR010C090
        '
        Me.lik077MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik077MSR010C090.LinkNextFocusControl = "txt076MSR010C090"
        Me.lik077MSR010C090.Location = New System.Drawing.Point(706, 328)
        Me.lik077MSR010C090.Margin = New System.Windows.Forms.Padding(4)
        Me.lik077MSR010C090.Name = "lik077MSR010C090"
        Me.lik077MSR010C090.Size = New System.Drawing.Size(195, 22)
        Me.lik077MSR010C090.TabIndex = 74
        '
        'txt076MSR010C090
        '
        Me.txt076MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt076MSR010C090.LinkFuriControl = ""
        Me.txt076MSR010C090.Location = New System.Drawing.Point(706, 305)
        Me.txt076MSR010C090.MaxLength = 100
        Me.txt076MSR010C090.Name = "txt076MSR010C090"
        Me.txt076MSR010C090.Size = New System.Drawing.Size(280, 22)
        Me.txt076MSR010C090.TabIndex = 73
        '
        'chk075MSR010C090
        '
        Me.chk075MSR010C090.Comment = ""
        Me.chk075MSR010C090.LinkControls = New String() {"txt076MSR010C090", "lik077MSR010C090"}
        Me.chk075MSR010C090.Location = New System.Drawing.Point(566, 307)
        Me.chk075MSR010C090.Name = "chk075MSR010C090"
        Me.chk075MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk075MSR010C090.TabIndex = 72
        Me.chk075MSR010C090.Text = "備考"
        Me.chk075MSR010C090.UseVisualStyleBackColor = True
        '
        'btn072MSR010C090
        '
        Me.btn072MSR010C090.Location = New System.Drawing.Point(582, 278)
        Me.btn072MSR010C090.Name = "btn072MSR010C090"
        Me.btn072MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn072MSR010C090.TabIndex = 69
        Me.btn072MSR010C090.TabStop = False
        Me.btn072MSR010C090.Text = "返却取扱者"
        Me.btn072MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl074MSR010C090
        '
        Me.lbl074MSR010C090.AutoEllipsis = True
        Me.lbl074MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl074MSR010C090.Location = New System.Drawing.Point(802, 279)
        Me.lbl074MSR010C090.Name = "lbl074MSR010C090"
        Me.lbl074MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl074MSR010C090.TabIndex = 71
        Me.lbl074MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb073MSR010C090
        '
        Me.cmb073MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb073MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb073MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb073MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb073MSR010C090.DropDownWidth = 235
        Me.cmb073MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb073MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb073MSR010C090.LinkControl = "lbl074MSR010C090"
        Me.cmb073MSR010C090.Location = New System.Drawing.Point(706, 278)
        Me.cmb073MSR010C090.MaxLength = 8
        Me.cmb073MSR010C090.Name = "cmb073MSR010C090"
        Me.cmb073MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb073MSR010C090.StaffCombo = True
        Me.cmb073MSR010C090.TabIndex = 70
        Me.cmb073MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk071MSR010C090
        '
        Me.chk071MSR010C090.Comment = "職員コード"
        Me.chk071MSR010C090.LinkControls = New String() {"cmb073MSR010C090", "btn072MSR010C090"}
        Me.chk071MSR010C090.Location = New System.Drawing.Point(566, 280)
        Me.chk071MSR010C090.Name = "chk071MSR010C090"
        Me.chk071MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk071MSR010C090.TabIndex = 68
        Me.chk071MSR010C090.Tag = "　"
        Me.chk071MSR010C090.UseVisualStyleBackColor = True
        '
        'btn068MSR010C090
        '
        Me.btn068MSR010C090.Location = New System.Drawing.Point(582, 251)
        Me.btn068MSR010C090.Name = "btn068MSR010C090"
        Me.btn068MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn068MSR010C090.TabIndex = 65
        Me.btn068MSR010C090.TabStop = False
        Me.btn068MSR010C090.Text = "貸出取扱者"
        Me.btn068MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl070MSR010C090
        '
        Me.lbl070MSR010C090.AutoEllipsis = True
        Me.lbl070MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl070MSR010C090.Location = New System.Drawing.Point(802, 252)
        Me.lbl070MSR010C090.Name = "lbl070MSR010C090"
        Me.lbl070MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl070MSR010C090.TabIndex = 67
        Me.lbl070MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb069MSR010C090
        '
        Me.cmb069MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb069MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb069MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb069MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb069MSR010C090.DropDownWidth = 235
        Me.cmb069MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb069MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb069MSR010C090.LinkControl = "lbl070MSR010C090"
        Me.cmb069MSR010C090.Location = New System.Drawing.Point(706, 251)
        Me.cmb069MSR010C090.MaxLength = 8
        Me.cmb069MSR010C090.Name = "cmb069MSR010C090"
        Me.cmb069MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb069MSR010C090.StaffCombo = True
        Me.cmb069MSR010C090.TabIndex = 66
        Me.cmb069MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk067MSR010C090
        '
        Me.chk067MSR010C090.Comment = "職員コード"
        Me.chk067MSR010C090.LinkControls = New String() {"cmb069MSR010C090", "btn068MSR010C090"}
        Me.chk067MSR010C090.Location = New System.Drawing.Point(566, 253)
        Me.chk067MSR010C090.Name = "chk067MSR010C090"
        Me.chk067MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk067MSR010C090.TabIndex = 64
        Me.chk067MSR010C090.Tag = "　"
        Me.chk067MSR010C090.UseVisualStyleBackColor = True
        '
        'msk066MSR010C090
        '
        Me.msk066MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk066MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk066MSR010C090.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk066MSR010C090.Location = New System.Drawing.Point(820, 224)
        Me.msk066MSR010C090.Mask = "D0000-0000"
        Me.msk066MSR010C090.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk066MSR010C090.Name = "msk066MSR010C090"
        Me.msk066MSR010C090.ResetOnSpace = False
        Me.msk066MSR010C090.Size = New System.Drawing.Size(87, 22)
        Me.msk066MSR010C090.TabIndex = 63
        '
        'msk064MSR010C090
        '
        Me.msk064MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk064MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk064MSR010C090.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk064MSR010C090.Location = New System.Drawing.Point(706, 224)
        Me.msk064MSR010C090.Mask = "D0000-0000"
        Me.msk064MSR010C090.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.DSLIP
        Me.msk064MSR010C090.Name = "msk064MSR010C090"
        Me.msk064MSR010C090.ResetOnSpace = False
        Me.msk064MSR010C090.Size = New System.Drawing.Size(87, 22)
        Me.msk064MSR010C090.TabIndex = 61
        '
        'lbl065MSR010C090
        '
        Me.lbl065MSR010C090.Location = New System.Drawing.Point(794, 228)
        Me.lbl065MSR010C090.Name = "lbl065MSR010C090"
        Me.lbl065MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl065MSR010C090.TabIndex = 62
        Me.lbl065MSR010C090.Text = "～"
        '
        'chk063MSR010C090
        '
        Me.chk063MSR010C090.LinkControls = New String() {"msk064MSR010C090", "msk066MSR010C090"}
        Me.chk063MSR010C090.Location = New System.Drawing.Point(566, 226)
        Me.chk063MSR010C090.Name = "chk063MSR010C090"
        Me.chk063MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk063MSR010C090.TabIndex = 60
        Me.chk063MSR010C090.Text = "伝票番号"
        Me.chk063MSR010C090.UseVisualStyleBackColor = True
        '
        'lik062MSR010C090
        '
        Me.lik062MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik062MSR010C090.LinkNextFocusControl = "txt061MSR010C090"
        Me.lik062MSR010C090.Location = New System.Drawing.Point(706, 193)
        Me.lik062MSR010C090.Margin = New System.Windows.Forms.Padding(4)
        Me.lik062MSR010C090.Name = "lik062MSR010C090"
        Me.lik062MSR010C090.Size = New System.Drawing.Size(195, 22)
        Me.lik062MSR010C090.TabIndex = 59
        '
        'txt061MSR010C090
        '
        Me.txt061MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt061MSR010C090.Location = New System.Drawing.Point(706, 170)
        Me.txt061MSR010C090.MaxLength = 30
        Me.txt061MSR010C090.Name = "txt061MSR010C090"
        Me.txt061MSR010C090.Size = New System.Drawing.Size(280, 22)
        Me.txt061MSR010C090.TabIndex = 58
        '
        'chk060MSR010C090
        '
        Me.chk060MSR010C090.Comment = ""
        Me.chk060MSR010C090.LinkControls = New String() {"txt061MSR010C090", "lik062MSR010C090"}
        Me.chk060MSR010C090.Location = New System.Drawing.Point(566, 172)
        Me.chk060MSR010C090.Name = "chk060MSR010C090"
        Me.chk060MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk060MSR010C090.TabIndex = 57
        Me.chk060MSR010C090.Text = "帯出者名"
        Me.chk060MSR010C090.UseVisualStyleBackColor = True
        '
        'btn057MSR010C090
        '
        Me.btn057MSR010C090.Location = New System.Drawing.Point(582, 143)
        Me.btn057MSR010C090.Name = "btn057MSR010C090"
        Me.btn057MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn057MSR010C090.TabIndex = 54
        Me.btn057MSR010C090.TabStop = False
        Me.btn057MSR010C090.Text = "帯出者氏名"
        Me.btn057MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl059MSR010C090
        '
        Me.lbl059MSR010C090.AutoEllipsis = True
        Me.lbl059MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl059MSR010C090.Location = New System.Drawing.Point(802, 144)
        Me.lbl059MSR010C090.Name = "lbl059MSR010C090"
        Me.lbl059MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl059MSR010C090.TabIndex = 56
        Me.lbl059MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb058MSR010C090
        '
        Me.cmb058MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb058MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb058MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb058MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb058MSR010C090.DropDownWidth = 235
        Me.cmb058MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb058MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb058MSR010C090.LinkControl = "lbl059MSR010C090"
        Me.cmb058MSR010C090.Location = New System.Drawing.Point(706, 143)
        Me.cmb058MSR010C090.MaxLength = 8
        Me.cmb058MSR010C090.Name = "cmb058MSR010C090"
        Me.cmb058MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb058MSR010C090.StaffCombo = True
        Me.cmb058MSR010C090.TabIndex = 55
        Me.cmb058MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk056MSR010C090
        '
        Me.chk056MSR010C090.Comment = "職員コード"
        Me.chk056MSR010C090.LinkControls = New String() {"cmb058MSR010C090", "btn057MSR010C090"}
        Me.chk056MSR010C090.Location = New System.Drawing.Point(566, 145)
        Me.chk056MSR010C090.Name = "chk056MSR010C090"
        Me.chk056MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk056MSR010C090.TabIndex = 53
        Me.chk056MSR010C090.Tag = "　"
        Me.chk056MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb054MSR010C090
        '
        Me.cmb054MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb054MSR010C090.DisplayMember = "STAFFDIV_CD"
        Me.cmb054MSR010C090.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb054MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb054MSR010C090.DropDownWidth = 196
        Me.cmb054MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb054MSR010C090.FormattingEnabled = True
        Me.cmb054MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb054MSR010C090.LinkControl = "lbl055MSR010C090"
        Me.cmb054MSR010C090.Location = New System.Drawing.Point(706, 116)
        Me.cmb054MSR010C090.MaxLength = 3
        Me.cmb054MSR010C090.Name = "cmb054MSR010C090"
        Me.cmb054MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb054MSR010C090.TabIndex = 51
        Me.cmb054MSR010C090.ValueMember = "STAFFDIV_CD"
        '
        'lbl055MSR010C090
        '
        Me.lbl055MSR010C090.AutoEllipsis = True
        Me.lbl055MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl055MSR010C090.Location = New System.Drawing.Point(764, 117)
        Me.lbl055MSR010C090.Name = "lbl055MSR010C090"
        Me.lbl055MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl055MSR010C090.TabIndex = 52
        Me.lbl055MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk053MSR010C090
        '
        Me.chk053MSR010C090.Comment = ""
        Me.chk053MSR010C090.LinkControls = New String() {"cmb054MSR010C090"}
        Me.chk053MSR010C090.Location = New System.Drawing.Point(566, 118)
        Me.chk053MSR010C090.Name = "chk053MSR010C090"
        Me.chk053MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk053MSR010C090.TabIndex = 50
        Me.chk053MSR010C090.Text = "帯出者部門"
        Me.chk053MSR010C090.UseVisualStyleBackColor = True
        '
        'lik052MSR010C090
        '
        Me.lik052MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik052MSR010C090.LinkNextFocusControl = "txt051MSR010C090"
        Me.lik052MSR010C090.Location = New System.Drawing.Point(706, 85)
        Me.lik052MSR010C090.Margin = New System.Windows.Forms.Padding(4)
        Me.lik052MSR010C090.Name = "lik052MSR010C090"
        Me.lik052MSR010C090.Size = New System.Drawing.Size(195, 22)
        Me.lik052MSR010C090.TabIndex = 49
        '
        'txt051MSR010C090
        '
        Me.txt051MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt051MSR010C090.Location = New System.Drawing.Point(706, 62)
        Me.txt051MSR010C090.MaxLength = 20
        Me.txt051MSR010C090.Name = "txt051MSR010C090"
        Me.txt051MSR010C090.Size = New System.Drawing.Size(280, 22)
        Me.txt051MSR010C090.TabIndex = 48
        '
        'chk050MSR010C090
        '
        Me.chk050MSR010C090.Comment = "検査名"
        Me.chk050MSR010C090.LinkControls = New String() {"txt051MSR010C090", "lik052MSR010C090"}
        Me.chk050MSR010C090.Location = New System.Drawing.Point(566, 64)
        Me.chk050MSR010C090.Name = "chk050MSR010C090"
        Me.chk050MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk050MSR010C090.TabIndex = 47
        Me.chk050MSR010C090.Text = "借用者名"
        Me.chk050MSR010C090.UseVisualStyleBackColor = True
        '
        'btn047MSR010C090
        '
        Me.btn047MSR010C090.Location = New System.Drawing.Point(582, 35)
        Me.btn047MSR010C090.Name = "btn047MSR010C090"
        Me.btn047MSR010C090.Size = New System.Drawing.Size(95, 23)
        Me.btn047MSR010C090.TabIndex = 44
        Me.btn047MSR010C090.TabStop = False
        Me.btn047MSR010C090.Text = "借用者氏名"
        Me.btn047MSR010C090.UseVisualStyleBackColor = True
        '
        'lbl049MSR010C090
        '
        Me.lbl049MSR010C090.AutoEllipsis = True
        Me.lbl049MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049MSR010C090.Location = New System.Drawing.Point(802, 36)
        Me.lbl049MSR010C090.Name = "lbl049MSR010C090"
        Me.lbl049MSR010C090.Size = New System.Drawing.Size(135, 20)
        Me.lbl049MSR010C090.TabIndex = 46
        Me.lbl049MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb048MSR010C090
        '
        Me.cmb048MSR010C090.ColWidths = New String() {"8", "20"}
        Me.cmb048MSR010C090.DisplayMember = "STAFF_CD"
        Me.cmb048MSR010C090.DisplayMemberEx = "STAFF_NM"
        Me.cmb048MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb048MSR010C090.DropDownWidth = 235
        Me.cmb048MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb048MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb048MSR010C090.LinkControl = "lbl049MSR010C090"
        Me.cmb048MSR010C090.Location = New System.Drawing.Point(706, 35)
        Me.cmb048MSR010C090.MaxLength = 8
        Me.cmb048MSR010C090.Name = "cmb048MSR010C090"
        Me.cmb048MSR010C090.Size = New System.Drawing.Size(93, 23)
        Me.cmb048MSR010C090.StaffCombo = True
        Me.cmb048MSR010C090.TabIndex = 45
        Me.cmb048MSR010C090.ValueMember = "STAFF_CD"
        '
        'chk046MSR010C090
        '
        Me.chk046MSR010C090.Comment = "職員コード"
        Me.chk046MSR010C090.LinkControls = New String() {"cmb048MSR010C090", "btn047MSR010C090"}
        Me.chk046MSR010C090.Location = New System.Drawing.Point(566, 37)
        Me.chk046MSR010C090.Name = "chk046MSR010C090"
        Me.chk046MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk046MSR010C090.TabIndex = 43
        Me.chk046MSR010C090.Tag = "　"
        Me.chk046MSR010C090.UseVisualStyleBackColor = True
        '
        'cmb044MSR010C090
        '
        Me.cmb044MSR010C090.ColWidths = New String() {"3", "20"}
        Me.cmb044MSR010C090.DisplayMember = "STAFFDIV_CD"
        Me.cmb044MSR010C090.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb044MSR010C090.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb044MSR010C090.DropDownWidth = 196
        Me.cmb044MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb044MSR010C090.FormattingEnabled = True
        Me.cmb044MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb044MSR010C090.LinkControl = "lbl045MSR010C090"
        Me.cmb044MSR010C090.Location = New System.Drawing.Point(706, 8)
        Me.cmb044MSR010C090.MaxLength = 3
        Me.cmb044MSR010C090.Name = "cmb044MSR010C090"
        Me.cmb044MSR010C090.Size = New System.Drawing.Size(55, 23)
        Me.cmb044MSR010C090.TabIndex = 41
        Me.cmb044MSR010C090.ValueMember = "STAFFDIV_CD"
        '
        'lbl045MSR010C090
        '
        Me.lbl045MSR010C090.AutoEllipsis = True
        Me.lbl045MSR010C090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl045MSR010C090.Location = New System.Drawing.Point(764, 9)
        Me.lbl045MSR010C090.Name = "lbl045MSR010C090"
        Me.lbl045MSR010C090.Size = New System.Drawing.Size(170, 20)
        Me.lbl045MSR010C090.TabIndex = 42
        Me.lbl045MSR010C090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk043MSR010C090
        '
        Me.chk043MSR010C090.Comment = ""
        Me.chk043MSR010C090.LinkControls = New String() {"cmb044MSR010C090"}
        Me.chk043MSR010C090.Location = New System.Drawing.Point(566, 10)
        Me.chk043MSR010C090.Name = "chk043MSR010C090"
        Me.chk043MSR010C090.Size = New System.Drawing.Size(140, 19)
        Me.chk043MSR010C090.TabIndex = 40
        Me.chk043MSR010C090.Text = "借用者部門"
        Me.chk043MSR010C090.UseVisualStyleBackColor = True
        '
        'dte042MSR010C090
        '
        Me.dte042MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte042MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte042MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte042MSR010C090.Location = New System.Drawing.Point(298, 278)
        Me.dte042MSR010C090.Name = "dte042MSR010C090"
        Me.dte042MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte042MSR010C090.TabIndex = 39
        '
        'dte040MSR010C090
        '
        Me.dte040MSR010C090.DateValue = New Date(CType(0, Long))
        Me.dte040MSR010C090.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte040MSR010C090.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte040MSR010C090.Location = New System.Drawing.Point(160, 278)
        Me.dte040MSR010C090.Name = "dte040MSR010C090"
        Me.dte040MSR010C090.Size = New System.Drawing.Size(111, 24)
        Me.dte040MSR010C090.TabIndex = 37
        Me.dte040MSR010C090.ToDateLinkControl = "dte042MSR010C090"
        '
        'lbl041MSR010C090
        '
        Me.lbl041MSR010C090.AutoSize = True
        Me.lbl041MSR010C090.Location = New System.Drawing.Point(272, 283)
        Me.lbl041MSR010C090.Name = "lbl041MSR010C090"
        Me.lbl041MSR010C090.Size = New System.Drawing.Size(23, 15)
        Me.lbl041MSR010C090.TabIndex = 38
        Me.lbl041MSR010C090.Text = "～"
        '
        'chk039MSR010C090
        '
        Me.chk039MSR010C090.Comment = ""
        Me.chk039MSR010C090.LinkControls = New String() {"dte040MSR010C090", "dte042MSR010C090"}
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
