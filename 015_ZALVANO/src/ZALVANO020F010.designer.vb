Partial Class ZALVANO020F010
    Inherits ZALVANO000F010

    '''<summary>
    '''デザイナーのサポートに必要なメソッドです。
    '''このメソッドの内容をコード エディターで変更しないようにしてください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tab001ZALVANO020F010 = New System.Windows.Forms.TabControl()
        Me.tpg002ZALVANO020F010 = New System.Windows.Forms.TabPage()
        Me.lbl071ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl075ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl079ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl051ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl052ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.btn046ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn047ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn048ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn044ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn045ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.lbl049ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl050ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.pnl063ZALVANO020F010 = New System.Windows.Forms.Panel()
        Me.lbl064ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.pnl058ZALVANO020F010 = New System.Windows.Forms.Panel()
        Me.lbl059ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.pnl054ZALVANO020F010 = New System.Windows.Forms.Panel()
        Me.lbl055ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.pnl060ZALVANO020F010 = New System.Windows.Forms.Panel()
        Me.btn062ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn061ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.grp080ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo081ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo082ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.grp076ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo077ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo078ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.grp072ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo073ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo074ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.pnl065ZALVANO020F010 = New System.Windows.Forms.Panel()
        Me.btn068ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.rdo066ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.btn069ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.rdo067ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.btn070ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.pnl056ZALVANO020F010 = New System.Windows.Forms.Panel()
        Me.btn057ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.dgv053ZALVANO020F010 = New TELREMEX.BT_DataGridView()
        Me.c01053ZALVANO020F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13053ZALVANO020F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c14053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15053ZALVANO020F010 = New TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn()
        Me.c16053ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl003ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl029ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.grp004ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.lbl012ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.dte017ZALVANO020F010 = New TELREMEX.BT_Date()
        Me.dte019ZALVANO020F010 = New TELREMEX.BT_Date()
        Me.nud014ZALVANO020F010 = New TELREMEX.BT_NumericUpDown()
        Me.lbl018ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.cmb021ZALVANO020F010 = New TELREMEX.BT_MultiComboBox()
        Me.btn028ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.lbl022ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.cmb023ZALVANO020F010 = New TELREMEX.BT_MultiComboBox()
        Me.cmb025ZALVANO020F010 = New TELREMEX.BT_MultiComboBox()
        Me.chk020ZALVANO020F010 = New TELREMEX.BT_CheckBox()
        Me.lbl026ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.chk016ZALVANO020F010 = New TELREMEX.BT_CheckBox()
        Me.cmb027ZALVANO020F010 = New TELREMEX.BT_MultiComboBox()
        Me.chk024ZALVANO020F010 = New TELREMEX.BT_CheckBox()
        Me.lbl015ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.grp005ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo008ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo011ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo009ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo010ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo006ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo007ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.lbl013ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.grp030ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo032ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo033ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo034ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo031ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo035ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo037ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo038ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo039ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo036ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo040ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.lbl043ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.cmb042ZALVANO020F010 = New TELREMEX.BT_MultiComboBox()
        Me.rdo041ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.tpg083ZALVANO020F010 = New System.Windows.Forms.TabPage()
        Me.lbl132ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl136ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl140ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl118ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl119ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.btn113ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn114ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn115ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn111ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn112ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.lbl116ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl117ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.pnl124ZALVANO020F010 = New System.Windows.Forms.Panel()
        Me.lbl125ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.grp141ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo142ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo143ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.grp137ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo138ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo139ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.grp133ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo134ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo135ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.pnl126ZALVANO020F010 = New System.Windows.Forms.Panel()
        Me.btn129ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn131ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.rdo127ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.btn130ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.rdo128ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.dte122ZALVANO020F010 = New TELREMEX.BT_Date()
        Me.btn123ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.lbl121ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.dgv120ZALVANO020F010 = New TELREMEX.BT_DataGridView()
        Me.c01120ZALVANO020F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14120ZALVANO020F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c15120ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16120ZALVANO020F010 = New TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn()
        Me.chk084ZALVANO020F010 = New TELREMEX.BT_CheckBox()
        Me.chk085ZALVANO020F010 = New TELREMEX.BT_CheckBox()
        Me.chk086ZALVANO020F010 = New TELREMEX.BT_CheckBox()
        Me.lbl105ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.chk087ZALVANO020F010 = New TELREMEX.BT_CheckBox()
        Me.chk088ZALVANO020F010 = New TELREMEX.BT_CheckBox()
        Me.lbl089ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.btn104ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.grp099ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo100ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo101ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo102ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.msk103ZALVANO020F010 = New TELREMEX.BT_Mask()
        Me.grp090ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.nud092ZALVANO020F010 = New TELREMEX.BT_NumericUpDown()
        Me.chk091ZALVANO020F010 = New TELREMEX.BT_CheckBox()
        Me.btn098ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.lbl093ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.dte095ZALVANO020F010 = New TELREMEX.BT_Date()
        Me.dte097ZALVANO020F010 = New TELREMEX.BT_Date()
        Me.chk094ZALVANO020F010 = New TELREMEX.BT_CheckBox()
        Me.lbl096ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.grp106ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo107ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo108ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo109ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo110ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.tpg144ZALVANO020F010 = New System.Windows.Forms.TabPage()
        Me.lbl177ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl181ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl145ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl154ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.btn147ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.lbl155ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.btn149ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn150ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn151ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn146ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn148ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.lbl152ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl153ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.pnl169ZALVANO020F010 = New System.Windows.Forms.Panel()
        Me.lbl170ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.grp182ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo183ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo184ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.grp178ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo179ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.rdo180ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.pnl171ZALVANO020F010 = New System.Windows.Forms.Panel()
        Me.btn174ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.rdo172ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.btn175ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.rdo173ZALVANO020F010 = New System.Windows.Forms.RadioButton()
        Me.btn176ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.btn168ZALVANO020F010 = New System.Windows.Forms.Button()
        Me.lbl157ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.lbl167ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.dgv156ZALVANO020F010 = New TELREMEX.BT_DataGridView()
        Me.c01156ZALVANO020F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02156ZALVANO020F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c03156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13156ZALVANO020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14156ZALVANO020F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c15156ZALVANO020F010 = New TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn()
        Me.grp158ZALVANO020F010 = New System.Windows.Forms.GroupBox()
        Me.rdo159ZALVANO020F010 = New TELREMEX.BT_RadioButton()
        Me.rdo162ZALVANO020F010 = New TELREMEX.BT_RadioButton()
        Me.rdo164ZALVANO020F010 = New TELREMEX.BT_RadioButton()
        Me.nud165ZALVANO020F010 = New TELREMEX.BT_NumericUpDown()
        Me.lbl166ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.dte163ZALVANO020F010 = New TELREMEX.BT_Date()
        Me.nud160ZALVANO020F010 = New TELREMEX.BT_NumericUpDown()
        Me.lbl161ZALVANO020F010 = New System.Windows.Forms.Label()
        Me.pnl001ZALVANO000F010.SuspendLayout()
        Me.tab001ZALVANO020F010.SuspendLayout()
        Me.tpg002ZALVANO020F010.SuspendLayout()
        Me.pnl063ZALVANO020F010.SuspendLayout()
        Me.pnl058ZALVANO020F010.SuspendLayout()
        Me.pnl054ZALVANO020F010.SuspendLayout()
        Me.pnl060ZALVANO020F010.SuspendLayout()
        Me.grp080ZALVANO020F010.SuspendLayout()
        Me.grp076ZALVANO020F010.SuspendLayout()
        Me.grp072ZALVANO020F010.SuspendLayout()
        Me.pnl065ZALVANO020F010.SuspendLayout()
        Me.pnl056ZALVANO020F010.SuspendLayout()
        CType(Me.dgv053ZALVANO020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp004ZALVANO020F010.SuspendLayout()
        CType(Me.nud014ZALVANO020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp005ZALVANO020F010.SuspendLayout()
        Me.grp030ZALVANO020F010.SuspendLayout()
        Me.tpg083ZALVANO020F010.SuspendLayout()
        Me.pnl124ZALVANO020F010.SuspendLayout()
        Me.grp141ZALVANO020F010.SuspendLayout()
        Me.grp137ZALVANO020F010.SuspendLayout()
        Me.grp133ZALVANO020F010.SuspendLayout()
        Me.pnl126ZALVANO020F010.SuspendLayout()
        CType(Me.dgv120ZALVANO020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp099ZALVANO020F010.SuspendLayout()
        Me.grp090ZALVANO020F010.SuspendLayout()
        CType(Me.nud092ZALVANO020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp106ZALVANO020F010.SuspendLayout()
        Me.tpg144ZALVANO020F010.SuspendLayout()
        Me.pnl169ZALVANO020F010.SuspendLayout()
        Me.grp182ZALVANO020F010.SuspendLayout()
        Me.grp178ZALVANO020F010.SuspendLayout()
        Me.pnl171ZALVANO020F010.SuspendLayout()
        CType(Me.dgv156ZALVANO020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp158ZALVANO020F010.SuspendLayout()
        CType(Me.nud165ZALVANO020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud160ZALVANO020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004ZALVANO000F010
        '
        Me.btn004ZALVANO000F010.Location = New System.Drawing.Point(1087, 7)
        Me.btn004ZALVANO000F010.Visible = False
        '
        'btn005ZALVANO000F010
        '
        Me.btn005ZALVANO000F010.CausesValidation = False
        Me.btn005ZALVANO000F010.Location = New System.Drawing.Point(1178, 7)
        '
        'lbl002ZALVANO000F010
        '
        Me.lbl002ZALVANO000F010.Location = New System.Drawing.Point(11, 6)
        Me.lbl002ZALVANO000F010.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.lbl002ZALVANO000F010.Size = New System.Drawing.Size(97, 35)
        Me.lbl002ZALVANO000F010.Text = "督 促"
        '
        'pnl001ZALVANO000F010
        '
        Me.pnl001ZALVANO000F010.Size = New System.Drawing.Size(1270, 55)
        '
        'tab001ZALVANO020F010
        '
        Me.tab001ZALVANO020F010.Controls.Add(Me.tpg002ZALVANO020F010)
        Me.tab001ZALVANO020F010.Controls.Add(Me.tpg083ZALVANO020F010)
        Me.tab001ZALVANO020F010.Controls.Add(Me.tpg144ZALVANO020F010)
        Me.tab001ZALVANO020F010.ItemSize = New System.Drawing.Size(120, 20)
        Me.tab001ZALVANO020F010.Location = New System.Drawing.Point(-2, 57)
        Me.tab001ZALVANO020F010.Margin = New System.Windows.Forms.Padding(0)
        Me.tab001ZALVANO020F010.Name = "tab001ZALVANO020F010"
        Me.tab001ZALVANO020F010.Padding = New System.Drawing.Point(3, 3)
        Me.tab001ZALVANO020F010.SelectedIndex = 0
        Me.tab001ZALVANO020F010.Size = New System.Drawing.Size(1274, 614)
        Me.tab001ZALVANO020F010.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab001ZALVANO020F010.TabIndex = 1
        '
        'tpg002ZALVANO020F010
        '
        Me.tpg002ZALVANO020F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002ZALVANO020F010.Controls.Add(Me.lbl071ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.lbl075ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.lbl079ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.lbl051ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.lbl052ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.btn046ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.btn047ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.btn048ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.btn044ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.btn045ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.lbl049ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.lbl050ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.pnl063ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.pnl058ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.pnl054ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.pnl060ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.grp080ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.grp076ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.grp072ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.pnl065ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.pnl056ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.dgv053ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.lbl003ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.lbl029ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.grp004ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Controls.Add(Me.grp030ZALVANO020F010)
        Me.tpg002ZALVANO020F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg002ZALVANO020F010.Name = "tpg002ZALVANO020F010"
        Me.tpg002ZALVANO020F010.Size = New System.Drawing.Size(1266, 586)
        Me.tpg002ZALVANO020F010.TabIndex = 2
        Me.tpg002ZALVANO020F010.Text = "返納督促"
        '
        'lbl071ZALVANO020F010
        '
        Me.lbl071ZALVANO020F010.Location = New System.Drawing.Point(1058, 513)
        Me.lbl071ZALVANO020F010.Name = "lbl071ZALVANO020F010"
        Me.lbl071ZALVANO020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl071ZALVANO020F010.TabIndex = 21
        Me.lbl071ZALVANO020F010.Text = "宛先"
        '
        'lbl075ZALVANO020F010
        '
        Me.lbl075ZALVANO020F010.Location = New System.Drawing.Point(1113, 513)
        Me.lbl075ZALVANO020F010.Name = "lbl075ZALVANO020F010"
        Me.lbl075ZALVANO020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl075ZALVANO020F010.TabIndex = 23
        Me.lbl075ZALVANO020F010.Text = "病歴番号"
        '
        'lbl079ZALVANO020F010
        '
        Me.lbl079ZALVANO020F010.BackColor = System.Drawing.SystemColors.Control
        Me.lbl079ZALVANO020F010.Location = New System.Drawing.Point(1201, 512)
        Me.lbl079ZALVANO020F010.Name = "lbl079ZALVANO020F010"
        Me.lbl079ZALVANO020F010.Size = New System.Drawing.Size(43, 17)
        Me.lbl079ZALVANO020F010.TabIndex = 25
        Me.lbl079ZALVANO020F010.Text = "氏名"
        Me.lbl079ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl051ZALVANO020F010
        '
        Me.lbl051ZALVANO020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl051ZALVANO020F010.Location = New System.Drawing.Point(1172, 112)
        Me.lbl051ZALVANO020F010.Name = "lbl051ZALVANO020F010"
        Me.lbl051ZALVANO020F010.Size = New System.Drawing.Size(65, 20)
        Me.lbl051ZALVANO020F010.TabIndex = 12
        Me.lbl051ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl052ZALVANO020F010
        '
        Me.lbl052ZALVANO020F010.Location = New System.Drawing.Point(1236, 115)
        Me.lbl052ZALVANO020F010.Name = "lbl052ZALVANO020F010"
        Me.lbl052ZALVANO020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl052ZALVANO020F010.TabIndex = 13
        Me.lbl052ZALVANO020F010.Text = "件"
        '
        'btn046ZALVANO020F010
        '
        Me.btn046ZALVANO020F010.Location = New System.Drawing.Point(235, 110)
        Me.btn046ZALVANO020F010.Name = "btn046ZALVANO020F010"
        Me.btn046ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn046ZALVANO020F010.TabIndex = 6
        Me.btn046ZALVANO020F010.TabStop = False
        Me.btn046ZALVANO020F010.Text = "並べ替え"
        Me.btn046ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn047ZALVANO020F010
        '
        Me.btn047ZALVANO020F010.Location = New System.Drawing.Point(350, 110)
        Me.btn047ZALVANO020F010.Name = "btn047ZALVANO020F010"
        Me.btn047ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn047ZALVANO020F010.TabIndex = 7
        Me.btn047ZALVANO020F010.TabStop = False
        Me.btn047ZALVANO020F010.Text = "選択外クリア"
        Me.btn047ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn048ZALVANO020F010
        '
        Me.btn048ZALVANO020F010.Location = New System.Drawing.Point(465, 110)
        Me.btn048ZALVANO020F010.Name = "btn048ZALVANO020F010"
        Me.btn048ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn048ZALVANO020F010.TabIndex = 8
        Me.btn048ZALVANO020F010.TabStop = False
        Me.btn048ZALVANO020F010.Text = "全クリア"
        Me.btn048ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn044ZALVANO020F010
        '
        Me.btn044ZALVANO020F010.Location = New System.Drawing.Point(5, 110)
        Me.btn044ZALVANO020F010.Name = "btn044ZALVANO020F010"
        Me.btn044ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn044ZALVANO020F010.TabIndex = 4
        Me.btn044ZALVANO020F010.TabStop = False
        Me.btn044ZALVANO020F010.Text = "全選択"
        Me.btn044ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn045ZALVANO020F010
        '
        Me.btn045ZALVANO020F010.Location = New System.Drawing.Point(120, 110)
        Me.btn045ZALVANO020F010.Name = "btn045ZALVANO020F010"
        Me.btn045ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn045ZALVANO020F010.TabIndex = 5
        Me.btn045ZALVANO020F010.TabStop = False
        Me.btn045ZALVANO020F010.Text = "全解除"
        Me.btn045ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl049ZALVANO020F010
        '
        Me.lbl049ZALVANO020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049ZALVANO020F010.Location = New System.Drawing.Point(1093, 112)
        Me.lbl049ZALVANO020F010.Name = "lbl049ZALVANO020F010"
        Me.lbl049ZALVANO020F010.Size = New System.Drawing.Size(66, 20)
        Me.lbl049ZALVANO020F010.TabIndex = 10
        Me.lbl049ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl050ZALVANO020F010
        '
        Me.lbl050ZALVANO020F010.Location = New System.Drawing.Point(1157, 115)
        Me.lbl050ZALVANO020F010.Name = "lbl050ZALVANO020F010"
        Me.lbl050ZALVANO020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl050ZALVANO020F010.TabIndex = 11
        Me.lbl050ZALVANO020F010.Text = "/"
        '
        'pnl063ZALVANO020F010
        '
        Me.pnl063ZALVANO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl063ZALVANO020F010.Controls.Add(Me.lbl064ZALVANO020F010)
        Me.pnl063ZALVANO020F010.Location = New System.Drawing.Point(872, 498)
        Me.pnl063ZALVANO020F010.Name = "pnl063ZALVANO020F010"
        Me.pnl063ZALVANO020F010.Size = New System.Drawing.Size(162, 34)
        Me.pnl063ZALVANO020F010.TabIndex = 19
        '
        'lbl064ZALVANO020F010
        '
        Me.lbl064ZALVANO020F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl064ZALVANO020F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl064ZALVANO020F010.Name = "lbl064ZALVANO020F010"
        Me.lbl064ZALVANO020F010.Size = New System.Drawing.Size(158, 30)
        Me.lbl064ZALVANO020F010.TabIndex = 0
        Me.lbl064ZALVANO020F010.Text = "返納督促一覧"
        Me.lbl064ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl058ZALVANO020F010
        '
        Me.pnl058ZALVANO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl058ZALVANO020F010.Controls.Add(Me.lbl059ZALVANO020F010)
        Me.pnl058ZALVANO020F010.Location = New System.Drawing.Point(763, 498)
        Me.pnl058ZALVANO020F010.Name = "pnl058ZALVANO020F010"
        Me.pnl058ZALVANO020F010.Size = New System.Drawing.Size(109, 34)
        Me.pnl058ZALVANO020F010.TabIndex = 17
        '
        'lbl059ZALVANO020F010
        '
        Me.lbl059ZALVANO020F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl059ZALVANO020F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl059ZALVANO020F010.Name = "lbl059ZALVANO020F010"
        Me.lbl059ZALVANO020F010.Size = New System.Drawing.Size(105, 30)
        Me.lbl059ZALVANO020F010.TabIndex = 0
        Me.lbl059ZALVANO020F010.Text = "返納督促件数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "医師別集計票"
        Me.lbl059ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl054ZALVANO020F010
        '
        Me.pnl054ZALVANO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl054ZALVANO020F010.Controls.Add(Me.lbl055ZALVANO020F010)
        Me.pnl054ZALVANO020F010.Location = New System.Drawing.Point(671, 498)
        Me.pnl054ZALVANO020F010.Name = "pnl054ZALVANO020F010"
        Me.pnl054ZALVANO020F010.Size = New System.Drawing.Size(92, 34)
        Me.pnl054ZALVANO020F010.TabIndex = 15
        '
        'lbl055ZALVANO020F010
        '
        Me.lbl055ZALVANO020F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl055ZALVANO020F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl055ZALVANO020F010.Name = "lbl055ZALVANO020F010"
        Me.lbl055ZALVANO020F010.Size = New System.Drawing.Size(88, 30)
        Me.lbl055ZALVANO020F010.TabIndex = 0
        Me.lbl055ZALVANO020F010.Text = "返納督促" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "件数集計票"
        Me.lbl055ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl060ZALVANO020F010
        '
        Me.pnl060ZALVANO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl060ZALVANO020F010.Controls.Add(Me.btn062ZALVANO020F010)
        Me.pnl060ZALVANO020F010.Controls.Add(Me.btn061ZALVANO020F010)
        Me.pnl060ZALVANO020F010.Location = New System.Drawing.Point(763, 532)
        Me.pnl060ZALVANO020F010.Name = "pnl060ZALVANO020F010"
        Me.pnl060ZALVANO020F010.Size = New System.Drawing.Size(109, 50)
        Me.pnl060ZALVANO020F010.TabIndex = 18
        '
        'btn062ZALVANO020F010
        '
        Me.btn062ZALVANO020F010.Location = New System.Drawing.Point(55, 12)
        Me.btn062ZALVANO020F010.Name = "btn062ZALVANO020F010"
        Me.btn062ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn062ZALVANO020F010.TabIndex = 1
        Me.btn062ZALVANO020F010.TabStop = False
        Me.btn062ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn061ZALVANO020F010
        '
        Me.btn061ZALVANO020F010.Location = New System.Drawing.Point(30, 12)
        Me.btn061ZALVANO020F010.Name = "btn061ZALVANO020F010"
        Me.btn061ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn061ZALVANO020F010.TabIndex = 0
        Me.btn061ZALVANO020F010.TabStop = False
        Me.btn061ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'grp080ZALVANO020F010
        '
        Me.grp080ZALVANO020F010.Controls.Add(Me.rdo081ZALVANO020F010)
        Me.grp080ZALVANO020F010.Controls.Add(Me.rdo082ZALVANO020F010)
        Me.grp080ZALVANO020F010.Location = New System.Drawing.Point(1186, 522)
        Me.grp080ZALVANO020F010.Name = "grp080ZALVANO020F010"
        Me.grp080ZALVANO020F010.Size = New System.Drawing.Size(71, 60)
        Me.grp080ZALVANO020F010.TabIndex = 26
        Me.grp080ZALVANO020F010.TabStop = False
        '
        'rdo081ZALVANO020F010
        '
        Me.rdo081ZALVANO020F010.Checked = True
        Me.rdo081ZALVANO020F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo081ZALVANO020F010.Name = "rdo081ZALVANO020F010"
        Me.rdo081ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo081ZALVANO020F010.TabIndex = 0
        Me.rdo081ZALVANO020F010.TabStop = True
        Me.rdo081ZALVANO020F010.Text = "有り"
        Me.rdo081ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo082ZALVANO020F010
        '
        Me.rdo082ZALVANO020F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo082ZALVANO020F010.Name = "rdo082ZALVANO020F010"
        Me.rdo082ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo082ZALVANO020F010.TabIndex = 1
        Me.rdo082ZALVANO020F010.Text = "無し"
        Me.rdo082ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'grp076ZALVANO020F010
        '
        Me.grp076ZALVANO020F010.Controls.Add(Me.rdo077ZALVANO020F010)
        Me.grp076ZALVANO020F010.Controls.Add(Me.rdo078ZALVANO020F010)
        Me.grp076ZALVANO020F010.Location = New System.Drawing.Point(1113, 522)
        Me.grp076ZALVANO020F010.Name = "grp076ZALVANO020F010"
        Me.grp076ZALVANO020F010.Size = New System.Drawing.Size(71, 60)
        Me.grp076ZALVANO020F010.TabIndex = 24
        Me.grp076ZALVANO020F010.TabStop = False
        '
        'rdo077ZALVANO020F010
        '
        Me.rdo077ZALVANO020F010.Checked = True
        Me.rdo077ZALVANO020F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo077ZALVANO020F010.Name = "rdo077ZALVANO020F010"
        Me.rdo077ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo077ZALVANO020F010.TabIndex = 0
        Me.rdo077ZALVANO020F010.TabStop = True
        Me.rdo077ZALVANO020F010.Text = "有り"
        Me.rdo077ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo078ZALVANO020F010
        '
        Me.rdo078ZALVANO020F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo078ZALVANO020F010.Name = "rdo078ZALVANO020F010"
        Me.rdo078ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo078ZALVANO020F010.TabIndex = 1
        Me.rdo078ZALVANO020F010.Text = "無し"
        Me.rdo078ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'grp072ZALVANO020F010
        '
        Me.grp072ZALVANO020F010.Controls.Add(Me.rdo073ZALVANO020F010)
        Me.grp072ZALVANO020F010.Controls.Add(Me.rdo074ZALVANO020F010)
        Me.grp072ZALVANO020F010.Location = New System.Drawing.Point(1040, 522)
        Me.grp072ZALVANO020F010.Name = "grp072ZALVANO020F010"
        Me.grp072ZALVANO020F010.Size = New System.Drawing.Size(71, 60)
        Me.grp072ZALVANO020F010.TabIndex = 22
        Me.grp072ZALVANO020F010.TabStop = False
        Me.grp072ZALVANO020F010.Visible = False
        '
        'rdo073ZALVANO020F010
        '
        Me.rdo073ZALVANO020F010.Checked = True
        Me.rdo073ZALVANO020F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo073ZALVANO020F010.Name = "rdo073ZALVANO020F010"
        Me.rdo073ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo073ZALVANO020F010.TabIndex = 0
        Me.rdo073ZALVANO020F010.TabStop = True
        Me.rdo073ZALVANO020F010.Text = "有り"
        Me.rdo073ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo074ZALVANO020F010
        '
        Me.rdo074ZALVANO020F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo074ZALVANO020F010.Name = "rdo074ZALVANO020F010"
        Me.rdo074ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo074ZALVANO020F010.TabIndex = 1
        Me.rdo074ZALVANO020F010.Text = "無し"
        Me.rdo074ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'pnl065ZALVANO020F010
        '
        Me.pnl065ZALVANO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl065ZALVANO020F010.Controls.Add(Me.btn068ZALVANO020F010)
        Me.pnl065ZALVANO020F010.Controls.Add(Me.rdo066ZALVANO020F010)
        Me.pnl065ZALVANO020F010.Controls.Add(Me.btn069ZALVANO020F010)
        Me.pnl065ZALVANO020F010.Controls.Add(Me.rdo067ZALVANO020F010)
        Me.pnl065ZALVANO020F010.Controls.Add(Me.btn070ZALVANO020F010)
        Me.pnl065ZALVANO020F010.Location = New System.Drawing.Point(872, 532)
        Me.pnl065ZALVANO020F010.Name = "pnl065ZALVANO020F010"
        Me.pnl065ZALVANO020F010.Size = New System.Drawing.Size(162, 50)
        Me.pnl065ZALVANO020F010.TabIndex = 20
        '
        'btn068ZALVANO020F010
        '
        Me.btn068ZALVANO020F010.Location = New System.Drawing.Point(81, 12)
        Me.btn068ZALVANO020F010.Name = "btn068ZALVANO020F010"
        Me.btn068ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn068ZALVANO020F010.TabIndex = 2
        Me.btn068ZALVANO020F010.TabStop = False
        Me.btn068ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo066ZALVANO020F010
        '
        Me.rdo066ZALVANO020F010.Checked = True
        Me.rdo066ZALVANO020F010.Location = New System.Drawing.Point(5, 4)
        Me.rdo066ZALVANO020F010.Name = "rdo066ZALVANO020F010"
        Me.rdo066ZALVANO020F010.Size = New System.Drawing.Size(70, 20)
        Me.rdo066ZALVANO020F010.TabIndex = 0
        Me.rdo066ZALVANO020F010.TabStop = True
        Me.rdo066ZALVANO020F010.Text = "ﾚﾎﾟｰﾄ"
        Me.rdo066ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn069ZALVANO020F010
        '
        Me.btn069ZALVANO020F010.Location = New System.Drawing.Point(106, 12)
        Me.btn069ZALVANO020F010.Name = "btn069ZALVANO020F010"
        Me.btn069ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn069ZALVANO020F010.TabIndex = 3
        Me.btn069ZALVANO020F010.TabStop = False
        Me.btn069ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo067ZALVANO020F010
        '
        Me.rdo067ZALVANO020F010.Location = New System.Drawing.Point(5, 26)
        Me.rdo067ZALVANO020F010.Name = "rdo067ZALVANO020F010"
        Me.rdo067ZALVANO020F010.Size = New System.Drawing.Size(70, 20)
        Me.rdo067ZALVANO020F010.TabIndex = 1
        Me.rdo067ZALVANO020F010.Text = "Excel"
        Me.rdo067ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn070ZALVANO020F010
        '
        Me.btn070ZALVANO020F010.Location = New System.Drawing.Point(131, 12)
        Me.btn070ZALVANO020F010.Name = "btn070ZALVANO020F010"
        Me.btn070ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn070ZALVANO020F010.TabIndex = 4
        Me.btn070ZALVANO020F010.TabStop = False
        Me.btn070ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'pnl056ZALVANO020F010
        '
        Me.pnl056ZALVANO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl056ZALVANO020F010.Controls.Add(Me.btn057ZALVANO020F010)
        Me.pnl056ZALVANO020F010.Location = New System.Drawing.Point(671, 532)
        Me.pnl056ZALVANO020F010.Name = "pnl056ZALVANO020F010"
        Me.pnl056ZALVANO020F010.Size = New System.Drawing.Size(92, 50)
        Me.pnl056ZALVANO020F010.TabIndex = 16
        '
        'btn057ZALVANO020F010
        '
        Me.btn057ZALVANO020F010.Location = New System.Drawing.Point(34, 12)
        Me.btn057ZALVANO020F010.Name = "btn057ZALVANO020F010"
        Me.btn057ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn057ZALVANO020F010.TabIndex = 0
        Me.btn057ZALVANO020F010.TabStop = False
        Me.btn057ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'dgv053ZALVANO020F010
        '
        Me.dgv053ZALVANO020F010.AllowUserToAddRows = False
        Me.dgv053ZALVANO020F010.AllowUserToDeleteRows = False
        Me.dgv053ZALVANO020F010.AllowUserToResizeRows = False
        Me.dgv053ZALVANO020F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv053ZALVANO020F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01053ZALVANO020F010, Me.c02053ZALVANO020F010, Me.c03053ZALVANO020F010, Me.c04053ZALVANO020F010, Me.c05053ZALVANO020F010, Me.c06053ZALVANO020F010, Me.c07053ZALVANO020F010, Me.c08053ZALVANO020F010, Me.c09053ZALVANO020F010, Me.c10053ZALVANO020F010, Me.c11053ZALVANO020F010, Me.c12053ZALVANO020F010, Me.c13053ZALVANO020F010, Me.c14053ZALVANO020F010, Me.c15053ZALVANO020F010, Me.c16053ZALVANO020F010})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv053ZALVANO020F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv053ZALVANO020F010.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv053ZALVANO020F010.EnableHeadersVisualStyles = False
        Me.dgv053ZALVANO020F010.Location = New System.Drawing.Point(5, 135)
        Me.dgv053ZALVANO020F010.MultiSelect = False
        Me.dgv053ZALVANO020F010.Name = "dgv053ZALVANO020F010"
        Me.dgv053ZALVANO020F010.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv053ZALVANO020F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv053ZALVANO020F010.RowHeadersVisible = False
        Me.dgv053ZALVANO020F010.RowTemplate.Height = 23
        Me.dgv053ZALVANO020F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv053ZALVANO020F010.Size = New System.Drawing.Size(1257, 348)
        Me.dgv053ZALVANO020F010.TabIndex = 14
        '
        'c01053ZALVANO020F010
        '
        Me.c01053ZALVANO020F010.DataPropertyName = "SELECTED"
        Me.c01053ZALVANO020F010.FalseValue = "0"
        Me.c01053ZALVANO020F010.Frozen = True
        Me.c01053ZALVANO020F010.HeaderText = ""
        Me.c01053ZALVANO020F010.IndeterminateValue = ""
        Me.c01053ZALVANO020F010.Name = "c01053ZALVANO020F010"
        Me.c01053ZALVANO020F010.ReadOnly = True
        Me.c01053ZALVANO020F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c01053ZALVANO020F010.TrueValue = "1"
        Me.c01053ZALVANO020F010.Width = 25
        '
        'c02053ZALVANO020F010
        '
        Me.c02053ZALVANO020F010.DataPropertyName = "PATIENT_NO"
        Me.c02053ZALVANO020F010.FillWeight = 95.0!
        Me.c02053ZALVANO020F010.Frozen = True
        Me.c02053ZALVANO020F010.HeaderText = "患者番号"
        Me.c02053ZALVANO020F010.Name = "c02053ZALVANO020F010"
        Me.c02053ZALVANO020F010.ReadOnly = True
        Me.c02053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02053ZALVANO020F010.Width = 95
        '
        'c03053ZALVANO020F010
        '
        Me.c03053ZALVANO020F010.DataPropertyName = "HISTORY_NO"
        Me.c03053ZALVANO020F010.FillWeight = 70.0!
        Me.c03053ZALVANO020F010.Frozen = True
        Me.c03053ZALVANO020F010.HeaderText = C_GRD_T_HISTORY_NO_2
        Me.c03053ZALVANO020F010.Name = C_RETURN_COL_HISTORY_NO
        Me.c03053ZALVANO020F010.ReadOnly = True
        Me.c03053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03053ZALVANO020F010.Width = 70
        '
        'c04053ZALVANO020F010
        '
        Me.c04053ZALVANO020F010.DataPropertyName = "BYOREKI_NO"
        Me.c04053ZALVANO020F010.FillWeight = 95.0!
        Me.c04053ZALVANO020F010.Frozen = True
        Me.c04053ZALVANO020F010.HeaderText = "病歴番号"
        Me.c04053ZALVANO020F010.Name = "c04053ZALVANO020F010"
        Me.c04053ZALVANO020F010.ReadOnly = True
        Me.c04053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04053ZALVANO020F010.Width = 95
        '
        'c05053ZALVANO020F010
        '
        Me.c05053ZALVANO020F010.DataPropertyName = "PATIENT_NM"
        Me.c05053ZALVANO020F010.FillWeight = 150.0!
        Me.c05053ZALVANO020F010.Frozen = True
        Me.c05053ZALVANO020F010.HeaderText = "氏名"
        Me.c05053ZALVANO020F010.Name = "c05053ZALVANO020F010"
        Me.c05053ZALVANO020F010.ReadOnly = True
        Me.c05053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05053ZALVANO020F010.Width = 150
        '
        'c06053ZALVANO020F010
        '
        Me.c06053ZALVANO020F010.DataPropertyName = "DEPT_RNM"
        Me.c06053ZALVANO020F010.FillWeight = 65.0!
        Me.c06053ZALVANO020F010.HeaderText = C_LBL_T_DEPT_1
        Me.c06053ZALVANO020F010.Name = "c06053ZALVANO020F010"
        Me.c06053ZALVANO020F010.ReadOnly = True
        Me.c06053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06053ZALVANO020F010.Width = 65
        '
        'c07053ZALVANO020F010
        '
        Me.c07053ZALVANO020F010.DataPropertyName = "WARD_RNM"
        Me.c07053ZALVANO020F010.FillWeight = 65.0!
        Me.c07053ZALVANO020F010.HeaderText = "病棟"
        Me.c07053ZALVANO020F010.Name = "c07053ZALVANO020F010"
        Me.c07053ZALVANO020F010.ReadOnly = True
        Me.c07053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07053ZALVANO020F010.Width = 65
        '
        'c08053ZALVANO020F010
        '
        Me.c08053ZALVANO020F010.DataPropertyName = "HSP_DT_START_DT"
        Me.c08053ZALVANO020F010.FillWeight = 95.0!
        Me.c08053ZALVANO020F010.HeaderText = C_GRD_T_START_2
        Me.c08053ZALVANO020F010.Name = C_RETURN_COL_START
        Me.c08053ZALVANO020F010.ReadOnly = True
        Me.c08053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08053ZALVANO020F010.Width = 95
        '
        'c09053ZALVANO020F010
        '
        Me.c09053ZALVANO020F010.DataPropertyName = "OUT_HSP_DT_END_DT"
        Me.c09053ZALVANO020F010.FillWeight = 95.0!
        Me.c09053ZALVANO020F010.HeaderText = "退院日"
        Me.c09053ZALVANO020F010.Name = C_RETURN_COL_END
        Me.c09053ZALVANO020F010.ReadOnly = True
        Me.c09053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09053ZALVANO020F010.Width = 95
        '
        'c10053ZALVANO020F010
        '
        Me.c10053ZALVANO020F010.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c10053ZALVANO020F010.FillWeight = 65.0!
        Me.c10053ZALVANO020F010.HeaderText = C_GRD_T_CNL_2
        Me.c10053ZALVANO020F010.Name = C_RETURN_COL_CNL
        Me.c10053ZALVANO020F010.ReadOnly = True
        Me.c10053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10053ZALVANO020F010.Width = 65
        '
        'c11053ZALVANO020F010
        '
        Me.c11053ZALVANO020F010.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c11053ZALVANO020F010.FillWeight = 65.0!
        Me.c11053ZALVANO020F010.HeaderText = C_GRD_T_OUTCOME_2
        Me.c11053ZALVANO020F010.Name = C_RETURN_COL_OUTCOME
        Me.c11053ZALVANO020F010.ReadOnly = True
        Me.c11053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11053ZALVANO020F010.Width = 65
        '
        'c12053ZALVANO020F010
        '
        Me.c12053ZALVANO020F010.DataPropertyName = "DOCTOR_NM"
        Me.c12053ZALVANO020F010.FillWeight = 150.0!
        Me.c12053ZALVANO020F010.HeaderText = "医師"
        Me.c12053ZALVANO020F010.Name = "c12053ZALVANO020F010"
        Me.c12053ZALVANO020F010.ReadOnly = True
        Me.c12053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12053ZALVANO020F010.Width = 150
        '
        'c13053ZALVANO020F010
        '
        Me.c13053ZALVANO020F010.DataPropertyName = "MNGSTATUS1_RNM"
        Me.c13053ZALVANO020F010.FillWeight = 65.0!
        Me.c13053ZALVANO020F010.HeaderText = "管理"
        Me.c13053ZALVANO020F010.Name = "c13053ZALVANO020F010"
        Me.c13053ZALVANO020F010.ReadOnly = True
        Me.c13053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13053ZALVANO020F010.Width = 65
        '
        'c14053ZALVANO020F010
        '
        Me.c14053ZALVANO020F010.DataPropertyName = "PASSEDDAYS"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.NullValue = "''"
        Me.c14053ZALVANO020F010.DefaultCellStyle = DataGridViewCellStyle8
        Me.c14053ZALVANO020F010.FillWeight = 55.0!
        Me.c14053ZALVANO020F010.HeaderText = "遅延"
        Me.c14053ZALVANO020F010.Name = "c14053ZALVANO020F010"
        Me.c14053ZALVANO020F010.ReadOnly = True
        Me.c14053ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14053ZALVANO020F010.Width = 55
        '
        'c15053ZALVANO020F010
        '
        Me.c15053ZALVANO020F010.HeaderText = ""
        Me.c15053ZALVANO020F010.ImageIdx = TELREMEX.clsBmp.Enum_BmpType.Delete
        Me.c15053ZALVANO020F010.Name = "c15053ZALVANO020F010"
        Me.c15053ZALVANO020F010.ReadOnly = True
        Me.c15053ZALVANO020F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c15053ZALVANO020F010.Width = 24
        '
        'c16053ZALVANO020F010
        '
        Me.c16053ZALVANO020F010.DataPropertyName = "SUMMARY_MAKER_NM"
        Me.c16053ZALVANO020F010.HeaderText = "サマリ作成者"
        Me.c16053ZALVANO020F010.Name = "c16053ZALVANO020F010"
        Me.c16053ZALVANO020F010.ReadOnly = True
        Me.c16053ZALVANO020F010.Visible = False
        '
        'lbl003ZALVANO020F010
        '
        Me.lbl003ZALVANO020F010.Location = New System.Drawing.Point(3, 13)
        Me.lbl003ZALVANO020F010.Name = "lbl003ZALVANO020F010"
        Me.lbl003ZALVANO020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl003ZALVANO020F010.TabIndex = 0
        Me.lbl003ZALVANO020F010.Text = "検索条件"
        '
        'lbl029ZALVANO020F010
        '
        Me.lbl029ZALVANO020F010.Location = New System.Drawing.Point(3, 70)
        Me.lbl029ZALVANO020F010.Name = "lbl029ZALVANO020F010"
        Me.lbl029ZALVANO020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl029ZALVANO020F010.TabIndex = 2
        Me.lbl029ZALVANO020F010.Text = " 督促先"
        '
        'grp004ZALVANO020F010
        '
        Me.grp004ZALVANO020F010.Controls.Add(Me.lbl012ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.dte017ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.dte019ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.nud014ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.lbl018ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.cmb021ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.btn028ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.lbl022ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.cmb023ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.cmb025ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.chk020ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.lbl026ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.chk016ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.cmb027ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.chk024ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.lbl015ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.grp005ZALVANO020F010)
        Me.grp004ZALVANO020F010.Controls.Add(Me.lbl013ZALVANO020F010)
        Me.grp004ZALVANO020F010.Location = New System.Drawing.Point(79, -4)
        Me.grp004ZALVANO020F010.Name = "grp004ZALVANO020F010"
        Me.grp004ZALVANO020F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.grp004ZALVANO020F010.Size = New System.Drawing.Size(1184, 67)
        Me.grp004ZALVANO020F010.TabIndex = 1
        Me.grp004ZALVANO020F010.TabStop = False
        '
        'lbl012ZALVANO020F010
        '
        Me.lbl012ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl012ZALVANO020F010.Location = New System.Drawing.Point(492, 17)
        Me.lbl012ZALVANO020F010.Name = "lbl012ZALVANO020F010"
        Me.lbl012ZALVANO020F010.Size = New System.Drawing.Size(60, 15)
        Me.lbl012ZALVANO020F010.TabIndex = 1
        Me.lbl012ZALVANO020F010.Text = "督促物"
        Me.lbl012ZALVANO020F010.Visible = False
        '
        'dte017ZALVANO020F010
        '
        Me.dte017ZALVANO020F010.DateValue = New Date(CType(0, Long))
        Me.dte017ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte017ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte017ZALVANO020F010.Location = New System.Drawing.Point(82, 40)
        Me.dte017ZALVANO020F010.Name = "dte017ZALVANO020F010"
        Me.dte017ZALVANO020F010.Size = New System.Drawing.Size(112, 23)
        Me.dte017ZALVANO020F010.TabIndex = 6
        Me.dte017ZALVANO020F010.ToDateLinkControl = "dte019ZALVANO020F010"
        '
        'dte019ZALVANO020F010
        '
        Me.dte019ZALVANO020F010.DateValue = New Date(CType(0, Long))
        Me.dte019ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte019ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte019ZALVANO020F010.Location = New System.Drawing.Point(218, 40)
        Me.dte019ZALVANO020F010.Name = "dte019ZALVANO020F010"
        Me.dte019ZALVANO020F010.Size = New System.Drawing.Size(112, 23)
        Me.dte019ZALVANO020F010.TabIndex = 8
        '
        'nud014ZALVANO020F010
        '
        Me.nud014ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud014ZALVANO020F010.Location = New System.Drawing.Point(882, 13)
        Me.nud014ZALVANO020F010.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud014ZALVANO020F010.Name = "nud014ZALVANO020F010"
        Me.nud014ZALVANO020F010.Size = New System.Drawing.Size(49, 22)
        Me.nud014ZALVANO020F010.TabIndex = 3
        Me.nud014ZALVANO020F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud014ZALVANO020F010.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl018ZALVANO020F010
        '
        Me.lbl018ZALVANO020F010.Location = New System.Drawing.Point(194, 44)
        Me.lbl018ZALVANO020F010.Name = "lbl018ZALVANO020F010"
        Me.lbl018ZALVANO020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl018ZALVANO020F010.TabIndex = 7
        Me.lbl018ZALVANO020F010.Text = "～"
        '
        'cmb021ZALVANO020F010
        '
        Me.cmb021ZALVANO020F010.ColWidths = New String() {"3", "32"}
        Me.cmb021ZALVANO020F010.DisplayMember = "DEPT_CD"
        Me.cmb021ZALVANO020F010.DisplayMemberEx = "DEPT_NM"
        Me.cmb021ZALVANO020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb021ZALVANO020F010.DropDownWidth = 154
        Me.cmb021ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb021ZALVANO020F010.FormattingEnabled = True
        Me.cmb021ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb021ZALVANO020F010.LinkControl = "lbl022ZALVANO020F010"
        Me.cmb021ZALVANO020F010.Location = New System.Drawing.Point(472, 41)
        Me.cmb021ZALVANO020F010.MaxLength = 2
        Me.cmb021ZALVANO020F010.Name = "cmb021ZALVANO020F010"
        Me.cmb021ZALVANO020F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb021ZALVANO020F010.TabIndex = 10
        Me.cmb021ZALVANO020F010.ValueMember = "DEPT_CD"
        '
        'btn028ZALVANO020F010
        '
        Me.btn028ZALVANO020F010.Location = New System.Drawing.Point(1081, 40)
        Me.btn028ZALVANO020F010.Name = "btn028ZALVANO020F010"
        Me.btn028ZALVANO020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn028ZALVANO020F010.TabIndex = 17
        Me.btn028ZALVANO020F010.TabStop = False
        Me.btn028ZALVANO020F010.Text = "検索(&S)"
        Me.btn028ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl022ZALVANO020F010
        '
        Me.lbl022ZALVANO020F010.AutoEllipsis = True
        Me.lbl022ZALVANO020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022ZALVANO020F010.Location = New System.Drawing.Point(520, 42)
        Me.lbl022ZALVANO020F010.Name = "lbl022ZALVANO020F010"
        Me.lbl022ZALVANO020F010.Size = New System.Drawing.Size(119, 20)
        Me.lbl022ZALVANO020F010.TabIndex = 11
        Me.lbl022ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb023ZALVANO020F010
        '
        Me.cmb023ZALVANO020F010.ColWidths = New String() {"0", "5"}
        Me.cmb023ZALVANO020F010.DisplayMember = "NOT_NM"
        Me.cmb023ZALVANO020F010.DisplayMemberEx = ""
        Me.cmb023ZALVANO020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023ZALVANO020F010.DropDownWidth = 47
        Me.cmb023ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb023ZALVANO020F010.FormattingEnabled = True
        Me.cmb023ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb023ZALVANO020F010.LinkControl = ""
        Me.cmb023ZALVANO020F010.Location = New System.Drawing.Point(642, 41)
        Me.cmb023ZALVANO020F010.MaxLength = 3
        Me.cmb023ZALVANO020F010.Name = "cmb023ZALVANO020F010"
        Me.cmb023ZALVANO020F010.Size = New System.Drawing.Size(61, 23)
        Me.cmb023ZALVANO020F010.TabIndex = 12
        Me.cmb023ZALVANO020F010.ValueMember = "NOT_CD"
        '
        'cmb025ZALVANO020F010
        '
        Me.cmb025ZALVANO020F010.ColWidths = New String() {"3", "32"}
        Me.cmb025ZALVANO020F010.DisplayMember = "WARD_CD"
        Me.cmb025ZALVANO020F010.DisplayMemberEx = "WARD_NM"
        Me.cmb025ZALVANO020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb025ZALVANO020F010.DropDownWidth = 154
        Me.cmb025ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb025ZALVANO020F010.FormattingEnabled = True
        Me.cmb025ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb025ZALVANO020F010.LinkControl = "lbl026ZALVANO020F010"
        Me.cmb025ZALVANO020F010.Location = New System.Drawing.Point(847, 41)
        Me.cmb025ZALVANO020F010.MaxLength = 3
        Me.cmb025ZALVANO020F010.Name = "cmb025ZALVANO020F010"
        Me.cmb025ZALVANO020F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb025ZALVANO020F010.TabIndex = 14
        Me.cmb025ZALVANO020F010.ValueMember = "WARD_CD"
        '
        'chk020ZALVANO020F010
        '
        Me.chk020ZALVANO020F010.Comment = ""
        Me.chk020ZALVANO020F010.LinkControls = New String() {"cmb021ZALVANO020F010", "cmb023ZALVANO020F010"}
        Me.chk020ZALVANO020F010.Location = New System.Drawing.Point(350, 43)
        Me.chk020ZALVANO020F010.Name = "chk020ZALVANO020F010"
        Me.chk020ZALVANO020F010.Size = New System.Drawing.Size(122, 19)
        Me.chk020ZALVANO020F010.TabIndex = 9
        Me.chk020ZALVANO020F010.Text = C_LBL_T_DEPT_2
        Me.chk020ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl026ZALVANO020F010
        '
        Me.lbl026ZALVANO020F010.AutoEllipsis = True
        Me.lbl026ZALVANO020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl026ZALVANO020F010.Location = New System.Drawing.Point(893, 42)
        Me.lbl026ZALVANO020F010.Name = "lbl026ZALVANO020F010"
        Me.lbl026ZALVANO020F010.Size = New System.Drawing.Size(119, 20)
        Me.lbl026ZALVANO020F010.TabIndex = 15
        Me.lbl026ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk016ZALVANO020F010
        '
        Me.chk016ZALVANO020F010.Comment = ""
        Me.chk016ZALVANO020F010.LinkControls = New String() {"dte017ZALVANO020F010", "dte019ZALVANO020F010"}
        Me.chk016ZALVANO020F010.Location = New System.Drawing.Point(6, 43)
        Me.chk016ZALVANO020F010.Name = "chk016ZALVANO020F010"
        Me.chk016ZALVANO020F010.Size = New System.Drawing.Size(74, 19)
        Me.chk016ZALVANO020F010.TabIndex = 5
        Me.chk016ZALVANO020F010.Text = "退院日"
        Me.chk016ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'cmb027ZALVANO020F010
        '
        Me.cmb027ZALVANO020F010.ColWidths = New String() {"0", "5"}
        Me.cmb027ZALVANO020F010.DisplayMember = "NOT_NM"
        Me.cmb027ZALVANO020F010.DisplayMemberEx = ""
        Me.cmb027ZALVANO020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb027ZALVANO020F010.DropDownWidth = 47
        Me.cmb027ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb027ZALVANO020F010.FormattingEnabled = True
        Me.cmb027ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb027ZALVANO020F010.LinkControl = ""
        Me.cmb027ZALVANO020F010.Location = New System.Drawing.Point(1014, 41)
        Me.cmb027ZALVANO020F010.MaxLength = 3
        Me.cmb027ZALVANO020F010.Name = "cmb027ZALVANO020F010"
        Me.cmb027ZALVANO020F010.Size = New System.Drawing.Size(61, 23)
        Me.cmb027ZALVANO020F010.TabIndex = 16
        Me.cmb027ZALVANO020F010.ValueMember = "NOT_CD"
        '
        'chk024ZALVANO020F010
        '
        Me.chk024ZALVANO020F010.Comment = ""
        Me.chk024ZALVANO020F010.LinkControls = New String() {"cmb025ZALVANO020F010", "cmb027ZALVANO020F010"}
        Me.chk024ZALVANO020F010.Location = New System.Drawing.Point(724, 43)
        Me.chk024ZALVANO020F010.Name = "chk024ZALVANO020F010"
        Me.chk024ZALVANO020F010.Size = New System.Drawing.Size(122, 19)
        Me.chk024ZALVANO020F010.TabIndex = 13
        Me.chk024ZALVANO020F010.Text = C_LBL_T_WARD_2
        Me.chk024ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl015ZALVANO020F010
        '
        Me.lbl015ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl015ZALVANO020F010.Location = New System.Drawing.Point(933, 17)
        Me.lbl015ZALVANO020F010.Name = "lbl015ZALVANO020F010"
        Me.lbl015ZALVANO020F010.Size = New System.Drawing.Size(245, 15)
        Me.lbl015ZALVANO020F010.TabIndex = 4
        Me.lbl015ZALVANO020F010.Text = "日以上過ぎたもの（主科のみ）"
        Me.lbl015ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grp005ZALVANO020F010
        '
        Me.grp005ZALVANO020F010.Controls.Add(Me.rdo008ZALVANO020F010)
        Me.grp005ZALVANO020F010.Controls.Add(Me.rdo011ZALVANO020F010)
        Me.grp005ZALVANO020F010.Controls.Add(Me.rdo009ZALVANO020F010)
        Me.grp005ZALVANO020F010.Controls.Add(Me.rdo010ZALVANO020F010)
        Me.grp005ZALVANO020F010.Controls.Add(Me.rdo006ZALVANO020F010)
        Me.grp005ZALVANO020F010.Controls.Add(Me.rdo007ZALVANO020F010)
        Me.grp005ZALVANO020F010.Location = New System.Drawing.Point(2, 3)
        Me.grp005ZALVANO020F010.Name = "grp005ZALVANO020F010"
        Me.grp005ZALVANO020F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.grp005ZALVANO020F010.Size = New System.Drawing.Size(552, 36)
        Me.grp005ZALVANO020F010.TabIndex = 0
        Me.grp005ZALVANO020F010.TabStop = False
        '
        'rdo008ZALVANO020F010
        '
        Me.rdo008ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo008ZALVANO020F010.Location = New System.Drawing.Point(198, 12)
        Me.rdo008ZALVANO020F010.Name = "rdo008ZALVANO020F010"
        Me.rdo008ZALVANO020F010.Size = New System.Drawing.Size(110, 20)
        Me.rdo008ZALVANO020F010.TabIndex = 2
        Me.rdo008ZALVANO020F010.Text = "サマリ承認日"
        Me.rdo008ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo011ZALVANO020F010
        '
        Me.rdo011ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo011ZALVANO020F010.Location = New System.Drawing.Point(473, 12)
        Me.rdo011ZALVANO020F010.Name = "rdo011ZALVANO020F010"
        Me.rdo011ZALVANO020F010.Size = New System.Drawing.Size(78, 20)
        Me.rdo011ZALVANO020F010.TabIndex = 5
        Me.rdo011ZALVANO020F010.Text = "フルム"
        Me.rdo011ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo009ZALVANO020F010
        '
        Me.rdo009ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo009ZALVANO020F010.Location = New System.Drawing.Point(311, 12)
        Me.rdo009ZALVANO020F010.Name = "rdo009ZALVANO020F010"
        Me.rdo009ZALVANO020F010.Size = New System.Drawing.Size(78, 20)
        Me.rdo009ZALVANO020F010.TabIndex = 3
        Me.rdo009ZALVANO020F010.Text = "看護サ"
        Me.rdo009ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo010ZALVANO020F010
        '
        Me.rdo010ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo010ZALVANO020F010.Location = New System.Drawing.Point(392, 12)
        Me.rdo010ZALVANO020F010.Name = "rdo010ZALVANO020F010"
        Me.rdo010ZALVANO020F010.Size = New System.Drawing.Size(78, 20)
        Me.rdo010ZALVANO020F010.TabIndex = 4
        Me.rdo010ZALVANO020F010.Text = "ＯＰＥ"
        Me.rdo010ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo006ZALVANO020F010
        '
        Me.rdo006ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo006ZALVANO020F010.Location = New System.Drawing.Point(5, 12)
        Me.rdo006ZALVANO020F010.Name = "rdo006ZALVANO020F010"
        Me.rdo006ZALVANO020F010.Size = New System.Drawing.Size(77, 20)
        Me.rdo006ZALVANO020F010.TabIndex = 0
        Me.rdo006ZALVANO020F010.TabStop = True
        Me.rdo006ZALVANO020F010.Text = "診療録"
        Me.rdo006ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo007ZALVANO020F010
        '
        Me.rdo007ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo007ZALVANO020F010.Location = New System.Drawing.Point(85, 12)
        Me.rdo007ZALVANO020F010.Name = "rdo007ZALVANO020F010"
        Me.rdo007ZALVANO020F010.Size = New System.Drawing.Size(110, 20)
        Me.rdo007ZALVANO020F010.TabIndex = 1
        Me.rdo007ZALVANO020F010.Text = "サマリ受領日"
        Me.rdo007ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl013ZALVANO020F010
        '
        Me.lbl013ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl013ZALVANO020F010.Location = New System.Drawing.Point(555, 17)
        Me.lbl013ZALVANO020F010.Name = "lbl013ZALVANO020F010"
        Me.lbl013ZALVANO020F010.Size = New System.Drawing.Size(325, 15)
        Me.lbl013ZALVANO020F010.TabIndex = 2
        Me.lbl013ZALVANO020F010.Text = "診療録：返納基準日(退院日から14日)を"
        Me.lbl013ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grp030ZALVANO020F010
        '
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo032ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo033ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo034ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo031ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo035ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo037ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo038ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo039ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo036ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo040ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.lbl043ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.cmb042ZALVANO020F010)
        Me.grp030ZALVANO020F010.Controls.Add(Me.rdo041ZALVANO020F010)
        Me.grp030ZALVANO020F010.Location = New System.Drawing.Point(79, 57)
        Me.grp030ZALVANO020F010.Name = "grp030ZALVANO020F010"
        Me.grp030ZALVANO020F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.grp030ZALVANO020F010.Size = New System.Drawing.Size(1184, 53)
        Me.grp030ZALVANO020F010.TabIndex = 3
        Me.grp030ZALVANO020F010.TabStop = False
        '
        'rdo032ZALVANO020F010
        '
        Me.rdo032ZALVANO020F010.Location = New System.Drawing.Point(227, 10)
        Me.rdo032ZALVANO020F010.Name = "rdo032ZALVANO020F010"
        Me.rdo032ZALVANO020F010.Size = New System.Drawing.Size(221, 20)
        Me.rdo032ZALVANO020F010.TabIndex = 1
        Me.rdo032ZALVANO020F010.Text = "主科の代表医師(医師単位)"
        Me.rdo032ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo033ZALVANO020F010
        '
        Me.rdo033ZALVANO020F010.Location = New System.Drawing.Point(470, 10)
        Me.rdo033ZALVANO020F010.Name = "rdo033ZALVANO020F010"
        Me.rdo033ZALVANO020F010.Size = New System.Drawing.Size(125, 20)
        Me.rdo033ZALVANO020F010.TabIndex = 2
        Me.rdo033ZALVANO020F010.Text = C_LBL_T_DEPT_2
        Me.rdo033ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo034ZALVANO020F010
        '
        Me.rdo034ZALVANO020F010.Location = New System.Drawing.Point(608, 10)
        Me.rdo034ZALVANO020F010.Name = "rdo034ZALVANO020F010"
        Me.rdo034ZALVANO020F010.Size = New System.Drawing.Size(125, 20)
        Me.rdo034ZALVANO020F010.TabIndex = 3
        Me.rdo034ZALVANO020F010.Text = C_LBL_T_WARD_2
        Me.rdo034ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo031ZALVANO020F010
        '
        Me.rdo031ZALVANO020F010.Checked = True
        Me.rdo031ZALVANO020F010.Location = New System.Drawing.Point(7, 10)
        Me.rdo031ZALVANO020F010.Name = "rdo031ZALVANO020F010"
        Me.rdo031ZALVANO020F010.Size = New System.Drawing.Size(205, 20)
        Me.rdo031ZALVANO020F010.TabIndex = 0
        Me.rdo031ZALVANO020F010.TabStop = True
        Me.rdo031ZALVANO020F010.Text = "主科の代表医師(科単位)"
        Me.rdo031ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo035ZALVANO020F010
        '
        Me.rdo035ZALVANO020F010.Location = New System.Drawing.Point(751, 10)
        Me.rdo035ZALVANO020F010.Name = "rdo035ZALVANO020F010"
        Me.rdo035ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo035ZALVANO020F010.TabIndex = 4
        Me.rdo035ZALVANO020F010.Text = "なし"
        Me.rdo035ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo037ZALVANO020F010
        '
        Me.rdo037ZALVANO020F010.Location = New System.Drawing.Point(227, 31)
        Me.rdo037ZALVANO020F010.Name = "rdo037ZALVANO020F010"
        Me.rdo037ZALVANO020F010.Size = New System.Drawing.Size(221, 20)
        Me.rdo037ZALVANO020F010.TabIndex = 6
        Me.rdo037ZALVANO020F010.Text = "各科の代表医師(医師単位)"
        Me.rdo037ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo038ZALVANO020F010
        '
        Me.rdo038ZALVANO020F010.Location = New System.Drawing.Point(470, 31)
        Me.rdo038ZALVANO020F010.Name = "rdo038ZALVANO020F010"
        Me.rdo038ZALVANO020F010.Size = New System.Drawing.Size(93, 20)
        Me.rdo038ZALVANO020F010.TabIndex = 7
        Me.rdo038ZALVANO020F010.Text = "各診療科"
        Me.rdo038ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo039ZALVANO020F010
        '
        Me.rdo039ZALVANO020F010.Location = New System.Drawing.Point(608, 31)
        Me.rdo039ZALVANO020F010.Name = "rdo039ZALVANO020F010"
        Me.rdo039ZALVANO020F010.Size = New System.Drawing.Size(125, 20)
        Me.rdo039ZALVANO020F010.TabIndex = 8
        Me.rdo039ZALVANO020F010.Text = "各科の主病棟"
        Me.rdo039ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo036ZALVANO020F010
        '
        Me.rdo036ZALVANO020F010.Location = New System.Drawing.Point(7, 31)
        Me.rdo036ZALVANO020F010.Name = "rdo036ZALVANO020F010"
        Me.rdo036ZALVANO020F010.Size = New System.Drawing.Size(205, 20)
        Me.rdo036ZALVANO020F010.TabIndex = 5
        Me.rdo036ZALVANO020F010.Text = "各科の代表医師(科単位)"
        Me.rdo036ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo040ZALVANO020F010
        '
        Me.rdo040ZALVANO020F010.Location = New System.Drawing.Point(751, 31)
        Me.rdo040ZALVANO020F010.Name = "rdo040ZALVANO020F010"
        Me.rdo040ZALVANO020F010.Size = New System.Drawing.Size(125, 20)
        Me.rdo040ZALVANO020F010.TabIndex = 9
        Me.rdo040ZALVANO020F010.Text = "サマリ作成者"
        Me.rdo040ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl043ZALVANO020F010
        '
        Me.lbl043ZALVANO020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl043ZALVANO020F010.Location = New System.Drawing.Point(981, 29)
        Me.lbl043ZALVANO020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl043ZALVANO020F010.Name = "lbl043ZALVANO020F010"
        Me.lbl043ZALVANO020F010.Size = New System.Drawing.Size(138, 21)
        Me.lbl043ZALVANO020F010.TabIndex = 12
        Me.lbl043ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb042ZALVANO020F010
        '
        Me.cmb042ZALVANO020F010.ColWidths = New String() {"3", "0", "24", "0", "24"}
        Me.cmb042ZALVANO020F010.DisplayMember = "INSPECT_CD"
        Me.cmb042ZALVANO020F010.DisplayMemberEx = "DOCTOR_NM"
        Me.cmb042ZALVANO020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb042ZALVANO020F010.DropDownWidth = 201
        Me.cmb042ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb042ZALVANO020F010.FormattingEnabled = True
        Me.cmb042ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb042ZALVANO020F010.LinkControl = "lbl043ZALVANO020F010"
        Me.cmb042ZALVANO020F010.Location = New System.Drawing.Point(918, 28)
        Me.cmb042ZALVANO020F010.MaxLength = 3
        Me.cmb042ZALVANO020F010.Name = "cmb042ZALVANO020F010"
        Me.cmb042ZALVANO020F010.Size = New System.Drawing.Size(59, 23)
        Me.cmb042ZALVANO020F010.TabIndex = 11
        Me.cmb042ZALVANO020F010.ValueMember = "INSPECT_CD"
        '
        'rdo041ZALVANO020F010
        '
        Me.rdo041ZALVANO020F010.Location = New System.Drawing.Point(899, 10)
        Me.rdo041ZALVANO020F010.Name = "rdo041ZALVANO020F010"
        Me.rdo041ZALVANO020F010.Size = New System.Drawing.Size(141, 20)
        Me.rdo041ZALVANO020F010.TabIndex = 10
        Me.rdo041ZALVANO020F010.Text = "監査画面の医師"
        Me.rdo041ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'tpg083ZALVANO020F010
        '
        Me.tpg083ZALVANO020F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg083ZALVANO020F010.Controls.Add(Me.lbl132ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.lbl136ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.lbl140ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.lbl118ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.lbl119ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.btn113ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.btn114ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.btn115ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.btn111ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.btn112ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.lbl116ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.lbl117ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.pnl124ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.grp141ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.grp137ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.grp133ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.pnl126ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.dte122ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.btn123ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.lbl121ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.dgv120ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.chk084ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.chk085ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.chk086ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.lbl105ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.chk087ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.chk088ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.lbl089ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.btn104ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.grp099ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.grp090ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Controls.Add(Me.grp106ZALVANO020F010)
        Me.tpg083ZALVANO020F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg083ZALVANO020F010.Name = "tpg083ZALVANO020F010"
        Me.tpg083ZALVANO020F010.Size = New System.Drawing.Size(1266, 586)
        Me.tpg083ZALVANO020F010.TabIndex = 68
        Me.tpg083ZALVANO020F010.Text = "返却督促"
        '
        'lbl132ZALVANO020F010
        '
        Me.lbl132ZALVANO020F010.Location = New System.Drawing.Point(1058, 513)
        Me.lbl132ZALVANO020F010.Name = "lbl132ZALVANO020F010"
        Me.lbl132ZALVANO020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl132ZALVANO020F010.TabIndex = 29
        Me.lbl132ZALVANO020F010.Text = "宛先"
        '
        'lbl136ZALVANO020F010
        '
        Me.lbl136ZALVANO020F010.Location = New System.Drawing.Point(1113, 513)
        Me.lbl136ZALVANO020F010.Name = "lbl136ZALVANO020F010"
        Me.lbl136ZALVANO020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl136ZALVANO020F010.TabIndex = 31
        Me.lbl136ZALVANO020F010.Text = "病歴番号"
        '
        'lbl140ZALVANO020F010
        '
        Me.lbl140ZALVANO020F010.BackColor = System.Drawing.SystemColors.Control
        Me.lbl140ZALVANO020F010.Location = New System.Drawing.Point(1201, 513)
        Me.lbl140ZALVANO020F010.Name = "lbl140ZALVANO020F010"
        Me.lbl140ZALVANO020F010.Size = New System.Drawing.Size(43, 15)
        Me.lbl140ZALVANO020F010.TabIndex = 33
        Me.lbl140ZALVANO020F010.Text = "氏名"
        Me.lbl140ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl118ZALVANO020F010
        '
        Me.lbl118ZALVANO020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl118ZALVANO020F010.Location = New System.Drawing.Point(1172, 112)
        Me.lbl118ZALVANO020F010.Name = "lbl118ZALVANO020F010"
        Me.lbl118ZALVANO020F010.Size = New System.Drawing.Size(65, 20)
        Me.lbl118ZALVANO020F010.TabIndex = 21
        Me.lbl118ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl119ZALVANO020F010
        '
        Me.lbl119ZALVANO020F010.Location = New System.Drawing.Point(1236, 115)
        Me.lbl119ZALVANO020F010.Name = "lbl119ZALVANO020F010"
        Me.lbl119ZALVANO020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl119ZALVANO020F010.TabIndex = 22
        Me.lbl119ZALVANO020F010.Text = "件"
        '
        'btn113ZALVANO020F010
        '
        Me.btn113ZALVANO020F010.Location = New System.Drawing.Point(235, 110)
        Me.btn113ZALVANO020F010.Name = "btn113ZALVANO020F010"
        Me.btn113ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn113ZALVANO020F010.TabIndex = 15
        Me.btn113ZALVANO020F010.TabStop = False
        Me.btn113ZALVANO020F010.Text = "並べ替え"
        Me.btn113ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn114ZALVANO020F010
        '
        Me.btn114ZALVANO020F010.Location = New System.Drawing.Point(350, 110)
        Me.btn114ZALVANO020F010.Name = "btn114ZALVANO020F010"
        Me.btn114ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn114ZALVANO020F010.TabIndex = 16
        Me.btn114ZALVANO020F010.TabStop = False
        Me.btn114ZALVANO020F010.Text = "選択外クリア"
        Me.btn114ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn115ZALVANO020F010
        '
        Me.btn115ZALVANO020F010.Location = New System.Drawing.Point(465, 110)
        Me.btn115ZALVANO020F010.Name = "btn115ZALVANO020F010"
        Me.btn115ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn115ZALVANO020F010.TabIndex = 17
        Me.btn115ZALVANO020F010.TabStop = False
        Me.btn115ZALVANO020F010.Text = "全クリア"
        Me.btn115ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn111ZALVANO020F010
        '
        Me.btn111ZALVANO020F010.Location = New System.Drawing.Point(5, 110)
        Me.btn111ZALVANO020F010.Name = "btn111ZALVANO020F010"
        Me.btn111ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn111ZALVANO020F010.TabIndex = 13
        Me.btn111ZALVANO020F010.TabStop = False
        Me.btn111ZALVANO020F010.Text = "全選択"
        Me.btn111ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn112ZALVANO020F010
        '
        Me.btn112ZALVANO020F010.Location = New System.Drawing.Point(120, 110)
        Me.btn112ZALVANO020F010.Name = "btn112ZALVANO020F010"
        Me.btn112ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn112ZALVANO020F010.TabIndex = 14
        Me.btn112ZALVANO020F010.TabStop = False
        Me.btn112ZALVANO020F010.Text = "全解除"
        Me.btn112ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl116ZALVANO020F010
        '
        Me.lbl116ZALVANO020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl116ZALVANO020F010.Location = New System.Drawing.Point(1093, 112)
        Me.lbl116ZALVANO020F010.Name = "lbl116ZALVANO020F010"
        Me.lbl116ZALVANO020F010.Size = New System.Drawing.Size(66, 20)
        Me.lbl116ZALVANO020F010.TabIndex = 19
        Me.lbl116ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl117ZALVANO020F010
        '
        Me.lbl117ZALVANO020F010.Location = New System.Drawing.Point(1157, 115)
        Me.lbl117ZALVANO020F010.Name = "lbl117ZALVANO020F010"
        Me.lbl117ZALVANO020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl117ZALVANO020F010.TabIndex = 20
        Me.lbl117ZALVANO020F010.Text = "/"
        '
        'pnl124ZALVANO020F010
        '
        Me.pnl124ZALVANO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl124ZALVANO020F010.Controls.Add(Me.lbl125ZALVANO020F010)
        Me.pnl124ZALVANO020F010.Location = New System.Drawing.Point(872, 510)
        Me.pnl124ZALVANO020F010.Name = "pnl124ZALVANO020F010"
        Me.pnl124ZALVANO020F010.Size = New System.Drawing.Size(162, 22)
        Me.pnl124ZALVANO020F010.TabIndex = 27
        '
        'lbl125ZALVANO020F010
        '
        Me.lbl125ZALVANO020F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl125ZALVANO020F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl125ZALVANO020F010.Name = "lbl125ZALVANO020F010"
        Me.lbl125ZALVANO020F010.Size = New System.Drawing.Size(158, 18)
        Me.lbl125ZALVANO020F010.TabIndex = 0
        Me.lbl125ZALVANO020F010.Text = "返却督促一覧"
        Me.lbl125ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp141ZALVANO020F010
        '
        Me.grp141ZALVANO020F010.Controls.Add(Me.rdo142ZALVANO020F010)
        Me.grp141ZALVANO020F010.Controls.Add(Me.rdo143ZALVANO020F010)
        Me.grp141ZALVANO020F010.Location = New System.Drawing.Point(1186, 522)
        Me.grp141ZALVANO020F010.Name = "grp141ZALVANO020F010"
        Me.grp141ZALVANO020F010.Size = New System.Drawing.Size(71, 60)
        Me.grp141ZALVANO020F010.TabIndex = 34
        Me.grp141ZALVANO020F010.TabStop = False
        '
        'rdo142ZALVANO020F010
        '
        Me.rdo142ZALVANO020F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo142ZALVANO020F010.Name = "rdo142ZALVANO020F010"
        Me.rdo142ZALVANO020F010.Size = New System.Drawing.Size(58, 20)
        Me.rdo142ZALVANO020F010.TabIndex = 0
        Me.rdo142ZALVANO020F010.Text = "有り"
        Me.rdo142ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo143ZALVANO020F010
        '
        Me.rdo143ZALVANO020F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo143ZALVANO020F010.Name = "rdo143ZALVANO020F010"
        Me.rdo143ZALVANO020F010.Size = New System.Drawing.Size(58, 20)
        Me.rdo143ZALVANO020F010.TabIndex = 1
        Me.rdo143ZALVANO020F010.Text = "無し"
        Me.rdo143ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'grp137ZALVANO020F010
        '
        Me.grp137ZALVANO020F010.Controls.Add(Me.rdo138ZALVANO020F010)
        Me.grp137ZALVANO020F010.Controls.Add(Me.rdo139ZALVANO020F010)
        Me.grp137ZALVANO020F010.Location = New System.Drawing.Point(1113, 522)
        Me.grp137ZALVANO020F010.Name = "grp137ZALVANO020F010"
        Me.grp137ZALVANO020F010.Size = New System.Drawing.Size(71, 60)
        Me.grp137ZALVANO020F010.TabIndex = 32
        Me.grp137ZALVANO020F010.TabStop = False
        '
        'rdo138ZALVANO020F010
        '
        Me.rdo138ZALVANO020F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo138ZALVANO020F010.Name = "rdo138ZALVANO020F010"
        Me.rdo138ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo138ZALVANO020F010.TabIndex = 0
        Me.rdo138ZALVANO020F010.Text = "有り"
        Me.rdo138ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo139ZALVANO020F010
        '
        Me.rdo139ZALVANO020F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo139ZALVANO020F010.Name = "rdo139ZALVANO020F010"
        Me.rdo139ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo139ZALVANO020F010.TabIndex = 1
        Me.rdo139ZALVANO020F010.Text = "無し"
        Me.rdo139ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'grp133ZALVANO020F010
        '
        Me.grp133ZALVANO020F010.Controls.Add(Me.rdo134ZALVANO020F010)
        Me.grp133ZALVANO020F010.Controls.Add(Me.rdo135ZALVANO020F010)
        Me.grp133ZALVANO020F010.Location = New System.Drawing.Point(1040, 522)
        Me.grp133ZALVANO020F010.Name = "grp133ZALVANO020F010"
        Me.grp133ZALVANO020F010.Size = New System.Drawing.Size(71, 60)
        Me.grp133ZALVANO020F010.TabIndex = 30
        Me.grp133ZALVANO020F010.TabStop = False
        '
        'rdo134ZALVANO020F010
        '
        Me.rdo134ZALVANO020F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo134ZALVANO020F010.Name = "rdo134ZALVANO020F010"
        Me.rdo134ZALVANO020F010.Size = New System.Drawing.Size(58, 20)
        Me.rdo134ZALVANO020F010.TabIndex = 0
        Me.rdo134ZALVANO020F010.Text = "有り"
        Me.rdo134ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo135ZALVANO020F010
        '
        Me.rdo135ZALVANO020F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo135ZALVANO020F010.Name = "rdo135ZALVANO020F010"
        Me.rdo135ZALVANO020F010.Size = New System.Drawing.Size(58, 20)
        Me.rdo135ZALVANO020F010.TabIndex = 1
        Me.rdo135ZALVANO020F010.Text = "無し"
        Me.rdo135ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'pnl126ZALVANO020F010
        '
        Me.pnl126ZALVANO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl126ZALVANO020F010.Controls.Add(Me.btn129ZALVANO020F010)
        Me.pnl126ZALVANO020F010.Controls.Add(Me.btn131ZALVANO020F010)
        Me.pnl126ZALVANO020F010.Controls.Add(Me.rdo127ZALVANO020F010)
        Me.pnl126ZALVANO020F010.Controls.Add(Me.btn130ZALVANO020F010)
        Me.pnl126ZALVANO020F010.Controls.Add(Me.rdo128ZALVANO020F010)
        Me.pnl126ZALVANO020F010.Location = New System.Drawing.Point(872, 532)
        Me.pnl126ZALVANO020F010.Name = "pnl126ZALVANO020F010"
        Me.pnl126ZALVANO020F010.Size = New System.Drawing.Size(162, 50)
        Me.pnl126ZALVANO020F010.TabIndex = 28
        '
        'btn129ZALVANO020F010
        '
        Me.btn129ZALVANO020F010.Location = New System.Drawing.Point(81, 12)
        Me.btn129ZALVANO020F010.Name = "btn129ZALVANO020F010"
        Me.btn129ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn129ZALVANO020F010.TabIndex = 2
        Me.btn129ZALVANO020F010.TabStop = False
        Me.btn129ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn131ZALVANO020F010
        '
        Me.btn131ZALVANO020F010.Location = New System.Drawing.Point(131, 12)
        Me.btn131ZALVANO020F010.Name = "btn131ZALVANO020F010"
        Me.btn131ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn131ZALVANO020F010.TabIndex = 4
        Me.btn131ZALVANO020F010.TabStop = False
        Me.btn131ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo127ZALVANO020F010
        '
        Me.rdo127ZALVANO020F010.Location = New System.Drawing.Point(5, 4)
        Me.rdo127ZALVANO020F010.Name = "rdo127ZALVANO020F010"
        Me.rdo127ZALVANO020F010.Size = New System.Drawing.Size(70, 20)
        Me.rdo127ZALVANO020F010.TabIndex = 0
        Me.rdo127ZALVANO020F010.Text = "ﾚﾎﾟｰﾄ"
        Me.rdo127ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn130ZALVANO020F010
        '
        Me.btn130ZALVANO020F010.Location = New System.Drawing.Point(106, 12)
        Me.btn130ZALVANO020F010.Name = "btn130ZALVANO020F010"
        Me.btn130ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn130ZALVANO020F010.TabIndex = 3
        Me.btn130ZALVANO020F010.TabStop = False
        Me.btn130ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo128ZALVANO020F010
        '
        Me.rdo128ZALVANO020F010.Location = New System.Drawing.Point(5, 26)
        Me.rdo128ZALVANO020F010.Name = "rdo128ZALVANO020F010"
        Me.rdo128ZALVANO020F010.Size = New System.Drawing.Size(70, 20)
        Me.rdo128ZALVANO020F010.TabIndex = 1
        Me.rdo128ZALVANO020F010.Text = "Excel"
        Me.rdo128ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'dte122ZALVANO020F010
        '
        Me.dte122ZALVANO020F010.DateValue = New Date(CType(0, Long))
        Me.dte122ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte122ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte122ZALVANO020F010.Location = New System.Drawing.Point(106, 510)
        Me.dte122ZALVANO020F010.Name = "dte122ZALVANO020F010"
        Me.dte122ZALVANO020F010.Size = New System.Drawing.Size(115, 25)
        Me.dte122ZALVANO020F010.TabIndex = 25
        '
        'btn123ZALVANO020F010
        '
        Me.btn123ZALVANO020F010.Location = New System.Drawing.Point(751, 526)
        Me.btn123ZALVANO020F010.Name = "btn123ZALVANO020F010"
        Me.btn123ZALVANO020F010.Size = New System.Drawing.Size(85, 40)
        Me.btn123ZALVANO020F010.TabIndex = 26
        Me.btn123ZALVANO020F010.TabStop = False
        Me.btn123ZALVANO020F010.Text = "更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn123ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl121ZALVANO020F010
        '
        Me.lbl121ZALVANO020F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl121ZALVANO020F010.Location = New System.Drawing.Point(6, 514)
        Me.lbl121ZALVANO020F010.Name = "lbl121ZALVANO020F010"
        Me.lbl121ZALVANO020F010.Size = New System.Drawing.Size(264, 15)
        Me.lbl121ZALVANO020F010.TabIndex = 24
        Me.lbl121ZALVANO020F010.Text = "返却督促日に" & New String(Global.Microsoft.VisualBasic.ChrW(12288), 7) & "を設定"
        '
        'dgv120ZALVANO020F010
        '
        Me.dgv120ZALVANO020F010.AllowUserToAddRows = False
        Me.dgv120ZALVANO020F010.AllowUserToDeleteRows = False
        Me.dgv120ZALVANO020F010.AllowUserToResizeRows = False
        Me.dgv120ZALVANO020F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv120ZALVANO020F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01120ZALVANO020F010, Me.c02120ZALVANO020F010, Me.c03120ZALVANO020F010, Me.c04120ZALVANO020F010, Me.c05120ZALVANO020F010, Me.c06120ZALVANO020F010, Me.c07120ZALVANO020F010, Me.c08120ZALVANO020F010, Me.c09120ZALVANO020F010, Me.c10120ZALVANO020F010, Me.c11120ZALVANO020F010, Me.c12120ZALVANO020F010, Me.c13120ZALVANO020F010, Me.c14120ZALVANO020F010, Me.c15120ZALVANO020F010, Me.c16120ZALVANO020F010})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv120ZALVANO020F010.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgv120ZALVANO020F010.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv120ZALVANO020F010.EnableHeadersVisualStyles = False
        Me.dgv120ZALVANO020F010.Location = New System.Drawing.Point(5, 133)
        Me.dgv120ZALVANO020F010.MultiSelect = False
        Me.dgv120ZALVANO020F010.Name = "dgv120ZALVANO020F010"
        Me.dgv120ZALVANO020F010.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv120ZALVANO020F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv120ZALVANO020F010.RowHeadersVisible = False
        Me.dgv120ZALVANO020F010.RowTemplate.Height = 23
        Me.dgv120ZALVANO020F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv120ZALVANO020F010.Size = New System.Drawing.Size(1258, 371)
        Me.dgv120ZALVANO020F010.TabIndex = 23
        '
        'c01120ZALVANO020F010
        '
        Me.c01120ZALVANO020F010.DataPropertyName = "SELECTED"
        Me.c01120ZALVANO020F010.FalseValue = "0"
        Me.c01120ZALVANO020F010.Frozen = True
        Me.c01120ZALVANO020F010.HeaderText = ""
        Me.c01120ZALVANO020F010.IndeterminateValue = "0"
        Me.c01120ZALVANO020F010.Name = "c01120ZALVANO020F010"
        Me.c01120ZALVANO020F010.ReadOnly = True
        Me.c01120ZALVANO020F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c01120ZALVANO020F010.TrueValue = "1"
        Me.c01120ZALVANO020F010.Width = 25
        '
        'c02120ZALVANO020F010
        '
        Me.c02120ZALVANO020F010.DataPropertyName = "PATIENT_NO"
        Me.c02120ZALVANO020F010.FillWeight = 95.0!
        Me.c02120ZALVANO020F010.Frozen = True
        Me.c02120ZALVANO020F010.HeaderText = "患者番号"
        Me.c02120ZALVANO020F010.Name = "c02120ZALVANO020F010"
        Me.c02120ZALVANO020F010.ReadOnly = True
        Me.c02120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02120ZALVANO020F010.Width = 95
        '
        'c03120ZALVANO020F010
        '
        Me.c03120ZALVANO020F010.DataPropertyName = "HISTORY_NO"
        Me.c03120ZALVANO020F010.FillWeight = 70.0!
        Me.c03120ZALVANO020F010.Frozen = True
        Me.c03120ZALVANO020F010.HeaderText = C_GRD_T_HISTORY_NO_1
        Me.c03120ZALVANO020F010.Name = "c03120ZALVANO020F010"
        Me.c03120ZALVANO020F010.ReadOnly = True
        Me.c03120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03120ZALVANO020F010.Width = 70
        '
        'c04120ZALVANO020F010
        '
        Me.c04120ZALVANO020F010.DataPropertyName = "BYOREKI_NO"
        Me.c04120ZALVANO020F010.FillWeight = 95.0!
        Me.c04120ZALVANO020F010.Frozen = True
        Me.c04120ZALVANO020F010.HeaderText = "病歴番号"
        Me.c04120ZALVANO020F010.Name = "c04120ZALVANO020F010"
        Me.c04120ZALVANO020F010.ReadOnly = True
        Me.c04120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04120ZALVANO020F010.Width = 95
        '
        'c05120ZALVANO020F010
        '
        Me.c05120ZALVANO020F010.DataPropertyName = "PATIENT_NM"
        Me.c05120ZALVANO020F010.FillWeight = 130.0!
        Me.c05120ZALVANO020F010.Frozen = True
        Me.c05120ZALVANO020F010.HeaderText = "氏名"
        Me.c05120ZALVANO020F010.Name = "c05120ZALVANO020F010"
        Me.c05120ZALVANO020F010.ReadOnly = True
        Me.c05120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05120ZALVANO020F010.Width = 130
        '
        'c06120ZALVANO020F010
        '
        Me.c06120ZALVANO020F010.DataPropertyName = "LENDITEM_RNM"
        Me.c06120ZALVANO020F010.FillWeight = 65.0!
        Me.c06120ZALVANO020F010.HeaderText = "貸出物"
        Me.c06120ZALVANO020F010.Name = "c06120ZALVANO020F010"
        Me.c06120ZALVANO020F010.ReadOnly = True
        Me.c06120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06120ZALVANO020F010.Width = 65
        '
        'c07120ZALVANO020F010
        '
        Me.c07120ZALVANO020F010.DataPropertyName = "LENDAIM_RNM"
        Me.c07120ZALVANO020F010.FillWeight = 65.0!
        Me.c07120ZALVANO020F010.HeaderText = "目的"
        Me.c07120ZALVANO020F010.Name = "c07120ZALVANO020F010"
        Me.c07120ZALVANO020F010.ReadOnly = True
        Me.c07120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07120ZALVANO020F010.Width = 65
        '
        'c08120ZALVANO020F010
        '
        Me.c08120ZALVANO020F010.DataPropertyName = "ISSUE_DT"
        Me.c08120ZALVANO020F010.FillWeight = 95.0!
        Me.c08120ZALVANO020F010.HeaderText = "貸出日"
        Me.c08120ZALVANO020F010.Name = "c08120ZALVANO020F010"
        Me.c08120ZALVANO020F010.ReadOnly = True
        Me.c08120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08120ZALVANO020F010.Width = 95
        '
        'c09120ZALVANO020F010
        '
        Me.c09120ZALVANO020F010.DataPropertyName = "BORROWERDIV_RNM"
        Me.c09120ZALVANO020F010.FillWeight = 65.0!
        Me.c09120ZALVANO020F010.HeaderText = "借部門"
        Me.c09120ZALVANO020F010.Name = "c09120ZALVANO020F010"
        Me.c09120ZALVANO020F010.ReadOnly = True
        Me.c09120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09120ZALVANO020F010.Width = 65
        '
        'c10120ZALVANO020F010
        '
        Me.c10120ZALVANO020F010.DataPropertyName = "BORROWER_NM"
        Me.c10120ZALVANO020F010.FillWeight = 130.0!
        Me.c10120ZALVANO020F010.HeaderText = "借用者"
        Me.c10120ZALVANO020F010.Name = "c10120ZALVANO020F010"
        Me.c10120ZALVANO020F010.ReadOnly = True
        Me.c10120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10120ZALVANO020F010.Width = 130
        '
        'c11120ZALVANO020F010
        '
        Me.c11120ZALVANO020F010.DataPropertyName = "LCT_RNM"
        Me.c11120ZALVANO020F010.FillWeight = 65.0!
        Me.c11120ZALVANO020F010.HeaderText = "場所"
        Me.c11120ZALVANO020F010.Name = "c11120ZALVANO020F010"
        Me.c11120ZALVANO020F010.ReadOnly = True
        Me.c11120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11120ZALVANO020F010.Width = 65
        '
        'c12120ZALVANO020F010
        '
        Me.c12120ZALVANO020F010.DataPropertyName = "EXPECTBACK_DT"
        Me.c12120ZALVANO020F010.FillWeight = 95.0!
        Me.c12120ZALVANO020F010.HeaderText = "返却予定日"
        Me.c12120ZALVANO020F010.Name = "c12120ZALVANO020F010"
        Me.c12120ZALVANO020F010.ReadOnly = True
        Me.c12120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12120ZALVANO020F010.Width = 95
        '
        'c13120ZALVANO020F010
        '
        Me.c13120ZALVANO020F010.DataPropertyName = "URGEDBACK_DT"
        Me.c13120ZALVANO020F010.FillWeight = 95.0!
        Me.c13120ZALVANO020F010.HeaderText = "督促日"
        Me.c13120ZALVANO020F010.Name = "c13120ZALVANO020F010"
        Me.c13120ZALVANO020F010.ReadOnly = True
        Me.c13120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13120ZALVANO020F010.Width = 95
        '
        'c14120ZALVANO020F010
        '
        Me.c14120ZALVANO020F010.DataPropertyName = "MNGSTATUS1_RNM"
        Me.c14120ZALVANO020F010.FillWeight = 65.0!
        Me.c14120ZALVANO020F010.HeaderText = "管理"
        Me.c14120ZALVANO020F010.Name = "c14120ZALVANO020F010"
        Me.c14120ZALVANO020F010.ReadOnly = True
        Me.c14120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14120ZALVANO020F010.Width = 65
        '
        'c15120ZALVANO020F010
        '
        Me.c15120ZALVANO020F010.DataPropertyName = "PASSEDDAYS"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N0"
        DataGridViewCellStyle1.NullValue = "''"
        Me.c15120ZALVANO020F010.DefaultCellStyle = DataGridViewCellStyle1
        Me.c15120ZALVANO020F010.FillWeight = 55.0!
        Me.c15120ZALVANO020F010.HeaderText = "遅延"
        Me.c15120ZALVANO020F010.Name = "c15120ZALVANO020F010"
        Me.c15120ZALVANO020F010.ReadOnly = True
        Me.c15120ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15120ZALVANO020F010.Width = 55
        '
        'c16120ZALVANO020F010
        '
        Me.c16120ZALVANO020F010.HeaderText = ""
        Me.c16120ZALVANO020F010.ImageIdx = TELREMEX.clsBmp.Enum_BmpType.Delete
        Me.c16120ZALVANO020F010.Name = "c16120ZALVANO020F010"
        Me.c16120ZALVANO020F010.ReadOnly = True
        Me.c16120ZALVANO020F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c16120ZALVANO020F010.Width = 24
        '
        'chk084ZALVANO020F010
        '
        Me.chk084ZALVANO020F010.Comment = "診療録"
        Me.chk084ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk084ZALVANO020F010.LinkControls = New String() {""}
        Me.chk084ZALVANO020F010.Location = New System.Drawing.Point(11, 4)
        Me.chk084ZALVANO020F010.Name = "chk084ZALVANO020F010"
        Me.chk084ZALVANO020F010.Size = New System.Drawing.Size(77, 19)
        Me.chk084ZALVANO020F010.TabIndex = 0
        Me.chk084ZALVANO020F010.Text = "診療録"
        Me.chk084ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'chk085ZALVANO020F010
        '
        Me.chk085ZALVANO020F010.Comment = "サマリ"
        Me.chk085ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk085ZALVANO020F010.LinkControls = New String() {""}
        Me.chk085ZALVANO020F010.Location = New System.Drawing.Point(113, 4)
        Me.chk085ZALVANO020F010.Name = "chk085ZALVANO020F010"
        Me.chk085ZALVANO020F010.Size = New System.Drawing.Size(77, 19)
        Me.chk085ZALVANO020F010.TabIndex = 1
        Me.chk085ZALVANO020F010.Text = "サマリ"
        Me.chk085ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'chk086ZALVANO020F010
        '
        Me.chk086ZALVANO020F010.Comment = ""
        Me.chk086ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk086ZALVANO020F010.LinkControls = New String() {""}
        Me.chk086ZALVANO020F010.Location = New System.Drawing.Point(222, 4)
        Me.chk086ZALVANO020F010.Name = "chk086ZALVANO020F010"
        Me.chk086ZALVANO020F010.Size = New System.Drawing.Size(77, 19)
        Me.chk086ZALVANO020F010.TabIndex = 2
        Me.chk086ZALVANO020F010.Text = "看護サ"
        Me.chk086ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl105ZALVANO020F010
        '
        Me.lbl105ZALVANO020F010.Location = New System.Drawing.Point(3, 86)
        Me.lbl105ZALVANO020F010.Name = "lbl105ZALVANO020F010"
        Me.lbl105ZALVANO020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl105ZALVANO020F010.TabIndex = 0
        Me.lbl105ZALVANO020F010.Text = " 督促先"
        Me.lbl105ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk087ZALVANO020F010
        '
        Me.chk087ZALVANO020F010.Comment = ""
        Me.chk087ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk087ZALVANO020F010.LinkControls = New String() {""}
        Me.chk087ZALVANO020F010.Location = New System.Drawing.Point(331, 4)
        Me.chk087ZALVANO020F010.Name = "chk087ZALVANO020F010"
        Me.chk087ZALVANO020F010.Size = New System.Drawing.Size(77, 19)
        Me.chk087ZALVANO020F010.TabIndex = 3
        Me.chk087ZALVANO020F010.Text = "ＯＰＥ"
        Me.chk087ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'chk088ZALVANO020F010
        '
        Me.chk088ZALVANO020F010.Comment = ""
        Me.chk088ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk088ZALVANO020F010.LinkControls = New String() {""}
        Me.chk088ZALVANO020F010.Location = New System.Drawing.Point(440, 4)
        Me.chk088ZALVANO020F010.Name = "chk088ZALVANO020F010"
        Me.chk088ZALVANO020F010.Size = New System.Drawing.Size(77, 19)
        Me.chk088ZALVANO020F010.TabIndex = 4
        Me.chk088ZALVANO020F010.Text = "フルム"
        Me.chk088ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl089ZALVANO020F010
        '
        Me.lbl089ZALVANO020F010.Location = New System.Drawing.Point(3, 30)
        Me.lbl089ZALVANO020F010.Name = "lbl089ZALVANO020F010"
        Me.lbl089ZALVANO020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl089ZALVANO020F010.TabIndex = 0
        Me.lbl089ZALVANO020F010.Text = "検索条件"
        '
        'btn104ZALVANO020F010
        '
        Me.btn104ZALVANO020F010.Location = New System.Drawing.Point(798, 30)
        Me.btn104ZALVANO020F010.Name = "btn104ZALVANO020F010"
        Me.btn104ZALVANO020F010.Size = New System.Drawing.Size(85, 40)
        Me.btn104ZALVANO020F010.TabIndex = 10
        Me.btn104ZALVANO020F010.TabStop = False
        Me.btn104ZALVANO020F010.Text = "条件検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&W)"
        Me.btn104ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'grp099ZALVANO020F010
        '
        Me.grp099ZALVANO020F010.Controls.Add(Me.rdo100ZALVANO020F010)
        Me.grp099ZALVANO020F010.Controls.Add(Me.rdo101ZALVANO020F010)
        Me.grp099ZALVANO020F010.Controls.Add(Me.rdo102ZALVANO020F010)
        Me.grp099ZALVANO020F010.Controls.Add(Me.msk103ZALVANO020F010)
        Me.grp099ZALVANO020F010.Location = New System.Drawing.Point(503, 17)
        Me.grp099ZALVANO020F010.Name = "grp099ZALVANO020F010"
        Me.grp099ZALVANO020F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.grp099ZALVANO020F010.Size = New System.Drawing.Size(289, 60)
        Me.grp099ZALVANO020F010.TabIndex = 7
        Me.grp099ZALVANO020F010.TabStop = False
        '
        'rdo100ZALVANO020F010
        '
        Me.rdo100ZALVANO020F010.Location = New System.Drawing.Point(7, 11)
        Me.rdo100ZALVANO020F010.Name = "rdo100ZALVANO020F010"
        Me.rdo100ZALVANO020F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo100ZALVANO020F010.TabIndex = 0
        Me.rdo100ZALVANO020F010.Text = "患者番号"
        Me.rdo100ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo101ZALVANO020F010
        '
        Me.rdo101ZALVANO020F010.Location = New System.Drawing.Point(102, 11)
        Me.rdo101ZALVANO020F010.Name = "rdo101ZALVANO020F010"
        Me.rdo101ZALVANO020F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo101ZALVANO020F010.TabIndex = 1
        Me.rdo101ZALVANO020F010.Text = "病歴番号"
        Me.rdo101ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo102ZALVANO020F010
        '
        Me.rdo102ZALVANO020F010.Location = New System.Drawing.Point(197, 11)
        Me.rdo102ZALVANO020F010.Name = "rdo102ZALVANO020F010"
        Me.rdo102ZALVANO020F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo102ZALVANO020F010.TabIndex = 2
        Me.rdo102ZALVANO020F010.Text = "伝票番号"
        Me.rdo102ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'msk103ZALVANO020F010
        '
        Me.msk103ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk103ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk103ZALVANO020F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk103ZALVANO020F010.Location = New System.Drawing.Point(7, 34)
        Me.msk103ZALVANO020F010.Mask = "9999999999"
        Me.msk103ZALVANO020F010.Name = "msk103ZALVANO020F010"
        Me.msk103ZALVANO020F010.ResetOnSpace = False
        Me.msk103ZALVANO020F010.Size = New System.Drawing.Size(87, 22)
        Me.msk103ZALVANO020F010.TabIndex = 8
        '
        'grp090ZALVANO020F010
        '
        Me.grp090ZALVANO020F010.Controls.Add(Me.nud092ZALVANO020F010)
        Me.grp090ZALVANO020F010.Controls.Add(Me.chk091ZALVANO020F010)
        Me.grp090ZALVANO020F010.Controls.Add(Me.btn098ZALVANO020F010)
        Me.grp090ZALVANO020F010.Controls.Add(Me.lbl093ZALVANO020F010)
        Me.grp090ZALVANO020F010.Controls.Add(Me.dte095ZALVANO020F010)
        Me.grp090ZALVANO020F010.Controls.Add(Me.dte097ZALVANO020F010)
        Me.grp090ZALVANO020F010.Controls.Add(Me.chk094ZALVANO020F010)
        Me.grp090ZALVANO020F010.Controls.Add(Me.lbl096ZALVANO020F010)
        Me.grp090ZALVANO020F010.Location = New System.Drawing.Point(79, 17)
        Me.grp090ZALVANO020F010.Name = "grp090ZALVANO020F010"
        Me.grp090ZALVANO020F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.grp090ZALVANO020F010.Size = New System.Drawing.Size(421, 60)
        Me.grp090ZALVANO020F010.TabIndex = 6
        Me.grp090ZALVANO020F010.TabStop = False
        '
        'nud092ZALVANO020F010
        '
        Me.nud092ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud092ZALVANO020F010.Location = New System.Drawing.Point(95, 10)
        Me.nud092ZALVANO020F010.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud092ZALVANO020F010.Name = "nud092ZALVANO020F010"
        Me.nud092ZALVANO020F010.Size = New System.Drawing.Size(50, 22)
        Me.nud092ZALVANO020F010.TabIndex = 1
        Me.nud092ZALVANO020F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud092ZALVANO020F010.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chk091ZALVANO020F010
        '
        Me.chk091ZALVANO020F010.Comment = ""
        Me.chk091ZALVANO020F010.LinkControls = New String() {"nud092ZALVANO020F010"}
        Me.chk091ZALVANO020F010.Location = New System.Drawing.Point(5, 12)
        Me.chk091ZALVANO020F010.Name = "chk091ZALVANO020F010"
        Me.chk091ZALVANO020F010.Size = New System.Drawing.Size(90, 19)
        Me.chk091ZALVANO020F010.TabIndex = 0
        Me.chk091ZALVANO020F010.Text = "予定日を"
        Me.chk091ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn098ZALVANO020F010
        '
        Me.btn098ZALVANO020F010.Location = New System.Drawing.Point(330, 13)
        Me.btn098ZALVANO020F010.Name = "btn098ZALVANO020F010"
        Me.btn098ZALVANO020F010.Size = New System.Drawing.Size(85, 40)
        Me.btn098ZALVANO020F010.TabIndex = 7
        Me.btn098ZALVANO020F010.TabStop = False
        Me.btn098ZALVANO020F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&S)"
        Me.btn098ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl093ZALVANO020F010
        '
        Me.lbl093ZALVANO020F010.Location = New System.Drawing.Point(147, 13)
        Me.lbl093ZALVANO020F010.Name = "lbl093ZALVANO020F010"
        Me.lbl093ZALVANO020F010.Size = New System.Drawing.Size(167, 15)
        Me.lbl093ZALVANO020F010.TabIndex = 2
        Me.lbl093ZALVANO020F010.Text = "日以上過ぎているもの"
        '
        'dte095ZALVANO020F010
        '
        Me.dte095ZALVANO020F010.DateValue = New Date(CType(0, Long))
        Me.dte095ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte095ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte095ZALVANO020F010.Location = New System.Drawing.Point(79, 33)
        Me.dte095ZALVANO020F010.Name = "dte095ZALVANO020F010"
        Me.dte095ZALVANO020F010.Size = New System.Drawing.Size(115, 25)
        Me.dte095ZALVANO020F010.TabIndex = 4
        Me.dte095ZALVANO020F010.ToDateLinkControl = "dte097ZALVANO020F010"
        '
        'dte097ZALVANO020F010
        '
        Me.dte097ZALVANO020F010.DateValue = New Date(CType(0, Long))
        Me.dte097ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte097ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte097ZALVANO020F010.Location = New System.Drawing.Point(215, 33)
        Me.dte097ZALVANO020F010.Name = "dte097ZALVANO020F010"
        Me.dte097ZALVANO020F010.Size = New System.Drawing.Size(115, 25)
        Me.dte097ZALVANO020F010.TabIndex = 6
        '
        'chk094ZALVANO020F010
        '
        Me.chk094ZALVANO020F010.Comment = ""
        Me.chk094ZALVANO020F010.LinkControls = New String() {"dte095ZALVANO020F010", "dte097ZALVANO020F010"}
        Me.chk094ZALVANO020F010.Location = New System.Drawing.Point(5, 35)
        Me.chk094ZALVANO020F010.Name = "chk094ZALVANO020F010"
        Me.chk094ZALVANO020F010.Size = New System.Drawing.Size(74, 19)
        Me.chk094ZALVANO020F010.TabIndex = 3
        Me.chk094ZALVANO020F010.Text = "貸出日"
        Me.chk094ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl096ZALVANO020F010
        '
        Me.lbl096ZALVANO020F010.Location = New System.Drawing.Point(191, 38)
        Me.lbl096ZALVANO020F010.Name = "lbl096ZALVANO020F010"
        Me.lbl096ZALVANO020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl096ZALVANO020F010.TabIndex = 5
        Me.lbl096ZALVANO020F010.Text = "～"
        '
        'grp106ZALVANO020F010
        '
        Me.grp106ZALVANO020F010.Controls.Add(Me.rdo107ZALVANO020F010)
        Me.grp106ZALVANO020F010.Controls.Add(Me.rdo108ZALVANO020F010)
        Me.grp106ZALVANO020F010.Controls.Add(Me.rdo109ZALVANO020F010)
        Me.grp106ZALVANO020F010.Controls.Add(Me.rdo110ZALVANO020F010)
        Me.grp106ZALVANO020F010.Location = New System.Drawing.Point(79, 71)
        Me.grp106ZALVANO020F010.Name = "grp106ZALVANO020F010"
        Me.grp106ZALVANO020F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.grp106ZALVANO020F010.Size = New System.Drawing.Size(421, 38)
        Me.grp106ZALVANO020F010.TabIndex = 12
        Me.grp106ZALVANO020F010.TabStop = False
        '
        'rdo107ZALVANO020F010
        '
        Me.rdo107ZALVANO020F010.Checked = True
        Me.rdo107ZALVANO020F010.Location = New System.Drawing.Point(7, 12)
        Me.rdo107ZALVANO020F010.Name = "rdo107ZALVANO020F010"
        Me.rdo107ZALVANO020F010.Size = New System.Drawing.Size(109, 20)
        Me.rdo107ZALVANO020F010.TabIndex = 0
        Me.rdo107ZALVANO020F010.TabStop = True
        Me.rdo107ZALVANO020F010.Text = "借用者部門"
        Me.rdo107ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo108ZALVANO020F010
        '
        Me.rdo108ZALVANO020F010.Location = New System.Drawing.Point(119, 12)
        Me.rdo108ZALVANO020F010.Name = "rdo108ZALVANO020F010"
        Me.rdo108ZALVANO020F010.Size = New System.Drawing.Size(73, 20)
        Me.rdo108ZALVANO020F010.TabIndex = 1
        Me.rdo108ZALVANO020F010.Text = "借用者"
        Me.rdo108ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo109ZALVANO020F010
        '
        Me.rdo109ZALVANO020F010.Location = New System.Drawing.Point(195, 12)
        Me.rdo109ZALVANO020F010.Name = "rdo109ZALVANO020F010"
        Me.rdo109ZALVANO020F010.Size = New System.Drawing.Size(89, 20)
        Me.rdo109ZALVANO020F010.TabIndex = 2
        Me.rdo109ZALVANO020F010.Text = "貸出場所"
        Me.rdo109ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo110ZALVANO020F010
        '
        Me.rdo110ZALVANO020F010.Location = New System.Drawing.Point(287, 12)
        Me.rdo110ZALVANO020F010.Name = "rdo110ZALVANO020F010"
        Me.rdo110ZALVANO020F010.Size = New System.Drawing.Size(58, 20)
        Me.rdo110ZALVANO020F010.TabIndex = 3
        Me.rdo110ZALVANO020F010.Text = "なし"
        Me.rdo110ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'tpg144ZALVANO020F010
        '
        Me.tpg144ZALVANO020F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg144ZALVANO020F010.Controls.Add(Me.lbl177ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.lbl181ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.lbl145ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.lbl154ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.btn147ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.lbl155ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.btn149ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.btn150ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.btn151ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.btn146ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.btn148ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.lbl152ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.lbl153ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.pnl169ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.grp182ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.grp178ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.pnl171ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.btn168ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.lbl157ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.lbl167ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.dgv156ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Controls.Add(Me.grp158ZALVANO020F010)
        Me.tpg144ZALVANO020F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg144ZALVANO020F010.Name = "tpg144ZALVANO020F010"
        Me.tpg144ZALVANO020F010.Size = New System.Drawing.Size(1266, 586)
        Me.tpg144ZALVANO020F010.TabIndex = 115
        Me.tpg144ZALVANO020F010.Text = "返却督促準備"
        '
        'lbl177ZALVANO020F010
        '
        Me.lbl177ZALVANO020F010.Location = New System.Drawing.Point(1113, 513)
        Me.lbl177ZALVANO020F010.Name = "lbl177ZALVANO020F010"
        Me.lbl177ZALVANO020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl177ZALVANO020F010.TabIndex = 0
        Me.lbl177ZALVANO020F010.Text = "病歴番号"
        '
        'lbl181ZALVANO020F010
        '
        Me.lbl181ZALVANO020F010.BackColor = System.Drawing.SystemColors.Control
        Me.lbl181ZALVANO020F010.Location = New System.Drawing.Point(1201, 512)
        Me.lbl181ZALVANO020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl181ZALVANO020F010.Name = "lbl181ZALVANO020F010"
        Me.lbl181ZALVANO020F010.Size = New System.Drawing.Size(43, 17)
        Me.lbl181ZALVANO020F010.TabIndex = 20
        Me.lbl181ZALVANO020F010.Text = "氏名"
        Me.lbl181ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl145ZALVANO020F010
        '
        Me.lbl145ZALVANO020F010.AutoSize = True
        Me.lbl145ZALVANO020F010.Location = New System.Drawing.Point(9, 26)
        Me.lbl145ZALVANO020F010.Name = "lbl145ZALVANO020F010"
        Me.lbl145ZALVANO020F010.Size = New System.Drawing.Size(519, 15)
        Me.lbl145ZALVANO020F010.TabIndex = 0
        Me.lbl145ZALVANO020F010.Text = "貸出目的が「再入院」で、患者が退院している（入院中でない）貸出物"
        '
        'lbl154ZALVANO020F010
        '
        Me.lbl154ZALVANO020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl154ZALVANO020F010.Location = New System.Drawing.Point(1173, 66)
        Me.lbl154ZALVANO020F010.Name = "lbl154ZALVANO020F010"
        Me.lbl154ZALVANO020F010.Size = New System.Drawing.Size(65, 21)
        Me.lbl154ZALVANO020F010.TabIndex = 9
        Me.lbl154ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn147ZALVANO020F010
        '
        Me.btn147ZALVANO020F010.Location = New System.Drawing.Point(536, 15)
        Me.btn147ZALVANO020F010.Name = "btn147ZALVANO020F010"
        Me.btn147ZALVANO020F010.Size = New System.Drawing.Size(85, 40)
        Me.btn147ZALVANO020F010.TabIndex = 1
        Me.btn147ZALVANO020F010.TabStop = False
        Me.btn147ZALVANO020F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&S)"
        Me.btn147ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl155ZALVANO020F010
        '
        Me.lbl155ZALVANO020F010.Location = New System.Drawing.Point(1237, 69)
        Me.lbl155ZALVANO020F010.Name = "lbl155ZALVANO020F010"
        Me.lbl155ZALVANO020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl155ZALVANO020F010.TabIndex = 10
        Me.lbl155ZALVANO020F010.Text = "件"
        '
        'btn149ZALVANO020F010
        '
        Me.btn149ZALVANO020F010.Location = New System.Drawing.Point(236, 66)
        Me.btn149ZALVANO020F010.Name = "btn149ZALVANO020F010"
        Me.btn149ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn149ZALVANO020F010.TabIndex = 3
        Me.btn149ZALVANO020F010.TabStop = False
        Me.btn149ZALVANO020F010.Text = "並べ替え"
        Me.btn149ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn150ZALVANO020F010
        '
        Me.btn150ZALVANO020F010.Location = New System.Drawing.Point(351, 66)
        Me.btn150ZALVANO020F010.Name = "btn150ZALVANO020F010"
        Me.btn150ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn150ZALVANO020F010.TabIndex = 4
        Me.btn150ZALVANO020F010.TabStop = False
        Me.btn150ZALVANO020F010.Text = "選択外クリア"
        Me.btn150ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn151ZALVANO020F010
        '
        Me.btn151ZALVANO020F010.Location = New System.Drawing.Point(466, 66)
        Me.btn151ZALVANO020F010.Name = "btn151ZALVANO020F010"
        Me.btn151ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn151ZALVANO020F010.TabIndex = 5
        Me.btn151ZALVANO020F010.TabStop = False
        Me.btn151ZALVANO020F010.Text = "全クリア"
        Me.btn151ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn146ZALVANO020F010
        '
        Me.btn146ZALVANO020F010.Location = New System.Drawing.Point(6, 66)
        Me.btn146ZALVANO020F010.Name = "btn146ZALVANO020F010"
        Me.btn146ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn146ZALVANO020F010.TabIndex = 1
        Me.btn146ZALVANO020F010.TabStop = False
        Me.btn146ZALVANO020F010.Text = "全選択"
        Me.btn146ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn148ZALVANO020F010
        '
        Me.btn148ZALVANO020F010.Location = New System.Drawing.Point(121, 66)
        Me.btn148ZALVANO020F010.Name = "btn148ZALVANO020F010"
        Me.btn148ZALVANO020F010.Size = New System.Drawing.Size(114, 23)
        Me.btn148ZALVANO020F010.TabIndex = 2
        Me.btn148ZALVANO020F010.TabStop = False
        Me.btn148ZALVANO020F010.Text = "全解除"
        Me.btn148ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl152ZALVANO020F010
        '
        Me.lbl152ZALVANO020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl152ZALVANO020F010.Location = New System.Drawing.Point(1094, 66)
        Me.lbl152ZALVANO020F010.Name = "lbl152ZALVANO020F010"
        Me.lbl152ZALVANO020F010.Size = New System.Drawing.Size(65, 21)
        Me.lbl152ZALVANO020F010.TabIndex = 7
        Me.lbl152ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl153ZALVANO020F010
        '
        Me.lbl153ZALVANO020F010.Location = New System.Drawing.Point(1158, 70)
        Me.lbl153ZALVANO020F010.Name = "lbl153ZALVANO020F010"
        Me.lbl153ZALVANO020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl153ZALVANO020F010.TabIndex = 8
        Me.lbl153ZALVANO020F010.Text = "/"
        '
        'pnl169ZALVANO020F010
        '
        Me.pnl169ZALVANO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl169ZALVANO020F010.Controls.Add(Me.lbl170ZALVANO020F010)
        Me.pnl169ZALVANO020F010.Location = New System.Drawing.Point(945, 510)
        Me.pnl169ZALVANO020F010.Name = "pnl169ZALVANO020F010"
        Me.pnl169ZALVANO020F010.Size = New System.Drawing.Size(162, 22)
        Me.pnl169ZALVANO020F010.TabIndex = 16
        '
        'lbl170ZALVANO020F010
        '
        Me.lbl170ZALVANO020F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl170ZALVANO020F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl170ZALVANO020F010.Name = "lbl170ZALVANO020F010"
        Me.lbl170ZALVANO020F010.Size = New System.Drawing.Size(158, 18)
        Me.lbl170ZALVANO020F010.TabIndex = 0
        Me.lbl170ZALVANO020F010.Text = "返却督促準備一覧"
        Me.lbl170ZALVANO020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp182ZALVANO020F010
        '
        Me.grp182ZALVANO020F010.Controls.Add(Me.rdo183ZALVANO020F010)
        Me.grp182ZALVANO020F010.Controls.Add(Me.rdo184ZALVANO020F010)
        Me.grp182ZALVANO020F010.Location = New System.Drawing.Point(1186, 522)
        Me.grp182ZALVANO020F010.Name = "grp182ZALVANO020F010"
        Me.grp182ZALVANO020F010.Size = New System.Drawing.Size(71, 60)
        Me.grp182ZALVANO020F010.TabIndex = 21
        Me.grp182ZALVANO020F010.TabStop = False
        '
        'rdo183ZALVANO020F010
        '
        Me.rdo183ZALVANO020F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo183ZALVANO020F010.Name = "rdo183ZALVANO020F010"
        Me.rdo183ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo183ZALVANO020F010.TabIndex = 0
        Me.rdo183ZALVANO020F010.Text = "有り"
        Me.rdo183ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo184ZALVANO020F010
        '
        Me.rdo184ZALVANO020F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo184ZALVANO020F010.Name = "rdo184ZALVANO020F010"
        Me.rdo184ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo184ZALVANO020F010.TabIndex = 1
        Me.rdo184ZALVANO020F010.Text = "無し"
        Me.rdo184ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'grp178ZALVANO020F010
        '
        Me.grp178ZALVANO020F010.Controls.Add(Me.rdo179ZALVANO020F010)
        Me.grp178ZALVANO020F010.Controls.Add(Me.rdo180ZALVANO020F010)
        Me.grp178ZALVANO020F010.Location = New System.Drawing.Point(1113, 522)
        Me.grp178ZALVANO020F010.Name = "grp178ZALVANO020F010"
        Me.grp178ZALVANO020F010.Size = New System.Drawing.Size(71, 60)
        Me.grp178ZALVANO020F010.TabIndex = 19
        Me.grp178ZALVANO020F010.TabStop = False
        '
        'rdo179ZALVANO020F010
        '
        Me.rdo179ZALVANO020F010.Location = New System.Drawing.Point(6, 13)
        Me.rdo179ZALVANO020F010.Name = "rdo179ZALVANO020F010"
        Me.rdo179ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo179ZALVANO020F010.TabIndex = 0
        Me.rdo179ZALVANO020F010.Text = "有り"
        Me.rdo179ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo180ZALVANO020F010
        '
        Me.rdo180ZALVANO020F010.Location = New System.Drawing.Point(6, 37)
        Me.rdo180ZALVANO020F010.Name = "rdo180ZALVANO020F010"
        Me.rdo180ZALVANO020F010.Size = New System.Drawing.Size(61, 20)
        Me.rdo180ZALVANO020F010.TabIndex = 1
        Me.rdo180ZALVANO020F010.Text = "無し"
        Me.rdo180ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'pnl171ZALVANO020F010
        '
        Me.pnl171ZALVANO020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl171ZALVANO020F010.Controls.Add(Me.btn174ZALVANO020F010)
        Me.pnl171ZALVANO020F010.Controls.Add(Me.rdo172ZALVANO020F010)
        Me.pnl171ZALVANO020F010.Controls.Add(Me.btn175ZALVANO020F010)
        Me.pnl171ZALVANO020F010.Controls.Add(Me.rdo173ZALVANO020F010)
        Me.pnl171ZALVANO020F010.Controls.Add(Me.btn176ZALVANO020F010)
        Me.pnl171ZALVANO020F010.Location = New System.Drawing.Point(945, 532)
        Me.pnl171ZALVANO020F010.Name = "pnl171ZALVANO020F010"
        Me.pnl171ZALVANO020F010.Size = New System.Drawing.Size(162, 50)
        Me.pnl171ZALVANO020F010.TabIndex = 17
        '
        'btn174ZALVANO020F010
        '
        Me.btn174ZALVANO020F010.Location = New System.Drawing.Point(81, 12)
        Me.btn174ZALVANO020F010.Name = "btn174ZALVANO020F010"
        Me.btn174ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn174ZALVANO020F010.TabIndex = 2
        Me.btn174ZALVANO020F010.TabStop = False
        Me.btn174ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo172ZALVANO020F010
        '
        Me.rdo172ZALVANO020F010.Location = New System.Drawing.Point(5, 4)
        Me.rdo172ZALVANO020F010.Name = "rdo172ZALVANO020F010"
        Me.rdo172ZALVANO020F010.Size = New System.Drawing.Size(70, 20)
        Me.rdo172ZALVANO020F010.TabIndex = 0
        Me.rdo172ZALVANO020F010.Text = "ﾚﾎﾟｰﾄ"
        Me.rdo172ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn175ZALVANO020F010
        '
        Me.btn175ZALVANO020F010.Location = New System.Drawing.Point(106, 12)
        Me.btn175ZALVANO020F010.Name = "btn175ZALVANO020F010"
        Me.btn175ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn175ZALVANO020F010.TabIndex = 3
        Me.btn175ZALVANO020F010.TabStop = False
        Me.btn175ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo173ZALVANO020F010
        '
        Me.rdo173ZALVANO020F010.Location = New System.Drawing.Point(5, 26)
        Me.rdo173ZALVANO020F010.Name = "rdo173ZALVANO020F010"
        Me.rdo173ZALVANO020F010.Size = New System.Drawing.Size(70, 20)
        Me.rdo173ZALVANO020F010.TabIndex = 1
        Me.rdo173ZALVANO020F010.Text = "Excel"
        Me.rdo173ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn176ZALVANO020F010
        '
        Me.btn176ZALVANO020F010.Location = New System.Drawing.Point(131, 12)
        Me.btn176ZALVANO020F010.Name = "btn176ZALVANO020F010"
        Me.btn176ZALVANO020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn176ZALVANO020F010.TabIndex = 4
        Me.btn176ZALVANO020F010.TabStop = False
        Me.btn176ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'btn168ZALVANO020F010
        '
        Me.btn168ZALVANO020F010.Location = New System.Drawing.Point(751, 526)
        Me.btn168ZALVANO020F010.Name = "btn168ZALVANO020F010"
        Me.btn168ZALVANO020F010.Size = New System.Drawing.Size(85, 40)
        Me.btn168ZALVANO020F010.TabIndex = 15
        Me.btn168ZALVANO020F010.TabStop = False
        Me.btn168ZALVANO020F010.Text = "更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn168ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'lbl157ZALVANO020F010
        '
        Me.lbl157ZALVANO020F010.Location = New System.Drawing.Point(394, 539)
        Me.lbl157ZALVANO020F010.Name = "lbl157ZALVANO020F010"
        Me.lbl157ZALVANO020F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl157ZALVANO020F010.TabIndex = 0
        Me.lbl157ZALVANO020F010.Text = "返却予定日に"
        '
        'lbl167ZALVANO020F010
        '
        Me.lbl167ZALVANO020F010.Location = New System.Drawing.Point(690, 539)
        Me.lbl167ZALVANO020F010.Name = "lbl167ZALVANO020F010"
        Me.lbl167ZALVANO020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl167ZALVANO020F010.TabIndex = 0
        Me.lbl167ZALVANO020F010.Text = "を設定"
        '
        'dgv156ZALVANO020F010
        '
        Me.dgv156ZALVANO020F010.AllowUserToAddRows = False
        Me.dgv156ZALVANO020F010.AllowUserToDeleteRows = False
        Me.dgv156ZALVANO020F010.AllowUserToResizeRows = False
        Me.dgv156ZALVANO020F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv156ZALVANO020F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01156ZALVANO020F010, Me.c02156ZALVANO020F010, Me.c03156ZALVANO020F010, Me.c04156ZALVANO020F010, Me.c05156ZALVANO020F010, Me.c06156ZALVANO020F010, Me.c07156ZALVANO020F010, Me.c08156ZALVANO020F010, Me.c09156ZALVANO020F010, Me.c10156ZALVANO020F010, Me.c11156ZALVANO020F010, Me.c12156ZALVANO020F010, Me.c13156ZALVANO020F010, Me.c14156ZALVANO020F010, Me.c15156ZALVANO020F010})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv156ZALVANO020F010.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgv156ZALVANO020F010.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv156ZALVANO020F010.EnableHeadersVisualStyles = False
        Me.dgv156ZALVANO020F010.Location = New System.Drawing.Point(5, 89)
        Me.dgv156ZALVANO020F010.MultiSelect = False
        Me.dgv156ZALVANO020F010.Name = "dgv156ZALVANO020F010"
        Me.dgv156ZALVANO020F010.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv156ZALVANO020F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgv156ZALVANO020F010.RowHeadersVisible = False
        Me.dgv156ZALVANO020F010.RowTemplate.Height = 23
        Me.dgv156ZALVANO020F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv156ZALVANO020F010.Size = New System.Drawing.Size(1255, 416)
        Me.dgv156ZALVANO020F010.TabIndex = 11
        '
        'c01156ZALVANO020F010
        '
        Me.c01156ZALVANO020F010.DataPropertyName = "SELECTED"
        Me.c01156ZALVANO020F010.FalseValue = "0"
        Me.c01156ZALVANO020F010.Frozen = True
        Me.c01156ZALVANO020F010.HeaderText = ""
        Me.c01156ZALVANO020F010.IndeterminateValue = "0"
        Me.c01156ZALVANO020F010.Name = "c01156ZALVANO020F010"
        Me.c01156ZALVANO020F010.ReadOnly = True
        Me.c01156ZALVANO020F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c01156ZALVANO020F010.TrueValue = "1"
        Me.c01156ZALVANO020F010.Width = 25
        '
        'c02156ZALVANO020F010
        '
        Me.c02156ZALVANO020F010.DataPropertyName = "PATIENT_NO"
        Me.c02156ZALVANO020F010.FillWeight = 95.0!
        Me.c02156ZALVANO020F010.Frozen = True
        Me.c02156ZALVANO020F010.HeaderText = "患者番号"
        Me.c02156ZALVANO020F010.Name = "c02156ZALVANO020F010"
        Me.c02156ZALVANO020F010.ReadOnly = True
        Me.c02156ZALVANO020F010.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c02156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02156ZALVANO020F010.Width = 95
        '
        'c03156ZALVANO020F010
        '
        Me.c03156ZALVANO020F010.DataPropertyName = "HISTORY_NO"
        Me.c03156ZALVANO020F010.FillWeight = 70.0!
        Me.c03156ZALVANO020F010.Frozen = True
        Me.c03156ZALVANO020F010.HeaderText = C_GRD_T_HISTORY_NO_1
        Me.c03156ZALVANO020F010.Name = "c03156ZALVANO020F010"
        Me.c03156ZALVANO020F010.ReadOnly = True
        Me.c03156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03156ZALVANO020F010.Width = 70
        '
        'c04156ZALVANO020F010
        '
        Me.c04156ZALVANO020F010.DataPropertyName = "BYOREKI_NO"
        Me.c04156ZALVANO020F010.FillWeight = 95.0!
        Me.c04156ZALVANO020F010.Frozen = True
        Me.c04156ZALVANO020F010.HeaderText = "病歴番号"
        Me.c04156ZALVANO020F010.Name = "c04156ZALVANO020F010"
        Me.c04156ZALVANO020F010.ReadOnly = True
        Me.c04156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04156ZALVANO020F010.Width = 95
        '
        'c05156ZALVANO020F010
        '
        Me.c05156ZALVANO020F010.DataPropertyName = "PATIENT_NM"
        Me.c05156ZALVANO020F010.FillWeight = 150.0!
        Me.c05156ZALVANO020F010.Frozen = True
        Me.c05156ZALVANO020F010.HeaderText = "氏名"
        Me.c05156ZALVANO020F010.Name = "c05156ZALVANO020F010"
        Me.c05156ZALVANO020F010.ReadOnly = True
        Me.c05156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05156ZALVANO020F010.Width = 150
        '
        'c06156ZALVANO020F010
        '
        Me.c06156ZALVANO020F010.DataPropertyName = "DEPT_RNM"
        Me.c06156ZALVANO020F010.FillWeight = 65.0!
        Me.c06156ZALVANO020F010.HeaderText = C_LBL_T_DEPT_1
        Me.c06156ZALVANO020F010.Name = "c06156ZALVANO020F010"
        Me.c06156ZALVANO020F010.ReadOnly = True
        Me.c06156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06156ZALVANO020F010.Width = 65
        '
        'c07156ZALVANO020F010
        '
        Me.c07156ZALVANO020F010.DataPropertyName = "LENDITEM_RNM"
        Me.c07156ZALVANO020F010.FillWeight = 65.0!
        Me.c07156ZALVANO020F010.HeaderText = "貸出物"
        Me.c07156ZALVANO020F010.Name = "c07156ZALVANO020F010"
        Me.c07156ZALVANO020F010.ReadOnly = True
        Me.c07156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07156ZALVANO020F010.Width = 65
        '
        'c08156ZALVANO020F010
        '
        Me.c08156ZALVANO020F010.DataPropertyName = "LENDAIM_RNM"
        Me.c08156ZALVANO020F010.FillWeight = 65.0!
        Me.c08156ZALVANO020F010.HeaderText = "目的"
        Me.c08156ZALVANO020F010.Name = "c08156ZALVANO020F010"
        Me.c08156ZALVANO020F010.ReadOnly = True
        Me.c08156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08156ZALVANO020F010.Width = 65
        '
        'c09156ZALVANO020F010
        '
        Me.c09156ZALVANO020F010.DataPropertyName = "ISSUE_DT"
        Me.c09156ZALVANO020F010.FillWeight = 95.0!
        Me.c09156ZALVANO020F010.HeaderText = "貸出日"
        Me.c09156ZALVANO020F010.Name = "c09156ZALVANO020F010"
        Me.c09156ZALVANO020F010.ReadOnly = True
        Me.c09156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09156ZALVANO020F010.Width = 95
        '
        'c10156ZALVANO020F010
        '
        Me.c10156ZALVANO020F010.DataPropertyName = "BORROWERDIV_RNM"
        Me.c10156ZALVANO020F010.FillWeight = 65.0!
        Me.c10156ZALVANO020F010.HeaderText = "借部門"
        Me.c10156ZALVANO020F010.Name = "c10156ZALVANO020F010"
        Me.c10156ZALVANO020F010.ReadOnly = True
        Me.c10156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10156ZALVANO020F010.Width = 65
        '
        'c11156ZALVANO020F010
        '
        Me.c11156ZALVANO020F010.DataPropertyName = "BORROWER_NM"
        Me.c11156ZALVANO020F010.FillWeight = 150.0!
        Me.c11156ZALVANO020F010.HeaderText = "借用者"
        Me.c11156ZALVANO020F010.Name = "c11156ZALVANO020F010"
        Me.c11156ZALVANO020F010.ReadOnly = True
        Me.c11156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11156ZALVANO020F010.Width = 150
        '
        'c12156ZALVANO020F010
        '
        Me.c12156ZALVANO020F010.DataPropertyName = "EXPECTBACK_DT"
        Me.c12156ZALVANO020F010.FillWeight = 95.0!
        Me.c12156ZALVANO020F010.HeaderText = "返却予定日"
        Me.c12156ZALVANO020F010.Name = "c12156ZALVANO020F010"
        Me.c12156ZALVANO020F010.ReadOnly = True
        Me.c12156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12156ZALVANO020F010.Width = 95
        '
        'c13156ZALVANO020F010
        '
        Me.c13156ZALVANO020F010.DataPropertyName = "LASTLEFTHSP_DT"
        Me.c13156ZALVANO020F010.FillWeight = 95.0!
        Me.c13156ZALVANO020F010.HeaderText = "最終退院日"
        Me.c13156ZALVANO020F010.Name = "c13156ZALVANO020F010"
        Me.c13156ZALVANO020F010.ReadOnly = True
        Me.c13156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13156ZALVANO020F010.Width = 95
        '
        'c14156ZALVANO020F010
        '
        Me.c14156ZALVANO020F010.DataPropertyName = "MNGSTATUS1_RNM"
        Me.c14156ZALVANO020F010.FillWeight = 65.0!
        Me.c14156ZALVANO020F010.HeaderText = "管理"
        Me.c14156ZALVANO020F010.Name = "c14156ZALVANO020F010"
        Me.c14156ZALVANO020F010.ReadOnly = True
        Me.c14156ZALVANO020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14156ZALVANO020F010.Width = 65
        '
        'c15156ZALVANO020F010
        '
        Me.c15156ZALVANO020F010.HeaderText = ""
        Me.c15156ZALVANO020F010.ImageIdx = TELREMEX.clsBmp.Enum_BmpType.Delete
        Me.c15156ZALVANO020F010.Name = "c15156ZALVANO020F010"
        Me.c15156ZALVANO020F010.ReadOnly = True
        Me.c15156ZALVANO020F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c15156ZALVANO020F010.Width = 24
        '
        'grp158ZALVANO020F010
        '
        Me.grp158ZALVANO020F010.Controls.Add(Me.rdo159ZALVANO020F010)
        Me.grp158ZALVANO020F010.Controls.Add(Me.rdo162ZALVANO020F010)
        Me.grp158ZALVANO020F010.Controls.Add(Me.rdo164ZALVANO020F010)
        Me.grp158ZALVANO020F010.Controls.Add(Me.nud165ZALVANO020F010)
        Me.grp158ZALVANO020F010.Controls.Add(Me.lbl166ZALVANO020F010)
        Me.grp158ZALVANO020F010.Controls.Add(Me.dte163ZALVANO020F010)
        Me.grp158ZALVANO020F010.Controls.Add(Me.nud160ZALVANO020F010)
        Me.grp158ZALVANO020F010.Controls.Add(Me.lbl161ZALVANO020F010)
        Me.grp158ZALVANO020F010.Location = New System.Drawing.Point(499, 501)
        Me.grp158ZALVANO020F010.Name = "grp158ZALVANO020F010"
        Me.grp158ZALVANO020F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.grp158ZALVANO020F010.Size = New System.Drawing.Size(190, 83)
        Me.grp158ZALVANO020F010.TabIndex = 13
        Me.grp158ZALVANO020F010.TabStop = False
        '
        'rdo159ZALVANO020F010
        '
        Me.rdo159ZALVANO020F010.BackColorLinkControls = New String() {}
        Me.rdo159ZALVANO020F010.Checked = True
        Me.rdo159ZALVANO020F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo159ZALVANO020F010.LinkControls = New String() {"nud160ZALVANO020F010"}
        Me.rdo159ZALVANO020F010.Location = New System.Drawing.Point(6, 11)
        Me.rdo159ZALVANO020F010.Name = "rdo159ZALVANO020F010"
        Me.rdo159ZALVANO020F010.Size = New System.Drawing.Size(106, 19)
        Me.rdo159ZALVANO020F010.TabIndex = 0
        Me.rdo159ZALVANO020F010.TabStop = True
        Me.rdo159ZALVANO020F010.Text = "最終退院日 +"
        Me.rdo159ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo162ZALVANO020F010
        '
        Me.rdo162ZALVANO020F010.BackColorLinkControls = New String() {}
        Me.rdo162ZALVANO020F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo162ZALVANO020F010.LinkControls = New String() {"dte163ZALVANO020F010"}
        Me.rdo162ZALVANO020F010.Location = New System.Drawing.Point(6, 35)
        Me.rdo162ZALVANO020F010.Name = "rdo162ZALVANO020F010"
        Me.rdo162ZALVANO020F010.Size = New System.Drawing.Size(14, 19)
        Me.rdo162ZALVANO020F010.TabIndex = 3
        Me.rdo162ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'rdo164ZALVANO020F010
        '
        Me.rdo164ZALVANO020F010.BackColorLinkControls = New String() {}
        Me.rdo164ZALVANO020F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo164ZALVANO020F010.LinkControls = New String() {"nud165ZALVANO020F010"}
        Me.rdo164ZALVANO020F010.Location = New System.Drawing.Point(6, 59)
        Me.rdo164ZALVANO020F010.Name = "rdo164ZALVANO020F010"
        Me.rdo164ZALVANO020F010.Size = New System.Drawing.Size(85, 19)
        Me.rdo164ZALVANO020F010.TabIndex = 5
        Me.rdo164ZALVANO020F010.Text = "貸出日     +"
        Me.rdo164ZALVANO020F010.UseVisualStyleBackColor = True
        '
        'nud165ZALVANO020F010
        '
        Me.nud165ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud165ZALVANO020F010.Location = New System.Drawing.Point(112, 57)
        Me.nud165ZALVANO020F010.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud165ZALVANO020F010.Name = "nud165ZALVANO020F010"
        Me.nud165ZALVANO020F010.Size = New System.Drawing.Size(50, 22)
        Me.nud165ZALVANO020F010.TabIndex = 6
        Me.nud165ZALVANO020F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud165ZALVANO020F010.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl166ZALVANO020F010
        '
        Me.lbl166ZALVANO020F010.Location = New System.Drawing.Point(164, 60)
        Me.lbl166ZALVANO020F010.Name = "lbl166ZALVANO020F010"
        Me.lbl166ZALVANO020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl166ZALVANO020F010.TabIndex = 7
        Me.lbl166ZALVANO020F010.Text = "日"
        '
        'dte163ZALVANO020F010
        '
        Me.dte163ZALVANO020F010.AutoSize = True
        Me.dte163ZALVANO020F010.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte163ZALVANO020F010.DateValue = New Date(CType(0, Long))
        Me.dte163ZALVANO020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte163ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte163ZALVANO020F010.Location = New System.Drawing.Point(24, 33)
        Me.dte163ZALVANO020F010.Margin = New System.Windows.Forms.Padding(0)
        Me.dte163ZALVANO020F010.Name = "dte163ZALVANO020F010"
        Me.dte163ZALVANO020F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte163ZALVANO020F010.Size = New System.Drawing.Size(115, 25)
        Me.dte163ZALVANO020F010.TabIndex = 4
        '
        'nud160ZALVANO020F010
        '
        Me.nud160ZALVANO020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud160ZALVANO020F010.Location = New System.Drawing.Point(112, 11)
        Me.nud160ZALVANO020F010.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud160ZALVANO020F010.Name = "nud160ZALVANO020F010"
        Me.nud160ZALVANO020F010.Size = New System.Drawing.Size(50, 22)
        Me.nud160ZALVANO020F010.TabIndex = 1
        Me.nud160ZALVANO020F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud160ZALVANO020F010.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl161ZALVANO020F010
        '
        Me.lbl161ZALVANO020F010.Location = New System.Drawing.Point(164, 14)
        Me.lbl161ZALVANO020F010.Name = "lbl161ZALVANO020F010"
        Me.lbl161ZALVANO020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl161ZALVANO020F010.TabIndex = 2
        Me.lbl161ZALVANO020F010.Text = "日"
        '
        'ZALVANO020F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1274, 696)
        Me.Controls.Add(Me.tab001ZALVANO020F010)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "ZALVANO020F010"
        Me.Text = "督促"
        Me.Title = "督 促"
        Me.Controls.SetChildIndex(Me.tab001ZALVANO020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001ZALVANO000F010, 0)
        Me.pnl001ZALVANO000F010.ResumeLayout(False)
        Me.pnl001ZALVANO000F010.PerformLayout()
        Me.tab001ZALVANO020F010.ResumeLayout(False)
        Me.tpg002ZALVANO020F010.ResumeLayout(False)
        Me.pnl063ZALVANO020F010.ResumeLayout(False)
        Me.pnl058ZALVANO020F010.ResumeLayout(False)
        Me.pnl054ZALVANO020F010.ResumeLayout(False)
        Me.pnl060ZALVANO020F010.ResumeLayout(False)
        Me.grp080ZALVANO020F010.ResumeLayout(False)
        Me.grp076ZALVANO020F010.ResumeLayout(False)
        Me.grp072ZALVANO020F010.ResumeLayout(False)
        Me.pnl065ZALVANO020F010.ResumeLayout(False)
        Me.pnl056ZALVANO020F010.ResumeLayout(False)
        CType(Me.dgv053ZALVANO020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp004ZALVANO020F010.ResumeLayout(False)
        CType(Me.nud014ZALVANO020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp005ZALVANO020F010.ResumeLayout(False)
        Me.grp030ZALVANO020F010.ResumeLayout(False)
        Me.tpg083ZALVANO020F010.ResumeLayout(False)
        Me.pnl124ZALVANO020F010.ResumeLayout(False)
        Me.grp141ZALVANO020F010.ResumeLayout(False)
        Me.grp137ZALVANO020F010.ResumeLayout(False)
        Me.grp133ZALVANO020F010.ResumeLayout(False)
        Me.pnl126ZALVANO020F010.ResumeLayout(False)
        CType(Me.dgv120ZALVANO020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp099ZALVANO020F010.ResumeLayout(False)
        Me.grp099ZALVANO020F010.PerformLayout()
        Me.grp090ZALVANO020F010.ResumeLayout(False)
        CType(Me.nud092ZALVANO020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp106ZALVANO020F010.ResumeLayout(False)
        Me.tpg144ZALVANO020F010.ResumeLayout(False)
        Me.tpg144ZALVANO020F010.PerformLayout()
        Me.pnl169ZALVANO020F010.ResumeLayout(False)
        Me.grp182ZALVANO020F010.ResumeLayout(False)
        Me.grp178ZALVANO020F010.ResumeLayout(False)
        Me.pnl171ZALVANO020F010.ResumeLayout(False)
        CType(Me.dgv156ZALVANO020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp158ZALVANO020F010.ResumeLayout(False)
        Me.grp158ZALVANO020F010.PerformLayout()
        CType(Me.nud165ZALVANO020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud160ZALVANO020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
