Partial Class XMS030F010
    Inherits XMS000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn001XMS030F010 = New System.Windows.Forms.Button()
        Me.cmb002XMS030F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl003XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl004XMS030F010 = New System.Windows.Forms.Label()
        Me.txt005XMS030F010 = New TELREMEX.BT_TextBox()
        Me.chk006XMS030F010 = New TELREMEX.BT_CheckBox()
        Me.lbl007XMS030F010 = New System.Windows.Forms.Label()
        Me.tab008XMS030F010 = New System.Windows.Forms.TabControl()
        Me.tpg009XMS030F010 = New System.Windows.Forms.TabPage()
        Me.grp019XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo021XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo020XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp027XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo029XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo028XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp035XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo037XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo036XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp043XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo045XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo044XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp051XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo053XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo052XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp220XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo222XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo221XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp015XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo017XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo016XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp023XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo025XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo024XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp031XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo033XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo032XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp039XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo041XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo040XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp047XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo049XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo048XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp216XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo218XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo217XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.lbl219XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl215XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl050XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl046XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl042XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl038XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl034XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl030XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl026XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl022XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl018XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl014XMS030F010 = New System.Windows.Forms.Label()
        Me.tpg010XMS030F010 = New System.Windows.Forms.TabPage()
        Me.grp059XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo061XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo060XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp067XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo069XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo068XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp075XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo077XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo076XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp083XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo085XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo084XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp091XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo093XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo092XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp055XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo057XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo056XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp063XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo065XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo064XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp071XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo073XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo072XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp079XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo081XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo080XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp087XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo089XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo088XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.lbl090XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl086XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl082XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl078XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl074XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl070XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl066XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl062XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl058XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl054XMS030F010 = New System.Windows.Forms.Label()
        Me.tpg011XMS030F010 = New System.Windows.Forms.TabPage()
        Me.grp099XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo101XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo100XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp107XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo109XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo108XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp115XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo117XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo116XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp123XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo125XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo124XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp131XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo133XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo132XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp095XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo097XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo096XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp284XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo286XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo285XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp288XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo290XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo289XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp292XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo294XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo293XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp296XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo298XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo297XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp300XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo302XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo301XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp304XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo306XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo305XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp103XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo105XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo104XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp111XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo113XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo112XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp119XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo121XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo120XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.lbl130XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl122XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl118XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl114XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl110XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl106XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl102XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl098XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl303XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl299XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl295XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl291XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl287XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl283XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl094XMS030F010 = New System.Windows.Forms.Label()
        Me.tpg012XMS030F010 = New System.Windows.Forms.TabPage()
        Me.grp139XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo141XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo140XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp147XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo149XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo148XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp155XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo157XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo156XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp163XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo165XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo164XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp171XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo173XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo172XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp135XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo137XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo136XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp143XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo145XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo144XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp151XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo153XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo152XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp159XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo161XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo160XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp167XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo169XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo168XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.lbl170XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl166XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl162XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl158XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl154XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl150XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl146XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl142XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl138XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl134XMS030F010 = New System.Windows.Forms.Label()
        Me.tpg013XMS030F010 = New System.Windows.Forms.TabPage()
        Me.grp179XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo181XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo180XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp187XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo189XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo188XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp195XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo197XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo196XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp203XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo205XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo204XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp211XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo213XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo212XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp175XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo177XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo176XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp183XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo185XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo184XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp191XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo193XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo192XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp199XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo201XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo200XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp207XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo209XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo208XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.lbl210XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl206XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl202XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl198XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl194XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl190XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl186XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl182XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl178XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl174XMS030F010 = New System.Windows.Forms.Label()
        Me.tpg223XMS030F010 = New System.Windows.Forms.TabPage()
        Me.grp229XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo231XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo230XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp237XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo239XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo238XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp245XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo247XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo246XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp253XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo255XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo254XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp261XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo263XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo262XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp225XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo227XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo226XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp233XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo235XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo234XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp241XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo243XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo242XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp249XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo251XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo250XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.grp257XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo259XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo258XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.lbl260XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl256XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl252XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl248XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl244XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl240XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl236XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl232XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl228XMS030F010 = New System.Windows.Forms.Label()
        Me.lbl224XMS030F010 = New System.Windows.Forms.Label()
        Me.tpg264XMS030F010 = New System.Windows.Forms.TabPage()
        Me.grp280XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo282XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo281XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.lbl279XMS030F010 = New System.Windows.Forms.Label()
        Me.grp276XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo278XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo277XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.lbl275XMS030F010 = New System.Windows.Forms.Label()
        Me.grp272XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo274XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo273XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.lbl271XMS030F010 = New System.Windows.Forms.Label()
        Me.grp266XMS030F010 = New System.Windows.Forms.GroupBox()
        Me.rdo270XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo269XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo268XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.rdo267XMS030F010 = New System.Windows.Forms.RadioButton()
        Me.lbl265XMS030F010 = New System.Windows.Forms.Label()
        Me.dgv214XMS030F010 = New System.Windows.Forms.DataGridView()
        Me.c01214XMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02214XMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10214XMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11214XMS030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001XMS000F010.SuspendLayout()
        CType(Me.pct003XMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab008XMS030F010.SuspendLayout()
        Me.tpg009XMS030F010.SuspendLayout()
        Me.grp019XMS030F010.SuspendLayout()
        Me.grp027XMS030F010.SuspendLayout()
        Me.grp035XMS030F010.SuspendLayout()
        Me.grp043XMS030F010.SuspendLayout()
        Me.grp051XMS030F010.SuspendLayout()
        Me.grp220XMS030F010.SuspendLayout()
        Me.grp015XMS030F010.SuspendLayout()
        Me.grp023XMS030F010.SuspendLayout()
        Me.grp031XMS030F010.SuspendLayout()
        Me.grp039XMS030F010.SuspendLayout()
        Me.grp047XMS030F010.SuspendLayout()
        Me.grp216XMS030F010.SuspendLayout()
        Me.tpg010XMS030F010.SuspendLayout()
        Me.grp059XMS030F010.SuspendLayout()
        Me.grp067XMS030F010.SuspendLayout()
        Me.grp075XMS030F010.SuspendLayout()
        Me.grp083XMS030F010.SuspendLayout()
        Me.grp091XMS030F010.SuspendLayout()
        Me.grp055XMS030F010.SuspendLayout()
        Me.grp063XMS030F010.SuspendLayout()
        Me.grp071XMS030F010.SuspendLayout()
        Me.grp079XMS030F010.SuspendLayout()
        Me.grp087XMS030F010.SuspendLayout()
        Me.tpg011XMS030F010.SuspendLayout()
        Me.grp099XMS030F010.SuspendLayout()
        Me.grp107XMS030F010.SuspendLayout()
        Me.grp115XMS030F010.SuspendLayout()
        Me.grp123XMS030F010.SuspendLayout()
        Me.grp131XMS030F010.SuspendLayout()
        Me.grp095XMS030F010.SuspendLayout()
        Me.grp284XMS030F010.SuspendLayout()
        Me.grp288XMS030F010.SuspendLayout()
        Me.grp292XMS030F010.SuspendLayout()
        Me.grp296XMS030F010.SuspendLayout()
        Me.grp300XMS030F010.SuspendLayout()
        Me.grp304XMS030F010.SuspendLayout()
        Me.grp103XMS030F010.SuspendLayout()
        Me.grp111XMS030F010.SuspendLayout()
        Me.grp119XMS030F010.SuspendLayout()
        Me.tpg012XMS030F010.SuspendLayout()
        Me.grp139XMS030F010.SuspendLayout()
        Me.grp147XMS030F010.SuspendLayout()
        Me.grp155XMS030F010.SuspendLayout()
        Me.grp163XMS030F010.SuspendLayout()
        Me.grp171XMS030F010.SuspendLayout()
        Me.grp135XMS030F010.SuspendLayout()
        Me.grp143XMS030F010.SuspendLayout()
        Me.grp151XMS030F010.SuspendLayout()
        Me.grp159XMS030F010.SuspendLayout()
        Me.grp167XMS030F010.SuspendLayout()
        Me.tpg013XMS030F010.SuspendLayout()
        Me.grp179XMS030F010.SuspendLayout()
        Me.grp187XMS030F010.SuspendLayout()
        Me.grp195XMS030F010.SuspendLayout()
        Me.grp203XMS030F010.SuspendLayout()
        Me.grp211XMS030F010.SuspendLayout()
        Me.grp175XMS030F010.SuspendLayout()
        Me.grp183XMS030F010.SuspendLayout()
        Me.grp191XMS030F010.SuspendLayout()
        Me.grp199XMS030F010.SuspendLayout()
        Me.grp207XMS030F010.SuspendLayout()
        Me.tpg223XMS030F010.SuspendLayout()
        Me.grp229XMS030F010.SuspendLayout()
        Me.grp237XMS030F010.SuspendLayout()
        Me.grp245XMS030F010.SuspendLayout()
        Me.grp253XMS030F010.SuspendLayout()
        Me.grp261XMS030F010.SuspendLayout()
        Me.grp225XMS030F010.SuspendLayout()
        Me.grp233XMS030F010.SuspendLayout()
        Me.grp241XMS030F010.SuspendLayout()
        Me.grp249XMS030F010.SuspendLayout()
        Me.grp257XMS030F010.SuspendLayout()
        Me.tpg264XMS030F010.SuspendLayout()
        Me.grp280XMS030F010.SuspendLayout()
        Me.grp276XMS030F010.SuspendLayout()
        Me.grp272XMS030F010.SuspendLayout()
        Me.grp266XMS030F010.SuspendLayout()
        CType(Me.dgv214XMS030F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.Location = New System.Drawing.Point(349, 8)
        Me.btn004XMS000F010.Visible = True
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.Location = New System.Drawing.Point(713, 8)
        Me.btn008XMS000F010.Margin = New System.Windows.Forms.Padding(3, 8, 8, 3)
        '
        'btn007XMS000F010
        '
        Me.btn007XMS000F010.Location = New System.Drawing.Point(622, 8)
        '
        'btn006XMS000F010
        '
        Me.btn006XMS000F010.Location = New System.Drawing.Point(531, 8)
        '
        'btn005XMS000F010
        '
        Me.btn005XMS000F010.Location = New System.Drawing.Point(440, 8)
        Me.btn005XMS000F010.Visible = True
        '
        'lbl002XMS000F010
        '
        Me.lbl002XMS000F010.Text = "使 用 者"
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.Size = New System.Drawing.Size(806, 55)
        '
        'btn001XMS030F010
        '
        Me.btn001XMS030F010.ForeColor = System.Drawing.Color.Blue
        Me.btn001XMS030F010.Location = New System.Drawing.Point(51, 70)
        Me.btn001XMS030F010.Name = "btn001XMS030F010"
        Me.btn001XMS030F010.Size = New System.Drawing.Size(86, 23)
        Me.btn001XMS030F010.TabIndex = 3
        Me.btn001XMS030F010.TabStop = False
        Me.btn001XMS030F010.Text = "使用者"
        Me.btn001XMS030F010.UseVisualStyleBackColor = True
        '
        'cmb002XMS030F010
        '
        Me.cmb002XMS030F010.ColWidths = New String() {"8", "40"}
        Me.cmb002XMS030F010.DisplayMemberEx = ""
        Me.cmb002XMS030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb002XMS030F010.DropDownWidth = 409
        Me.cmb002XMS030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb002XMS030F010.LinkControl = "lbl003XMS030F010"
        Me.cmb002XMS030F010.Location = New System.Drawing.Point(194, 70)
        Me.cmb002XMS030F010.MaxLength = 8
        Me.cmb002XMS030F010.Name = "cmb002XMS030F010"
        Me.cmb002XMS030F010.Size = New System.Drawing.Size(90, 23)
        Me.cmb002XMS030F010.StaffCombo = True
        Me.cmb002XMS030F010.TabIndex = 1
        '
        'lbl003XMS030F010
        '
        Me.lbl003XMS030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003XMS030F010.Location = New System.Drawing.Point(290, 70)
        Me.lbl003XMS030F010.Name = "lbl003XMS030F010"
        Me.lbl003XMS030F010.Size = New System.Drawing.Size(331, 23)
        Me.lbl003XMS030F010.TabIndex = 2
        Me.lbl003XMS030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004XMS030F010
        '
        Me.lbl004XMS030F010.AutoSize = True
        Me.lbl004XMS030F010.Location = New System.Drawing.Point(51, 103)
        Me.lbl004XMS030F010.Name = "lbl004XMS030F010"
        Me.lbl004XMS030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl004XMS030F010.TabIndex = 5
        Me.lbl004XMS030F010.Text = "パスワード"
        '
        'txt005XMS030F010
        '
        Me.txt005XMS030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt005XMS030F010.Location = New System.Drawing.Point(194, 100)
        Me.txt005XMS030F010.MaxLength = 20
        Me.txt005XMS030F010.Name = "txt005XMS030F010"
        Me.txt005XMS030F010.Size = New System.Drawing.Size(171, 22)
        Me.txt005XMS030F010.TabIndex = 4
        '
        'chk006XMS030F010
        '
        Me.chk006XMS030F010.LinkControls = New String() {"txt005XMS030F010"}
        Me.chk006XMS030F010.Location = New System.Drawing.Point(369, 103)
        Me.chk006XMS030F010.Name = "chk006XMS030F010"
        Me.chk006XMS030F010.Size = New System.Drawing.Size(202, 19)
        Me.chk006XMS030F010.TabIndex = 5
        Me.chk006XMS030F010.Text = "更新する場合はチェック"
        Me.chk006XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl007XMS030F010
        '
        Me.lbl007XMS030F010.AutoSize = True
        Me.lbl007XMS030F010.Location = New System.Drawing.Point(641, 78)
        Me.lbl007XMS030F010.Name = "lbl007XMS030F010"
        Me.lbl007XMS030F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl007XMS030F010.TabIndex = 7
        Me.lbl007XMS030F010.Text = "使用可能フラグ"
        Me.lbl007XMS030F010.Visible = False
        '
        'tab008XMS030F010
        '
        Me.tab008XMS030F010.Controls.Add(Me.tpg009XMS030F010)
        Me.tab008XMS030F010.Controls.Add(Me.tpg010XMS030F010)
        Me.tab008XMS030F010.Controls.Add(Me.tpg011XMS030F010)
        Me.tab008XMS030F010.Controls.Add(Me.tpg012XMS030F010)
        Me.tab008XMS030F010.Controls.Add(Me.tpg013XMS030F010)
        Me.tab008XMS030F010.Controls.Add(Me.tpg223XMS030F010)
        Me.tab008XMS030F010.Controls.Add(Me.tpg264XMS030F010)
        Me.tab008XMS030F010.ItemSize = New System.Drawing.Size(110, 21)
        Me.tab008XMS030F010.Location = New System.Drawing.Point(17, 128)
        Me.tab008XMS030F010.Name = "tab008XMS030F010"
        Me.tab008XMS030F010.SelectedIndex = 0
        Me.tab008XMS030F010.Size = New System.Drawing.Size(777, 331)
        Me.tab008XMS030F010.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab008XMS030F010.TabIndex = 2
        Me.tab008XMS030F010.TabStop = False
        '
        'tpg009XMS030F010
        '
        Me.tpg009XMS030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg009XMS030F010.Controls.Add(Me.grp019XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp027XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp035XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp043XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp051XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp220XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp015XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp023XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp031XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp039XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp047XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.grp216XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl219XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl215XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl050XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl046XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl042XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl038XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl034XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl030XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl026XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl022XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl018XMS030F010)
        Me.tpg009XMS030F010.Controls.Add(Me.lbl014XMS030F010)
        Me.tpg009XMS030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg009XMS030F010.Name = "tpg009XMS030F010"
        Me.tpg009XMS030F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg009XMS030F010.Size = New System.Drawing.Size(769, 302)
        Me.tpg009XMS030F010.TabIndex = 4
        Me.tpg009XMS030F010.Text = "病歴大将"
        '
        'grp019XMS030F010
        '
        Me.grp019XMS030F010.Controls.Add(Me.rdo021XMS030F010)
        Me.grp019XMS030F010.Controls.Add(Me.rdo020XMS030F010)
        Me.grp019XMS030F010.Location = New System.Drawing.Point(562, 2)
        Me.grp019XMS030F010.Name = "grp019XMS030F010"
        Me.grp019XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp019XMS030F010.TabIndex = 2
        Me.grp019XMS030F010.TabStop = False
        Me.grp019XMS030F010.Visible = False
        '
        'rdo021XMS030F010
        '
        Me.rdo021XMS030F010.Checked = True
        Me.rdo021XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo021XMS030F010.Name = "rdo021XMS030F010"
        Me.rdo021XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo021XMS030F010.TabIndex = 2
        Me.rdo021XMS030F010.TabStop = True
        Me.rdo021XMS030F010.Text = "不可"
        Me.rdo021XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo020XMS030F010
        '
        Me.rdo020XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo020XMS030F010.Name = "rdo020XMS030F010"
        Me.rdo020XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo020XMS030F010.TabIndex = 1
        Me.rdo020XMS030F010.Text = "可能"
        Me.rdo020XMS030F010.UseVisualStyleBackColor = True
        '
        'grp027XMS030F010
        '
        Me.grp027XMS030F010.Controls.Add(Me.rdo029XMS030F010)
        Me.grp027XMS030F010.Controls.Add(Me.rdo028XMS030F010)
        Me.grp027XMS030F010.Location = New System.Drawing.Point(562, 31)
        Me.grp027XMS030F010.Name = "grp027XMS030F010"
        Me.grp027XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp027XMS030F010.TabIndex = 4
        Me.grp027XMS030F010.TabStop = False
        Me.grp027XMS030F010.Visible = False
        '
        'rdo029XMS030F010
        '
        Me.rdo029XMS030F010.Checked = True
        Me.rdo029XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo029XMS030F010.Name = "rdo029XMS030F010"
        Me.rdo029XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo029XMS030F010.TabIndex = 2
        Me.rdo029XMS030F010.TabStop = True
        Me.rdo029XMS030F010.Text = "不可"
        Me.rdo029XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo028XMS030F010
        '
        Me.rdo028XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo028XMS030F010.Name = "rdo028XMS030F010"
        Me.rdo028XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo028XMS030F010.TabIndex = 1
        Me.rdo028XMS030F010.Text = "可能"
        Me.rdo028XMS030F010.UseVisualStyleBackColor = True
        '
        'grp035XMS030F010
        '
        Me.grp035XMS030F010.Controls.Add(Me.rdo037XMS030F010)
        Me.grp035XMS030F010.Controls.Add(Me.rdo036XMS030F010)
        Me.grp035XMS030F010.Location = New System.Drawing.Point(562, 60)
        Me.grp035XMS030F010.Name = "grp035XMS030F010"
        Me.grp035XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp035XMS030F010.TabIndex = 6
        Me.grp035XMS030F010.TabStop = False
        Me.grp035XMS030F010.Visible = False
        '
        'rdo037XMS030F010
        '
        Me.rdo037XMS030F010.Checked = True
        Me.rdo037XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo037XMS030F010.Name = "rdo037XMS030F010"
        Me.rdo037XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo037XMS030F010.TabIndex = 2
        Me.rdo037XMS030F010.TabStop = True
        Me.rdo037XMS030F010.Text = "不可"
        Me.rdo037XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo036XMS030F010
        '
        Me.rdo036XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo036XMS030F010.Name = "rdo036XMS030F010"
        Me.rdo036XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo036XMS030F010.TabIndex = 1
        Me.rdo036XMS030F010.Text = "可能"
        Me.rdo036XMS030F010.UseVisualStyleBackColor = True
        '
        'grp043XMS030F010
        '
        Me.grp043XMS030F010.Controls.Add(Me.rdo045XMS030F010)
        Me.grp043XMS030F010.Controls.Add(Me.rdo044XMS030F010)
        Me.grp043XMS030F010.Location = New System.Drawing.Point(562, 89)
        Me.grp043XMS030F010.Name = "grp043XMS030F010"
        Me.grp043XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp043XMS030F010.TabIndex = 8
        Me.grp043XMS030F010.TabStop = False
        Me.grp043XMS030F010.Visible = False
        '
        'rdo045XMS030F010
        '
        Me.rdo045XMS030F010.Checked = True
        Me.rdo045XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo045XMS030F010.Name = "rdo045XMS030F010"
        Me.rdo045XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo045XMS030F010.TabIndex = 2
        Me.rdo045XMS030F010.TabStop = True
        Me.rdo045XMS030F010.Text = "不可"
        Me.rdo045XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo044XMS030F010
        '
        Me.rdo044XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo044XMS030F010.Name = "rdo044XMS030F010"
        Me.rdo044XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo044XMS030F010.TabIndex = 1
        Me.rdo044XMS030F010.Text = "可能"
        Me.rdo044XMS030F010.UseVisualStyleBackColor = True
        '
        'grp051XMS030F010
        '
        Me.grp051XMS030F010.Controls.Add(Me.rdo053XMS030F010)
        Me.grp051XMS030F010.Controls.Add(Me.rdo052XMS030F010)
        Me.grp051XMS030F010.Location = New System.Drawing.Point(562, 118)
        Me.grp051XMS030F010.Name = "grp051XMS030F010"
        Me.grp051XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp051XMS030F010.TabIndex = 10
        Me.grp051XMS030F010.TabStop = False
        Me.grp051XMS030F010.Visible = False
        '
        'rdo053XMS030F010
        '
        Me.rdo053XMS030F010.Checked = True
        Me.rdo053XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo053XMS030F010.Name = "rdo053XMS030F010"
        Me.rdo053XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo053XMS030F010.TabIndex = 2
        Me.rdo053XMS030F010.TabStop = True
        Me.rdo053XMS030F010.Text = "不可"
        Me.rdo053XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo052XMS030F010
        '
        Me.rdo052XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo052XMS030F010.Name = "rdo052XMS030F010"
        Me.rdo052XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo052XMS030F010.TabIndex = 1
        Me.rdo052XMS030F010.Text = "可能"
        Me.rdo052XMS030F010.UseVisualStyleBackColor = True
        '
        'grp220XMS030F010
        '
        Me.grp220XMS030F010.Controls.Add(Me.rdo222XMS030F010)
        Me.grp220XMS030F010.Controls.Add(Me.rdo221XMS030F010)
        Me.grp220XMS030F010.Location = New System.Drawing.Point(562, 147)
        Me.grp220XMS030F010.Name = "grp220XMS030F010"
        Me.grp220XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp220XMS030F010.TabIndex = 12
        Me.grp220XMS030F010.TabStop = False
        Me.grp220XMS030F010.Visible = False
        '
        'rdo222XMS030F010
        '
        Me.rdo222XMS030F010.Checked = True
        Me.rdo222XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo222XMS030F010.Name = "rdo222XMS030F010"
        Me.rdo222XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo222XMS030F010.TabIndex = 2
        Me.rdo222XMS030F010.TabStop = True
        Me.rdo222XMS030F010.Text = "不可"
        Me.rdo222XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo221XMS030F010
        '
        Me.rdo221XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo221XMS030F010.Name = "rdo221XMS030F010"
        Me.rdo221XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo221XMS030F010.TabIndex = 1
        Me.rdo221XMS030F010.Text = "可能"
        Me.rdo221XMS030F010.UseVisualStyleBackColor = True
        '
        'grp015XMS030F010
        '
        Me.grp015XMS030F010.Controls.Add(Me.rdo017XMS030F010)
        Me.grp015XMS030F010.Controls.Add(Me.rdo016XMS030F010)
        Me.grp015XMS030F010.Location = New System.Drawing.Point(158, 2)
        Me.grp015XMS030F010.Name = "grp015XMS030F010"
        Me.grp015XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp015XMS030F010.TabIndex = 1
        Me.grp015XMS030F010.TabStop = False
        Me.grp015XMS030F010.Visible = False
        '
        'rdo017XMS030F010
        '
        Me.rdo017XMS030F010.Checked = True
        Me.rdo017XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo017XMS030F010.Name = "rdo017XMS030F010"
        Me.rdo017XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo017XMS030F010.TabIndex = 2
        Me.rdo017XMS030F010.TabStop = True
        Me.rdo017XMS030F010.Text = "不可"
        Me.rdo017XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo016XMS030F010
        '
        Me.rdo016XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo016XMS030F010.Name = "rdo016XMS030F010"
        Me.rdo016XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo016XMS030F010.TabIndex = 1
        Me.rdo016XMS030F010.Text = "可能"
        Me.rdo016XMS030F010.UseVisualStyleBackColor = True
        '
        'grp023XMS030F010
        '
        Me.grp023XMS030F010.Controls.Add(Me.rdo025XMS030F010)
        Me.grp023XMS030F010.Controls.Add(Me.rdo024XMS030F010)
        Me.grp023XMS030F010.Location = New System.Drawing.Point(158, 31)
        Me.grp023XMS030F010.Name = "grp023XMS030F010"
        Me.grp023XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp023XMS030F010.TabIndex = 3
        Me.grp023XMS030F010.TabStop = False
        Me.grp023XMS030F010.Visible = False
        '
        'rdo025XMS030F010
        '
        Me.rdo025XMS030F010.Checked = True
        Me.rdo025XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo025XMS030F010.Name = "rdo025XMS030F010"
        Me.rdo025XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo025XMS030F010.TabIndex = 2
        Me.rdo025XMS030F010.TabStop = True
        Me.rdo025XMS030F010.Text = "不可"
        Me.rdo025XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo024XMS030F010
        '
        Me.rdo024XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo024XMS030F010.Name = "rdo024XMS030F010"
        Me.rdo024XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo024XMS030F010.TabIndex = 1
        Me.rdo024XMS030F010.Text = "可能"
        Me.rdo024XMS030F010.UseVisualStyleBackColor = True
        '
        'grp031XMS030F010
        '
        Me.grp031XMS030F010.Controls.Add(Me.rdo033XMS030F010)
        Me.grp031XMS030F010.Controls.Add(Me.rdo032XMS030F010)
        Me.grp031XMS030F010.Location = New System.Drawing.Point(158, 60)
        Me.grp031XMS030F010.Name = "grp031XMS030F010"
        Me.grp031XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp031XMS030F010.TabIndex = 5
        Me.grp031XMS030F010.TabStop = False
        Me.grp031XMS030F010.Visible = False
        '
        'rdo033XMS030F010
        '
        Me.rdo033XMS030F010.Checked = True
        Me.rdo033XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo033XMS030F010.Name = "rdo033XMS030F010"
        Me.rdo033XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo033XMS030F010.TabIndex = 2
        Me.rdo033XMS030F010.TabStop = True
        Me.rdo033XMS030F010.Text = "不可"
        Me.rdo033XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo032XMS030F010
        '
        Me.rdo032XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo032XMS030F010.Name = "rdo032XMS030F010"
        Me.rdo032XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo032XMS030F010.TabIndex = 1
        Me.rdo032XMS030F010.Text = "可能"
        Me.rdo032XMS030F010.UseVisualStyleBackColor = True
        '
        'grp039XMS030F010
        '
        Me.grp039XMS030F010.Controls.Add(Me.rdo041XMS030F010)
        Me.grp039XMS030F010.Controls.Add(Me.rdo040XMS030F010)
        Me.grp039XMS030F010.Location = New System.Drawing.Point(158, 89)
        Me.grp039XMS030F010.Name = "grp039XMS030F010"
        Me.grp039XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp039XMS030F010.TabIndex = 7
        Me.grp039XMS030F010.TabStop = False
        Me.grp039XMS030F010.Visible = False
        '
        'rdo041XMS030F010
        '
        Me.rdo041XMS030F010.Checked = True
        Me.rdo041XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo041XMS030F010.Name = "rdo041XMS030F010"
        Me.rdo041XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo041XMS030F010.TabIndex = 2
        Me.rdo041XMS030F010.TabStop = True
        Me.rdo041XMS030F010.Text = "不可"
        Me.rdo041XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo040XMS030F010
        '
        Me.rdo040XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo040XMS030F010.Name = "rdo040XMS030F010"
        Me.rdo040XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo040XMS030F010.TabIndex = 1
        Me.rdo040XMS030F010.Text = "可能"
        Me.rdo040XMS030F010.UseVisualStyleBackColor = True
        '
        'grp047XMS030F010
        '
        Me.grp047XMS030F010.Controls.Add(Me.rdo049XMS030F010)
        Me.grp047XMS030F010.Controls.Add(Me.rdo048XMS030F010)
        Me.grp047XMS030F010.Location = New System.Drawing.Point(158, 118)
        Me.grp047XMS030F010.Name = "grp047XMS030F010"
        Me.grp047XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp047XMS030F010.TabIndex = 9
        Me.grp047XMS030F010.TabStop = False
        Me.grp047XMS030F010.Visible = False
        '
        'rdo049XMS030F010
        '
        Me.rdo049XMS030F010.Checked = True
        Me.rdo049XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo049XMS030F010.Name = "rdo049XMS030F010"
        Me.rdo049XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo049XMS030F010.TabIndex = 2
        Me.rdo049XMS030F010.TabStop = True
        Me.rdo049XMS030F010.Text = "不可"
        Me.rdo049XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo048XMS030F010
        '
        Me.rdo048XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo048XMS030F010.Name = "rdo048XMS030F010"
        Me.rdo048XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo048XMS030F010.TabIndex = 1
        Me.rdo048XMS030F010.Text = "可能"
        Me.rdo048XMS030F010.UseVisualStyleBackColor = True
        '
        'grp216XMS030F010
        '
        Me.grp216XMS030F010.Controls.Add(Me.rdo218XMS030F010)
        Me.grp216XMS030F010.Controls.Add(Me.rdo217XMS030F010)
        Me.grp216XMS030F010.Location = New System.Drawing.Point(158, 147)
        Me.grp216XMS030F010.Name = "grp216XMS030F010"
        Me.grp216XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp216XMS030F010.TabIndex = 11
        Me.grp216XMS030F010.TabStop = False
        Me.grp216XMS030F010.Visible = False
        '
        'rdo218XMS030F010
        '
        Me.rdo218XMS030F010.Checked = True
        Me.rdo218XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo218XMS030F010.Name = "rdo218XMS030F010"
        Me.rdo218XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo218XMS030F010.TabIndex = 2
        Me.rdo218XMS030F010.TabStop = True
        Me.rdo218XMS030F010.Text = "不可"
        Me.rdo218XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo217XMS030F010
        '
        Me.rdo217XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo217XMS030F010.Name = "rdo217XMS030F010"
        Me.rdo217XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo217XMS030F010.TabIndex = 1
        Me.rdo217XMS030F010.Text = "可能"
        Me.rdo217XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl219XMS030F010
        '
        Me.lbl219XMS030F010.AutoSize = True
        Me.lbl219XMS030F010.Location = New System.Drawing.Point(410, 160)
        Me.lbl219XMS030F010.Name = "lbl219XMS030F010"
        Me.lbl219XMS030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl219XMS030F010.TabIndex = 60
        Me.lbl219XMS030F010.Text = "フラグ１２"
        Me.lbl219XMS030F010.Visible = False
        '
        'lbl215XMS030F010
        '
        Me.lbl215XMS030F010.AutoSize = True
        Me.lbl215XMS030F010.Location = New System.Drawing.Point(25, 160)
        Me.lbl215XMS030F010.Name = "lbl215XMS030F010"
        Me.lbl215XMS030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl215XMS030F010.TabIndex = 58
        Me.lbl215XMS030F010.Text = "フラグ１１"
        Me.lbl215XMS030F010.Visible = False
        '
        'lbl050XMS030F010
        '
        Me.lbl050XMS030F010.AutoSize = True
        Me.lbl050XMS030F010.Location = New System.Drawing.Point(410, 131)
        Me.lbl050XMS030F010.Name = "lbl050XMS030F010"
        Me.lbl050XMS030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl050XMS030F010.TabIndex = 55
        Me.lbl050XMS030F010.Text = "フラグ１０"
        Me.lbl050XMS030F010.Visible = False
        '
        'lbl046XMS030F010
        '
        Me.lbl046XMS030F010.AutoSize = True
        Me.lbl046XMS030F010.Location = New System.Drawing.Point(25, 131)
        Me.lbl046XMS030F010.Name = "lbl046XMS030F010"
        Me.lbl046XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl046XMS030F010.TabIndex = 56
        Me.lbl046XMS030F010.Text = "フラグ９"
        Me.lbl046XMS030F010.Visible = False
        '
        'lbl042XMS030F010
        '
        Me.lbl042XMS030F010.AutoSize = True
        Me.lbl042XMS030F010.Location = New System.Drawing.Point(410, 102)
        Me.lbl042XMS030F010.Name = "lbl042XMS030F010"
        Me.lbl042XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl042XMS030F010.TabIndex = 57
        Me.lbl042XMS030F010.Text = "フラグ８"
        Me.lbl042XMS030F010.Visible = False
        '
        'lbl038XMS030F010
        '
        Me.lbl038XMS030F010.AutoSize = True
        Me.lbl038XMS030F010.Location = New System.Drawing.Point(25, 102)
        Me.lbl038XMS030F010.Name = "lbl038XMS030F010"
        Me.lbl038XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl038XMS030F010.TabIndex = 51
        Me.lbl038XMS030F010.Text = "フラグ７"
        Me.lbl038XMS030F010.Visible = False
        '
        'lbl034XMS030F010
        '
        Me.lbl034XMS030F010.AutoSize = True
        Me.lbl034XMS030F010.Location = New System.Drawing.Point(410, 73)
        Me.lbl034XMS030F010.Name = "lbl034XMS030F010"
        Me.lbl034XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl034XMS030F010.TabIndex = 45
        Me.lbl034XMS030F010.Text = "フラグ６"
        Me.lbl034XMS030F010.Visible = False
        '
        'lbl030XMS030F010
        '
        Me.lbl030XMS030F010.AutoSize = True
        Me.lbl030XMS030F010.Location = New System.Drawing.Point(25, 73)
        Me.lbl030XMS030F010.Name = "lbl030XMS030F010"
        Me.lbl030XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl030XMS030F010.TabIndex = 49
        Me.lbl030XMS030F010.Text = "フラグ５"
        Me.lbl030XMS030F010.Visible = False
        '
        'lbl026XMS030F010
        '
        Me.lbl026XMS030F010.AutoSize = True
        Me.lbl026XMS030F010.Location = New System.Drawing.Point(410, 44)
        Me.lbl026XMS030F010.Name = "lbl026XMS030F010"
        Me.lbl026XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl026XMS030F010.TabIndex = 48
        Me.lbl026XMS030F010.Text = "フラグ４"
        Me.lbl026XMS030F010.Visible = False
        '
        'lbl022XMS030F010
        '
        Me.lbl022XMS030F010.AutoSize = True
        Me.lbl022XMS030F010.Location = New System.Drawing.Point(25, 44)
        Me.lbl022XMS030F010.Name = "lbl022XMS030F010"
        Me.lbl022XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl022XMS030F010.TabIndex = 46
        Me.lbl022XMS030F010.Text = "フラグ３"
        Me.lbl022XMS030F010.Visible = False
        '
        'lbl018XMS030F010
        '
        Me.lbl018XMS030F010.AutoSize = True
        Me.lbl018XMS030F010.Location = New System.Drawing.Point(410, 15)
        Me.lbl018XMS030F010.Name = "lbl018XMS030F010"
        Me.lbl018XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl018XMS030F010.TabIndex = 47
        Me.lbl018XMS030F010.Text = "フラグ２"
        Me.lbl018XMS030F010.Visible = False
        '
        'lbl014XMS030F010
        '
        Me.lbl014XMS030F010.AutoSize = True
        Me.lbl014XMS030F010.Location = New System.Drawing.Point(26, 15)
        Me.lbl014XMS030F010.Name = "lbl014XMS030F010"
        Me.lbl014XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl014XMS030F010.TabIndex = 44
        Me.lbl014XMS030F010.Text = "フラグ１"
        Me.lbl014XMS030F010.Visible = False
        '
        'tpg010XMS030F010
        '
        Me.tpg010XMS030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg010XMS030F010.Controls.Add(Me.grp059XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.grp067XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.grp075XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.grp083XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.grp091XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.grp055XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.grp063XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.grp071XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.grp079XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.grp087XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.lbl090XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.lbl086XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.lbl082XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.lbl078XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.lbl074XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.lbl070XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.lbl066XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.lbl062XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.lbl058XMS030F010)
        Me.tpg010XMS030F010.Controls.Add(Me.lbl054XMS030F010)
        Me.tpg010XMS030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg010XMS030F010.Name = "tpg010XMS030F010"
        Me.tpg010XMS030F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg010XMS030F010.Size = New System.Drawing.Size(769, 302)
        Me.tpg010XMS030F010.TabIndex = 2
        Me.tpg010XMS030F010.Text = "がん登録"
        '
        'grp059XMS030F010
        '
        Me.grp059XMS030F010.Controls.Add(Me.rdo061XMS030F010)
        Me.grp059XMS030F010.Controls.Add(Me.rdo060XMS030F010)
        Me.grp059XMS030F010.Location = New System.Drawing.Point(562, 2)
        Me.grp059XMS030F010.Name = "grp059XMS030F010"
        Me.grp059XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp059XMS030F010.TabIndex = 2
        Me.grp059XMS030F010.TabStop = False
        Me.grp059XMS030F010.Visible = False
        '
        'rdo061XMS030F010
        '
        Me.rdo061XMS030F010.Checked = True
        Me.rdo061XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo061XMS030F010.Name = "rdo061XMS030F010"
        Me.rdo061XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo061XMS030F010.TabIndex = 2
        Me.rdo061XMS030F010.TabStop = True
        Me.rdo061XMS030F010.Text = "不可"
        Me.rdo061XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo060XMS030F010
        '
        Me.rdo060XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo060XMS030F010.Name = "rdo060XMS030F010"
        Me.rdo060XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo060XMS030F010.TabIndex = 1
        Me.rdo060XMS030F010.Text = "可能"
        Me.rdo060XMS030F010.UseVisualStyleBackColor = True
        '
        'grp067XMS030F010
        '
        Me.grp067XMS030F010.Controls.Add(Me.rdo069XMS030F010)
        Me.grp067XMS030F010.Controls.Add(Me.rdo068XMS030F010)
        Me.grp067XMS030F010.Location = New System.Drawing.Point(562, 31)
        Me.grp067XMS030F010.Name = "grp067XMS030F010"
        Me.grp067XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp067XMS030F010.TabIndex = 4
        Me.grp067XMS030F010.TabStop = False
        Me.grp067XMS030F010.Visible = False
        '
        'rdo069XMS030F010
        '
        Me.rdo069XMS030F010.Checked = True
        Me.rdo069XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo069XMS030F010.Name = "rdo069XMS030F010"
        Me.rdo069XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo069XMS030F010.TabIndex = 2
        Me.rdo069XMS030F010.TabStop = True
        Me.rdo069XMS030F010.Text = "不可"
        Me.rdo069XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo068XMS030F010
        '
        Me.rdo068XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo068XMS030F010.Name = "rdo068XMS030F010"
        Me.rdo068XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo068XMS030F010.TabIndex = 1
        Me.rdo068XMS030F010.Text = "可能"
        Me.rdo068XMS030F010.UseVisualStyleBackColor = True
        '
        'grp075XMS030F010
        '
        Me.grp075XMS030F010.Controls.Add(Me.rdo077XMS030F010)
        Me.grp075XMS030F010.Controls.Add(Me.rdo076XMS030F010)
        Me.grp075XMS030F010.Location = New System.Drawing.Point(562, 60)
        Me.grp075XMS030F010.Name = "grp075XMS030F010"
        Me.grp075XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp075XMS030F010.TabIndex = 6
        Me.grp075XMS030F010.TabStop = False
        Me.grp075XMS030F010.Visible = False
        '
        'rdo077XMS030F010
        '
        Me.rdo077XMS030F010.Checked = True
        Me.rdo077XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo077XMS030F010.Name = "rdo077XMS030F010"
        Me.rdo077XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo077XMS030F010.TabIndex = 2
        Me.rdo077XMS030F010.TabStop = True
        Me.rdo077XMS030F010.Text = "不可"
        Me.rdo077XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo076XMS030F010
        '
        Me.rdo076XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo076XMS030F010.Name = "rdo076XMS030F010"
        Me.rdo076XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo076XMS030F010.TabIndex = 1
        Me.rdo076XMS030F010.Text = "可能"
        Me.rdo076XMS030F010.UseVisualStyleBackColor = True
        '
        'grp083XMS030F010
        '
        Me.grp083XMS030F010.Controls.Add(Me.rdo085XMS030F010)
        Me.grp083XMS030F010.Controls.Add(Me.rdo084XMS030F010)
        Me.grp083XMS030F010.Location = New System.Drawing.Point(562, 89)
        Me.grp083XMS030F010.Name = "grp083XMS030F010"
        Me.grp083XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp083XMS030F010.TabIndex = 8
        Me.grp083XMS030F010.TabStop = False
        Me.grp083XMS030F010.Visible = False
        '
        'rdo085XMS030F010
        '
        Me.rdo085XMS030F010.Checked = True
        Me.rdo085XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo085XMS030F010.Name = "rdo085XMS030F010"
        Me.rdo085XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo085XMS030F010.TabIndex = 2
        Me.rdo085XMS030F010.TabStop = True
        Me.rdo085XMS030F010.Text = "不可"
        Me.rdo085XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo084XMS030F010
        '
        Me.rdo084XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo084XMS030F010.Name = "rdo084XMS030F010"
        Me.rdo084XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo084XMS030F010.TabIndex = 1
        Me.rdo084XMS030F010.Text = "可能"
        Me.rdo084XMS030F010.UseVisualStyleBackColor = True
        '
        'grp091XMS030F010
        '
        Me.grp091XMS030F010.Controls.Add(Me.rdo093XMS030F010)
        Me.grp091XMS030F010.Controls.Add(Me.rdo092XMS030F010)
        Me.grp091XMS030F010.Location = New System.Drawing.Point(562, 118)
        Me.grp091XMS030F010.Name = "grp091XMS030F010"
        Me.grp091XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp091XMS030F010.TabIndex = 10
        Me.grp091XMS030F010.TabStop = False
        Me.grp091XMS030F010.Visible = False
        '
        'rdo093XMS030F010
        '
        Me.rdo093XMS030F010.Checked = True
        Me.rdo093XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo093XMS030F010.Name = "rdo093XMS030F010"
        Me.rdo093XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo093XMS030F010.TabIndex = 2
        Me.rdo093XMS030F010.TabStop = True
        Me.rdo093XMS030F010.Text = "不可"
        Me.rdo093XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo092XMS030F010
        '
        Me.rdo092XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo092XMS030F010.Name = "rdo092XMS030F010"
        Me.rdo092XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo092XMS030F010.TabIndex = 1
        Me.rdo092XMS030F010.Text = "可能"
        Me.rdo092XMS030F010.UseVisualStyleBackColor = True
        '
        'grp055XMS030F010
        '
        Me.grp055XMS030F010.Controls.Add(Me.rdo057XMS030F010)
        Me.grp055XMS030F010.Controls.Add(Me.rdo056XMS030F010)
        Me.grp055XMS030F010.Location = New System.Drawing.Point(158, 2)
        Me.grp055XMS030F010.Name = "grp055XMS030F010"
        Me.grp055XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp055XMS030F010.TabIndex = 1
        Me.grp055XMS030F010.TabStop = False
        Me.grp055XMS030F010.Visible = False
        '
        'rdo057XMS030F010
        '
        Me.rdo057XMS030F010.Checked = True
        Me.rdo057XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo057XMS030F010.Name = "rdo057XMS030F010"
        Me.rdo057XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo057XMS030F010.TabIndex = 2
        Me.rdo057XMS030F010.TabStop = True
        Me.rdo057XMS030F010.Text = "不可"
        Me.rdo057XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo056XMS030F010
        '
        Me.rdo056XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo056XMS030F010.Name = "rdo056XMS030F010"
        Me.rdo056XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo056XMS030F010.TabIndex = 1
        Me.rdo056XMS030F010.Text = "可能"
        Me.rdo056XMS030F010.UseVisualStyleBackColor = True
        '
        'grp063XMS030F010
        '
        Me.grp063XMS030F010.Controls.Add(Me.rdo065XMS030F010)
        Me.grp063XMS030F010.Controls.Add(Me.rdo064XMS030F010)
        Me.grp063XMS030F010.Location = New System.Drawing.Point(158, 31)
        Me.grp063XMS030F010.Name = "grp063XMS030F010"
        Me.grp063XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp063XMS030F010.TabIndex = 3
        Me.grp063XMS030F010.TabStop = False
        Me.grp063XMS030F010.Visible = False
        '
        'rdo065XMS030F010
        '
        Me.rdo065XMS030F010.Checked = True
        Me.rdo065XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo065XMS030F010.Name = "rdo065XMS030F010"
        Me.rdo065XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo065XMS030F010.TabIndex = 2
        Me.rdo065XMS030F010.TabStop = True
        Me.rdo065XMS030F010.Text = "不可"
        Me.rdo065XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo064XMS030F010
        '
        Me.rdo064XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo064XMS030F010.Name = "rdo064XMS030F010"
        Me.rdo064XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo064XMS030F010.TabIndex = 1
        Me.rdo064XMS030F010.Text = "可能"
        Me.rdo064XMS030F010.UseVisualStyleBackColor = True
        '
        'grp071XMS030F010
        '
        Me.grp071XMS030F010.Controls.Add(Me.rdo073XMS030F010)
        Me.grp071XMS030F010.Controls.Add(Me.rdo072XMS030F010)
        Me.grp071XMS030F010.Location = New System.Drawing.Point(158, 60)
        Me.grp071XMS030F010.Name = "grp071XMS030F010"
        Me.grp071XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp071XMS030F010.TabIndex = 5
        Me.grp071XMS030F010.TabStop = False
        Me.grp071XMS030F010.Visible = False
        '
        'rdo073XMS030F010
        '
        Me.rdo073XMS030F010.Checked = True
        Me.rdo073XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo073XMS030F010.Name = "rdo073XMS030F010"
        Me.rdo073XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo073XMS030F010.TabIndex = 2
        Me.rdo073XMS030F010.TabStop = True
        Me.rdo073XMS030F010.Text = "不可"
        Me.rdo073XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo072XMS030F010
        '
        Me.rdo072XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo072XMS030F010.Name = "rdo072XMS030F010"
        Me.rdo072XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo072XMS030F010.TabIndex = 1
        Me.rdo072XMS030F010.Text = "可能"
        Me.rdo072XMS030F010.UseVisualStyleBackColor = True
        '
        'grp079XMS030F010
        '
        Me.grp079XMS030F010.Controls.Add(Me.rdo081XMS030F010)
        Me.grp079XMS030F010.Controls.Add(Me.rdo080XMS030F010)
        Me.grp079XMS030F010.Location = New System.Drawing.Point(158, 89)
        Me.grp079XMS030F010.Name = "grp079XMS030F010"
        Me.grp079XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp079XMS030F010.TabIndex = 7
        Me.grp079XMS030F010.TabStop = False
        Me.grp079XMS030F010.Visible = False
        '
        'rdo081XMS030F010
        '
        Me.rdo081XMS030F010.Checked = True
        Me.rdo081XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo081XMS030F010.Name = "rdo081XMS030F010"
        Me.rdo081XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo081XMS030F010.TabIndex = 2
        Me.rdo081XMS030F010.TabStop = True
        Me.rdo081XMS030F010.Text = "不可"
        Me.rdo081XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo080XMS030F010
        '
        Me.rdo080XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo080XMS030F010.Name = "rdo080XMS030F010"
        Me.rdo080XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo080XMS030F010.TabIndex = 1
        Me.rdo080XMS030F010.Text = "可能"
        Me.rdo080XMS030F010.UseVisualStyleBackColor = True
        '
        'grp087XMS030F010
        '
        Me.grp087XMS030F010.Controls.Add(Me.rdo089XMS030F010)
        Me.grp087XMS030F010.Controls.Add(Me.rdo088XMS030F010)
        Me.grp087XMS030F010.Location = New System.Drawing.Point(158, 118)
        Me.grp087XMS030F010.Name = "grp087XMS030F010"
        Me.grp087XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp087XMS030F010.TabIndex = 9
        Me.grp087XMS030F010.TabStop = False
        Me.grp087XMS030F010.Visible = False
        '
        'rdo089XMS030F010
        '
        Me.rdo089XMS030F010.Checked = True
        Me.rdo089XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo089XMS030F010.Name = "rdo089XMS030F010"
        Me.rdo089XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo089XMS030F010.TabIndex = 2
        Me.rdo089XMS030F010.TabStop = True
        Me.rdo089XMS030F010.Text = "不可"
        Me.rdo089XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo088XMS030F010
        '
        Me.rdo088XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo088XMS030F010.Name = "rdo088XMS030F010"
        Me.rdo088XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo088XMS030F010.TabIndex = 1
        Me.rdo088XMS030F010.Text = "可能"
        Me.rdo088XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl090XMS030F010
        '
        Me.lbl090XMS030F010.AutoSize = True
        Me.lbl090XMS030F010.Location = New System.Drawing.Point(410, 131)
        Me.lbl090XMS030F010.Name = "lbl090XMS030F010"
        Me.lbl090XMS030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl090XMS030F010.TabIndex = 37
        Me.lbl090XMS030F010.Text = "フラグ１０"
        Me.lbl090XMS030F010.Visible = False
        '
        'lbl086XMS030F010
        '
        Me.lbl086XMS030F010.AutoSize = True
        Me.lbl086XMS030F010.Location = New System.Drawing.Point(25, 131)
        Me.lbl086XMS030F010.Name = "lbl086XMS030F010"
        Me.lbl086XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl086XMS030F010.TabIndex = 37
        Me.lbl086XMS030F010.Text = "フラグ９"
        Me.lbl086XMS030F010.Visible = False
        '
        'lbl082XMS030F010
        '
        Me.lbl082XMS030F010.AutoSize = True
        Me.lbl082XMS030F010.Location = New System.Drawing.Point(410, 102)
        Me.lbl082XMS030F010.Name = "lbl082XMS030F010"
        Me.lbl082XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl082XMS030F010.TabIndex = 37
        Me.lbl082XMS030F010.Text = "フラグ８"
        Me.lbl082XMS030F010.Visible = False
        '
        'lbl078XMS030F010
        '
        Me.lbl078XMS030F010.AutoSize = True
        Me.lbl078XMS030F010.Location = New System.Drawing.Point(25, 102)
        Me.lbl078XMS030F010.Name = "lbl078XMS030F010"
        Me.lbl078XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl078XMS030F010.TabIndex = 35
        Me.lbl078XMS030F010.Text = "フラグ７"
        Me.lbl078XMS030F010.Visible = False
        '
        'lbl074XMS030F010
        '
        Me.lbl074XMS030F010.AutoSize = True
        Me.lbl074XMS030F010.Location = New System.Drawing.Point(410, 73)
        Me.lbl074XMS030F010.Name = "lbl074XMS030F010"
        Me.lbl074XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl074XMS030F010.TabIndex = 17
        Me.lbl074XMS030F010.Text = "フラグ６"
        Me.lbl074XMS030F010.Visible = False
        '
        'lbl070XMS030F010
        '
        Me.lbl070XMS030F010.AutoSize = True
        Me.lbl070XMS030F010.Location = New System.Drawing.Point(25, 73)
        Me.lbl070XMS030F010.Name = "lbl070XMS030F010"
        Me.lbl070XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl070XMS030F010.TabIndex = 33
        Me.lbl070XMS030F010.Text = "フラグ５"
        Me.lbl070XMS030F010.Visible = False
        '
        'lbl066XMS030F010
        '
        Me.lbl066XMS030F010.AutoSize = True
        Me.lbl066XMS030F010.Location = New System.Drawing.Point(410, 44)
        Me.lbl066XMS030F010.Name = "lbl066XMS030F010"
        Me.lbl066XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl066XMS030F010.TabIndex = 29
        Me.lbl066XMS030F010.Text = "フラグ４"
        Me.lbl066XMS030F010.Visible = False
        '
        'lbl062XMS030F010
        '
        Me.lbl062XMS030F010.AutoSize = True
        Me.lbl062XMS030F010.Location = New System.Drawing.Point(25, 44)
        Me.lbl062XMS030F010.Name = "lbl062XMS030F010"
        Me.lbl062XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl062XMS030F010.TabIndex = 21
        Me.lbl062XMS030F010.Text = "フラグ３"
        Me.lbl062XMS030F010.Visible = False
        '
        'lbl058XMS030F010
        '
        Me.lbl058XMS030F010.AutoSize = True
        Me.lbl058XMS030F010.Location = New System.Drawing.Point(410, 15)
        Me.lbl058XMS030F010.Name = "lbl058XMS030F010"
        Me.lbl058XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl058XMS030F010.TabIndex = 25
        Me.lbl058XMS030F010.Text = "フラグ２"
        Me.lbl058XMS030F010.Visible = False
        '
        'lbl054XMS030F010
        '
        Me.lbl054XMS030F010.AutoSize = True
        Me.lbl054XMS030F010.Location = New System.Drawing.Point(26, 15)
        Me.lbl054XMS030F010.Name = "lbl054XMS030F010"
        Me.lbl054XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl054XMS030F010.TabIndex = 13
        Me.lbl054XMS030F010.Text = "フラグ１"
        Me.lbl054XMS030F010.Visible = False
        '
        'tpg011XMS030F010
        '
        Me.tpg011XMS030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg011XMS030F010.Controls.Add(Me.grp099XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp107XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp115XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp123XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp131XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp095XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp284XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp288XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp292XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp296XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp300XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp304XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp103XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp111XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.grp119XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl130XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl122XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl118XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl114XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl110XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl106XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl102XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl098XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl303XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl299XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl295XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl291XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl287XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl283XMS030F010)
        Me.tpg011XMS030F010.Controls.Add(Me.lbl094XMS030F010)
        Me.tpg011XMS030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg011XMS030F010.Name = "tpg011XMS030F010"
        Me.tpg011XMS030F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg011XMS030F010.Size = New System.Drawing.Size(769, 302)
        Me.tpg011XMS030F010.TabIndex = 5
        Me.tpg011XMS030F010.Text = "貸出管理"
        '
        'grp099XMS030F010
        '
        Me.grp099XMS030F010.Controls.Add(Me.rdo101XMS030F010)
        Me.grp099XMS030F010.Controls.Add(Me.rdo100XMS030F010)
        Me.grp099XMS030F010.Location = New System.Drawing.Point(562, 2)
        Me.grp099XMS030F010.Name = "grp099XMS030F010"
        Me.grp099XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp099XMS030F010.TabIndex = 2
        Me.grp099XMS030F010.TabStop = False
        Me.grp099XMS030F010.Visible = False
        '
        'rdo101XMS030F010
        '
        Me.rdo101XMS030F010.Checked = True
        Me.rdo101XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo101XMS030F010.Name = "rdo101XMS030F010"
        Me.rdo101XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo101XMS030F010.TabIndex = 2
        Me.rdo101XMS030F010.TabStop = True
        Me.rdo101XMS030F010.Text = "不可"
        Me.rdo101XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo100XMS030F010
        '
        Me.rdo100XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo100XMS030F010.Name = "rdo100XMS030F010"
        Me.rdo100XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo100XMS030F010.TabIndex = 1
        Me.rdo100XMS030F010.Text = "可能"
        Me.rdo100XMS030F010.UseVisualStyleBackColor = True
        '
        'grp107XMS030F010
        '
        Me.grp107XMS030F010.Controls.Add(Me.rdo109XMS030F010)
        Me.grp107XMS030F010.Controls.Add(Me.rdo108XMS030F010)
        Me.grp107XMS030F010.Location = New System.Drawing.Point(562, 31)
        Me.grp107XMS030F010.Name = "grp107XMS030F010"
        Me.grp107XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp107XMS030F010.TabIndex = 2
        Me.grp107XMS030F010.TabStop = False
        Me.grp107XMS030F010.Visible = False
        '
        'rdo109XMS030F010
        '
        Me.rdo109XMS030F010.Checked = True
        Me.rdo109XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo109XMS030F010.Name = "rdo109XMS030F010"
        Me.rdo109XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo109XMS030F010.TabIndex = 2
        Me.rdo109XMS030F010.TabStop = True
        Me.rdo109XMS030F010.Text = "不可"
        Me.rdo109XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo108XMS030F010
        '
        Me.rdo108XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo108XMS030F010.Name = "rdo108XMS030F010"
        Me.rdo108XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo108XMS030F010.TabIndex = 1
        Me.rdo108XMS030F010.Text = "可能"
        Me.rdo108XMS030F010.UseVisualStyleBackColor = True
        '
        'grp115XMS030F010
        '
        Me.grp115XMS030F010.Controls.Add(Me.rdo117XMS030F010)
        Me.grp115XMS030F010.Controls.Add(Me.rdo116XMS030F010)
        Me.grp115XMS030F010.Location = New System.Drawing.Point(562, 60)
        Me.grp115XMS030F010.Name = "grp115XMS030F010"
        Me.grp115XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp115XMS030F010.TabIndex = 4
        Me.grp115XMS030F010.TabStop = False
        Me.grp115XMS030F010.Visible = False
        '
        'rdo117XMS030F010
        '
        Me.rdo117XMS030F010.Checked = True
        Me.rdo117XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo117XMS030F010.Name = "rdo117XMS030F010"
        Me.rdo117XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo117XMS030F010.TabIndex = 2
        Me.rdo117XMS030F010.TabStop = True
        Me.rdo117XMS030F010.Text = "不可"
        Me.rdo117XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo116XMS030F010
        '
        Me.rdo116XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo116XMS030F010.Name = "rdo116XMS030F010"
        Me.rdo116XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo116XMS030F010.TabIndex = 1
        Me.rdo116XMS030F010.Text = "可能"
        Me.rdo116XMS030F010.UseVisualStyleBackColor = True
        '
        'grp123XMS030F010
        '
        Me.grp123XMS030F010.Controls.Add(Me.rdo125XMS030F010)
        Me.grp123XMS030F010.Controls.Add(Me.rdo124XMS030F010)
        Me.grp123XMS030F010.Location = New System.Drawing.Point(562, 89)
        Me.grp123XMS030F010.Name = "grp123XMS030F010"
        Me.grp123XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp123XMS030F010.TabIndex = 6
        Me.grp123XMS030F010.TabStop = False
        Me.grp123XMS030F010.Visible = False
        '
        'rdo125XMS030F010
        '
        Me.rdo125XMS030F010.Checked = True
        Me.rdo125XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo125XMS030F010.Name = "rdo125XMS030F010"
        Me.rdo125XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo125XMS030F010.TabIndex = 2
        Me.rdo125XMS030F010.TabStop = True
        Me.rdo125XMS030F010.Text = "不可"
        Me.rdo125XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo124XMS030F010
        '
        Me.rdo124XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo124XMS030F010.Name = "rdo124XMS030F010"
        Me.rdo124XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo124XMS030F010.TabIndex = 1
        Me.rdo124XMS030F010.Text = "可能"
        Me.rdo124XMS030F010.UseVisualStyleBackColor = True
        '
        'grp131XMS030F010
        '
        Me.grp131XMS030F010.Controls.Add(Me.rdo133XMS030F010)
        Me.grp131XMS030F010.Controls.Add(Me.rdo132XMS030F010)
        Me.grp131XMS030F010.Location = New System.Drawing.Point(562, 118)
        Me.grp131XMS030F010.Name = "grp131XMS030F010"
        Me.grp131XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp131XMS030F010.TabIndex = 8
        Me.grp131XMS030F010.TabStop = False
        Me.grp131XMS030F010.Visible = False
        '
        'rdo133XMS030F010
        '
        Me.rdo133XMS030F010.Checked = True
        Me.rdo133XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo133XMS030F010.Name = "rdo133XMS030F010"
        Me.rdo133XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo133XMS030F010.TabIndex = 2
        Me.rdo133XMS030F010.TabStop = True
        Me.rdo133XMS030F010.Text = "不可"
        Me.rdo133XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo132XMS030F010
        '
        Me.rdo132XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo132XMS030F010.Name = "rdo132XMS030F010"
        Me.rdo132XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo132XMS030F010.TabIndex = 1
        Me.rdo132XMS030F010.Text = "可能"
        Me.rdo132XMS030F010.UseVisualStyleBackColor = True
        '
        'grp095XMS030F010
        '
        Me.grp095XMS030F010.Controls.Add(Me.rdo097XMS030F010)
        Me.grp095XMS030F010.Controls.Add(Me.rdo096XMS030F010)
        Me.grp095XMS030F010.Location = New System.Drawing.Point(158, 2)
        Me.grp095XMS030F010.Name = "grp095XMS030F010"
        Me.grp095XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp095XMS030F010.TabIndex = 0
        Me.grp095XMS030F010.TabStop = False
        Me.grp095XMS030F010.Visible = False
        '
        'rdo097XMS030F010
        '
        Me.rdo097XMS030F010.Checked = True
        Me.rdo097XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo097XMS030F010.Name = "rdo097XMS030F010"
        Me.rdo097XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo097XMS030F010.TabIndex = 2
        Me.rdo097XMS030F010.TabStop = True
        Me.rdo097XMS030F010.Text = "不可"
        Me.rdo097XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo096XMS030F010
        '
        Me.rdo096XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo096XMS030F010.Name = "rdo096XMS030F010"
        Me.rdo096XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo096XMS030F010.TabIndex = 1
        Me.rdo096XMS030F010.Text = "可能"
        Me.rdo096XMS030F010.UseVisualStyleBackColor = True
        '
        'grp284XMS030F010
        '
        Me.grp284XMS030F010.Controls.Add(Me.rdo286XMS030F010)
        Me.grp284XMS030F010.Controls.Add(Me.rdo285XMS030F010)
        Me.grp284XMS030F010.Location = New System.Drawing.Point(158, 31)
        Me.grp284XMS030F010.Name = "grp284XMS030F010"
        Me.grp284XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp284XMS030F010.TabIndex = 1
        Me.grp284XMS030F010.TabStop = False
        '
        'rdo286XMS030F010
        '
        Me.rdo286XMS030F010.Checked = True
        Me.rdo286XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo286XMS030F010.Name = "rdo286XMS030F010"
        Me.rdo286XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo286XMS030F010.TabIndex = 2
        Me.rdo286XMS030F010.TabStop = True
        Me.rdo286XMS030F010.Text = "不可"
        Me.rdo286XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo285XMS030F010
        '
        Me.rdo285XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo285XMS030F010.Name = "rdo285XMS030F010"
        Me.rdo285XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo285XMS030F010.TabIndex = 1
        Me.rdo285XMS030F010.Text = "可能"
        Me.rdo285XMS030F010.UseVisualStyleBackColor = True
        '
        'grp288XMS030F010
        '
        Me.grp288XMS030F010.Controls.Add(Me.rdo290XMS030F010)
        Me.grp288XMS030F010.Controls.Add(Me.rdo289XMS030F010)
        Me.grp288XMS030F010.Location = New System.Drawing.Point(158, 60)
        Me.grp288XMS030F010.Name = "grp288XMS030F010"
        Me.grp288XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp288XMS030F010.TabIndex = 3
        Me.grp288XMS030F010.TabStop = False
        '
        'rdo290XMS030F010
        '
        Me.rdo290XMS030F010.Checked = True
        Me.rdo290XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo290XMS030F010.Name = "rdo290XMS030F010"
        Me.rdo290XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo290XMS030F010.TabIndex = 2
        Me.rdo290XMS030F010.TabStop = True
        Me.rdo290XMS030F010.Text = "不可"
        Me.rdo290XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo289XMS030F010
        '
        Me.rdo289XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo289XMS030F010.Name = "rdo289XMS030F010"
        Me.rdo289XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo289XMS030F010.TabIndex = 1
        Me.rdo289XMS030F010.Text = "可能"
        Me.rdo289XMS030F010.UseVisualStyleBackColor = True
        '
        'grp292XMS030F010
        '
        Me.grp292XMS030F010.Controls.Add(Me.rdo294XMS030F010)
        Me.grp292XMS030F010.Controls.Add(Me.rdo293XMS030F010)
        Me.grp292XMS030F010.Location = New System.Drawing.Point(158, 89)
        Me.grp292XMS030F010.Name = "grp292XMS030F010"
        Me.grp292XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp292XMS030F010.TabIndex = 5
        Me.grp292XMS030F010.TabStop = False
        '
        'rdo294XMS030F010
        '
        Me.rdo294XMS030F010.Checked = True
        Me.rdo294XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo294XMS030F010.Name = "rdo294XMS030F010"
        Me.rdo294XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo294XMS030F010.TabIndex = 2
        Me.rdo294XMS030F010.TabStop = True
        Me.rdo294XMS030F010.Text = "不可"
        Me.rdo294XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo293XMS030F010
        '
        Me.rdo293XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo293XMS030F010.Name = "rdo293XMS030F010"
        Me.rdo293XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo293XMS030F010.TabIndex = 1
        Me.rdo293XMS030F010.Text = "可能"
        Me.rdo293XMS030F010.UseVisualStyleBackColor = True
        '
        'grp296XMS030F010
        '
        Me.grp296XMS030F010.Controls.Add(Me.rdo298XMS030F010)
        Me.grp296XMS030F010.Controls.Add(Me.rdo297XMS030F010)
        Me.grp296XMS030F010.Location = New System.Drawing.Point(158, 118)
        Me.grp296XMS030F010.Name = "grp296XMS030F010"
        Me.grp296XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp296XMS030F010.TabIndex = 7
        Me.grp296XMS030F010.TabStop = False
        '
        'rdo298XMS030F010
        '
        Me.rdo298XMS030F010.Checked = True
        Me.rdo298XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo298XMS030F010.Name = "rdo298XMS030F010"
        Me.rdo298XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo298XMS030F010.TabIndex = 2
        Me.rdo298XMS030F010.TabStop = True
        Me.rdo298XMS030F010.Text = "不可"
        Me.rdo298XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo297XMS030F010
        '
        Me.rdo297XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo297XMS030F010.Name = "rdo297XMS030F010"
        Me.rdo297XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo297XMS030F010.TabIndex = 1
        Me.rdo297XMS030F010.Text = "可能"
        Me.rdo297XMS030F010.UseVisualStyleBackColor = True
        '
        'grp300XMS030F010
        '
        Me.grp300XMS030F010.Controls.Add(Me.rdo302XMS030F010)
        Me.grp300XMS030F010.Controls.Add(Me.rdo301XMS030F010)
        Me.grp300XMS030F010.Location = New System.Drawing.Point(158, 147)
        Me.grp300XMS030F010.Name = "grp300XMS030F010"
        Me.grp300XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp300XMS030F010.TabIndex = 9
        Me.grp300XMS030F010.TabStop = False
        '
        'rdo302XMS030F010
        '
        Me.rdo302XMS030F010.Checked = True
        Me.rdo302XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo302XMS030F010.Name = "rdo302XMS030F010"
        Me.rdo302XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo302XMS030F010.TabIndex = 2
        Me.rdo302XMS030F010.TabStop = True
        Me.rdo302XMS030F010.Text = "不可"
        Me.rdo302XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo301XMS030F010
        '
        Me.rdo301XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo301XMS030F010.Name = "rdo301XMS030F010"
        Me.rdo301XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo301XMS030F010.TabIndex = 1
        Me.rdo301XMS030F010.Text = "可能"
        Me.rdo301XMS030F010.UseVisualStyleBackColor = True
        '
        'grp304XMS030F010
        '
        Me.grp304XMS030F010.Controls.Add(Me.rdo306XMS030F010)
        Me.grp304XMS030F010.Controls.Add(Me.rdo305XMS030F010)
        Me.grp304XMS030F010.Location = New System.Drawing.Point(158, 175)
        Me.grp304XMS030F010.Name = "grp304XMS030F010"
        Me.grp304XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp304XMS030F010.TabIndex = 10
        Me.grp304XMS030F010.TabStop = False
        '
        'rdo306XMS030F010
        '
        Me.rdo306XMS030F010.Checked = True
        Me.rdo306XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo306XMS030F010.Name = "rdo306XMS030F010"
        Me.rdo306XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo306XMS030F010.TabIndex = 2
        Me.rdo306XMS030F010.TabStop = True
        Me.rdo306XMS030F010.Text = "不可"
        Me.rdo306XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo305XMS030F010
        '
        Me.rdo305XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo305XMS030F010.Name = "rdo305XMS030F010"
        Me.rdo305XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo305XMS030F010.TabIndex = 1
        Me.rdo305XMS030F010.Text = "可能"
        Me.rdo305XMS030F010.UseVisualStyleBackColor = True
        '
        'grp103XMS030F010
        '
        Me.grp103XMS030F010.Controls.Add(Me.rdo105XMS030F010)
        Me.grp103XMS030F010.Controls.Add(Me.rdo104XMS030F010)
        Me.grp103XMS030F010.Location = New System.Drawing.Point(158, 205)
        Me.grp103XMS030F010.Name = "grp103XMS030F010"
        Me.grp103XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp103XMS030F010.TabIndex = 11
        Me.grp103XMS030F010.TabStop = False
        Me.grp103XMS030F010.Visible = False
        '
        'rdo105XMS030F010
        '
        Me.rdo105XMS030F010.Checked = True
        Me.rdo105XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo105XMS030F010.Name = "rdo105XMS030F010"
        Me.rdo105XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo105XMS030F010.TabIndex = 2
        Me.rdo105XMS030F010.TabStop = True
        Me.rdo105XMS030F010.Text = "不可"
        Me.rdo105XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo104XMS030F010
        '
        Me.rdo104XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo104XMS030F010.Name = "rdo104XMS030F010"
        Me.rdo104XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo104XMS030F010.TabIndex = 1
        Me.rdo104XMS030F010.Text = "可能"
        Me.rdo104XMS030F010.UseVisualStyleBackColor = True
        '
        'grp111XMS030F010
        '
        Me.grp111XMS030F010.Controls.Add(Me.rdo113XMS030F010)
        Me.grp111XMS030F010.Controls.Add(Me.rdo112XMS030F010)
        Me.grp111XMS030F010.Location = New System.Drawing.Point(158, 234)
        Me.grp111XMS030F010.Name = "grp111XMS030F010"
        Me.grp111XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp111XMS030F010.TabIndex = 12
        Me.grp111XMS030F010.TabStop = False
        Me.grp111XMS030F010.Visible = False
        '
        'rdo113XMS030F010
        '
        Me.rdo113XMS030F010.Checked = True
        Me.rdo113XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo113XMS030F010.Name = "rdo113XMS030F010"
        Me.rdo113XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo113XMS030F010.TabIndex = 2
        Me.rdo113XMS030F010.TabStop = True
        Me.rdo113XMS030F010.Text = "不可"
        Me.rdo113XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo112XMS030F010
        '
        Me.rdo112XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo112XMS030F010.Name = "rdo112XMS030F010"
        Me.rdo112XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo112XMS030F010.TabIndex = 1
        Me.rdo112XMS030F010.Text = "可能"
        Me.rdo112XMS030F010.UseVisualStyleBackColor = True
        '
        'grp119XMS030F010
        '
        Me.grp119XMS030F010.Controls.Add(Me.rdo121XMS030F010)
        Me.grp119XMS030F010.Controls.Add(Me.rdo120XMS030F010)
        Me.grp119XMS030F010.Location = New System.Drawing.Point(158, 263)
        Me.grp119XMS030F010.Name = "grp119XMS030F010"
        Me.grp119XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp119XMS030F010.TabIndex = 13
        Me.grp119XMS030F010.TabStop = False
        Me.grp119XMS030F010.Visible = False
        '
        'rdo121XMS030F010
        '
        Me.rdo121XMS030F010.Checked = True
        Me.rdo121XMS030F010.Location = New System.Drawing.Point(99, 11)
        Me.rdo121XMS030F010.Name = "rdo121XMS030F010"
        Me.rdo121XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo121XMS030F010.TabIndex = 2
        Me.rdo121XMS030F010.TabStop = True
        Me.rdo121XMS030F010.Text = "不可"
        Me.rdo121XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo120XMS030F010
        '
        Me.rdo120XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo120XMS030F010.Name = "rdo120XMS030F010"
        Me.rdo120XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo120XMS030F010.TabIndex = 1
        Me.rdo120XMS030F010.Text = "可能"
        Me.rdo120XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl130XMS030F010
        '
        Me.lbl130XMS030F010.AutoSize = True
        Me.lbl130XMS030F010.Location = New System.Drawing.Point(410, 131)
        Me.lbl130XMS030F010.Name = "lbl130XMS030F010"
        Me.lbl130XMS030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl130XMS030F010.TabIndex = 75
        Me.lbl130XMS030F010.Text = "フラグ１０"
        Me.lbl130XMS030F010.Visible = False
        '
        'lbl122XMS030F010
        '
        Me.lbl122XMS030F010.AutoSize = True
        Me.lbl122XMS030F010.Location = New System.Drawing.Point(410, 102)
        Me.lbl122XMS030F010.Name = "lbl122XMS030F010"
        Me.lbl122XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl122XMS030F010.TabIndex = 77
        Me.lbl122XMS030F010.Text = "フラグ８"
        Me.lbl122XMS030F010.Visible = False
        '
        'lbl118XMS030F010
        '
        Me.lbl118XMS030F010.AutoSize = True
        Me.lbl118XMS030F010.Location = New System.Drawing.Point(25, 276)
        Me.lbl118XMS030F010.Name = "lbl118XMS030F010"
        Me.lbl118XMS030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl118XMS030F010.TabIndex = 71
        Me.lbl118XMS030F010.Text = "マスタ保守"
        Me.lbl118XMS030F010.Visible = False
        '
        'lbl114XMS030F010
        '
        Me.lbl114XMS030F010.AutoSize = True
        Me.lbl114XMS030F010.Location = New System.Drawing.Point(410, 73)
        Me.lbl114XMS030F010.Name = "lbl114XMS030F010"
        Me.lbl114XMS030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl114XMS030F010.TabIndex = 65
        Me.lbl114XMS030F010.Text = "補助"
        Me.lbl114XMS030F010.Visible = False
        '
        'lbl110XMS030F010
        '
        Me.lbl110XMS030F010.AutoSize = True
        Me.lbl110XMS030F010.Location = New System.Drawing.Point(25, 247)
        Me.lbl110XMS030F010.Name = "lbl110XMS030F010"
        Me.lbl110XMS030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl110XMS030F010.TabIndex = 69
        Me.lbl110XMS030F010.Text = "参照"
        Me.lbl110XMS030F010.Visible = False
        '
        'lbl106XMS030F010
        '
        Me.lbl106XMS030F010.AutoSize = True
        Me.lbl106XMS030F010.Location = New System.Drawing.Point(410, 44)
        Me.lbl106XMS030F010.Name = "lbl106XMS030F010"
        Me.lbl106XMS030F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl106XMS030F010.TabIndex = 68
        Me.lbl106XMS030F010.Text = "システム連携"
        Me.lbl106XMS030F010.Visible = False
        '
        'lbl102XMS030F010
        '
        Me.lbl102XMS030F010.AutoSize = True
        Me.lbl102XMS030F010.Location = New System.Drawing.Point(25, 218)
        Me.lbl102XMS030F010.Name = "lbl102XMS030F010"
        Me.lbl102XMS030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl102XMS030F010.TabIndex = 66
        Me.lbl102XMS030F010.Text = "検索"
        Me.lbl102XMS030F010.Visible = False
        '
        'lbl098XMS030F010
        '
        Me.lbl098XMS030F010.AutoSize = True
        Me.lbl098XMS030F010.Location = New System.Drawing.Point(410, 15)
        Me.lbl098XMS030F010.Name = "lbl098XMS030F010"
        Me.lbl098XMS030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl098XMS030F010.TabIndex = 67
        Me.lbl098XMS030F010.Text = "督促"
        Me.lbl098XMS030F010.Visible = False
        '
        'lbl303XMS030F010
        '
        Me.lbl303XMS030F010.AutoSize = True
        Me.lbl303XMS030F010.Location = New System.Drawing.Point(43, 188)
        Me.lbl303XMS030F010.Name = "lbl303XMS030F010"
        Me.lbl303XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl303XMS030F010.TabIndex = 64
        Me.lbl303XMS030F010.Text = "貸出更新"
        '
        'lbl299XMS030F010
        '
        Me.lbl299XMS030F010.AutoSize = True
        Me.lbl299XMS030F010.Location = New System.Drawing.Point(43, 160)
        Me.lbl299XMS030F010.Name = "lbl299XMS030F010"
        Me.lbl299XMS030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl299XMS030F010.TabIndex = 64
        Me.lbl299XMS030F010.Text = "更新"
        '
        'lbl295XMS030F010
        '
        Me.lbl295XMS030F010.AutoSize = True
        Me.lbl295XMS030F010.Location = New System.Drawing.Point(43, 131)
        Me.lbl295XMS030F010.Name = "lbl295XMS030F010"
        Me.lbl295XMS030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl295XMS030F010.TabIndex = 64
        Me.lbl295XMS030F010.Text = "返却"
        '
        'lbl291XMS030F010
        '
        Me.lbl291XMS030F010.AutoSize = True
        Me.lbl291XMS030F010.Location = New System.Drawing.Point(43, 102)
        Me.lbl291XMS030F010.Name = "lbl291XMS030F010"
        Me.lbl291XMS030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl291XMS030F010.TabIndex = 64
        Me.lbl291XMS030F010.Text = "貸出"
        '
        'lbl287XMS030F010
        '
        Me.lbl287XMS030F010.AutoSize = True
        Me.lbl287XMS030F010.Location = New System.Drawing.Point(42, 73)
        Me.lbl287XMS030F010.Name = "lbl287XMS030F010"
        Me.lbl287XMS030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl287XMS030F010.TabIndex = 64
        Me.lbl287XMS030F010.Text = "受領"
        '
        'lbl283XMS030F010
        '
        Me.lbl283XMS030F010.AutoSize = True
        Me.lbl283XMS030F010.Location = New System.Drawing.Point(43, 44)
        Me.lbl283XMS030F010.Name = "lbl283XMS030F010"
        Me.lbl283XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl283XMS030F010.TabIndex = 64
        Me.lbl283XMS030F010.Text = "明細登録"
        '
        'lbl094XMS030F010
        '
        Me.lbl094XMS030F010.AutoSize = True
        Me.lbl094XMS030F010.Location = New System.Drawing.Point(26, 15)
        Me.lbl094XMS030F010.Name = "lbl094XMS030F010"
        Me.lbl094XMS030F010.Size = New System.Drawing.Size(79, 15)
        Me.lbl094XMS030F010.TabIndex = 64
        Me.lbl094XMS030F010.Text = "受領/貸出"
        Me.lbl094XMS030F010.Visible = False
        '
        'tpg012XMS030F010
        '
        Me.tpg012XMS030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg012XMS030F010.Controls.Add(Me.grp139XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.grp147XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.grp155XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.grp163XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.grp171XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.grp135XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.grp143XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.grp151XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.grp159XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.grp167XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.lbl170XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.lbl166XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.lbl162XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.lbl158XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.lbl154XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.lbl150XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.lbl146XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.lbl142XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.lbl138XMS030F010)
        Me.tpg012XMS030F010.Controls.Add(Me.lbl134XMS030F010)
        Me.tpg012XMS030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg012XMS030F010.Name = "tpg012XMS030F010"
        Me.tpg012XMS030F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg012XMS030F010.Size = New System.Drawing.Size(769, 302)
        Me.tpg012XMS030F010.TabIndex = 6
        Me.tpg012XMS030F010.Text = "ｹｰｽﾌｧｲﾝﾀﾞｰ"
        '
        'grp139XMS030F010
        '
        Me.grp139XMS030F010.Controls.Add(Me.rdo141XMS030F010)
        Me.grp139XMS030F010.Controls.Add(Me.rdo140XMS030F010)
        Me.grp139XMS030F010.Location = New System.Drawing.Point(562, 2)
        Me.grp139XMS030F010.Name = "grp139XMS030F010"
        Me.grp139XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp139XMS030F010.TabIndex = 2
        Me.grp139XMS030F010.TabStop = False
        Me.grp139XMS030F010.Visible = False
        '
        'rdo141XMS030F010
        '
        Me.rdo141XMS030F010.Checked = True
        Me.rdo141XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo141XMS030F010.Name = "rdo141XMS030F010"
        Me.rdo141XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo141XMS030F010.TabIndex = 2
        Me.rdo141XMS030F010.TabStop = True
        Me.rdo141XMS030F010.Text = "不可"
        Me.rdo141XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo140XMS030F010
        '
        Me.rdo140XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo140XMS030F010.Name = "rdo140XMS030F010"
        Me.rdo140XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo140XMS030F010.TabIndex = 1
        Me.rdo140XMS030F010.Text = "可能"
        Me.rdo140XMS030F010.UseVisualStyleBackColor = True
        '
        'grp147XMS030F010
        '
        Me.grp147XMS030F010.Controls.Add(Me.rdo149XMS030F010)
        Me.grp147XMS030F010.Controls.Add(Me.rdo148XMS030F010)
        Me.grp147XMS030F010.Location = New System.Drawing.Point(562, 31)
        Me.grp147XMS030F010.Name = "grp147XMS030F010"
        Me.grp147XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp147XMS030F010.TabIndex = 4
        Me.grp147XMS030F010.TabStop = False
        Me.grp147XMS030F010.Visible = False
        '
        'rdo149XMS030F010
        '
        Me.rdo149XMS030F010.Checked = True
        Me.rdo149XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo149XMS030F010.Name = "rdo149XMS030F010"
        Me.rdo149XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo149XMS030F010.TabIndex = 2
        Me.rdo149XMS030F010.TabStop = True
        Me.rdo149XMS030F010.Text = "不可"
        Me.rdo149XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo148XMS030F010
        '
        Me.rdo148XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo148XMS030F010.Name = "rdo148XMS030F010"
        Me.rdo148XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo148XMS030F010.TabIndex = 1
        Me.rdo148XMS030F010.Text = "可能"
        Me.rdo148XMS030F010.UseVisualStyleBackColor = True
        '
        'grp155XMS030F010
        '
        Me.grp155XMS030F010.Controls.Add(Me.rdo157XMS030F010)
        Me.grp155XMS030F010.Controls.Add(Me.rdo156XMS030F010)
        Me.grp155XMS030F010.Location = New System.Drawing.Point(562, 60)
        Me.grp155XMS030F010.Name = "grp155XMS030F010"
        Me.grp155XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp155XMS030F010.TabIndex = 6
        Me.grp155XMS030F010.TabStop = False
        Me.grp155XMS030F010.Visible = False
        '
        'rdo157XMS030F010
        '
        Me.rdo157XMS030F010.Checked = True
        Me.rdo157XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo157XMS030F010.Name = "rdo157XMS030F010"
        Me.rdo157XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo157XMS030F010.TabIndex = 2
        Me.rdo157XMS030F010.TabStop = True
        Me.rdo157XMS030F010.Text = "不可"
        Me.rdo157XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo156XMS030F010
        '
        Me.rdo156XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo156XMS030F010.Name = "rdo156XMS030F010"
        Me.rdo156XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo156XMS030F010.TabIndex = 1
        Me.rdo156XMS030F010.Text = "可能"
        Me.rdo156XMS030F010.UseVisualStyleBackColor = True
        '
        'grp163XMS030F010
        '
        Me.grp163XMS030F010.Controls.Add(Me.rdo165XMS030F010)
        Me.grp163XMS030F010.Controls.Add(Me.rdo164XMS030F010)
        Me.grp163XMS030F010.Location = New System.Drawing.Point(562, 89)
        Me.grp163XMS030F010.Name = "grp163XMS030F010"
        Me.grp163XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp163XMS030F010.TabIndex = 8
        Me.grp163XMS030F010.TabStop = False
        Me.grp163XMS030F010.Visible = False
        '
        'rdo165XMS030F010
        '
        Me.rdo165XMS030F010.Checked = True
        Me.rdo165XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo165XMS030F010.Name = "rdo165XMS030F010"
        Me.rdo165XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo165XMS030F010.TabIndex = 2
        Me.rdo165XMS030F010.TabStop = True
        Me.rdo165XMS030F010.Text = "不可"
        Me.rdo165XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo164XMS030F010
        '
        Me.rdo164XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo164XMS030F010.Name = "rdo164XMS030F010"
        Me.rdo164XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo164XMS030F010.TabIndex = 1
        Me.rdo164XMS030F010.Text = "可能"
        Me.rdo164XMS030F010.UseVisualStyleBackColor = True
        '
        'grp171XMS030F010
        '
        Me.grp171XMS030F010.Controls.Add(Me.rdo173XMS030F010)
        Me.grp171XMS030F010.Controls.Add(Me.rdo172XMS030F010)
        Me.grp171XMS030F010.Location = New System.Drawing.Point(562, 118)
        Me.grp171XMS030F010.Name = "grp171XMS030F010"
        Me.grp171XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp171XMS030F010.TabIndex = 10
        Me.grp171XMS030F010.TabStop = False
        Me.grp171XMS030F010.Visible = False
        '
        'rdo173XMS030F010
        '
        Me.rdo173XMS030F010.Checked = True
        Me.rdo173XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo173XMS030F010.Name = "rdo173XMS030F010"
        Me.rdo173XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo173XMS030F010.TabIndex = 2
        Me.rdo173XMS030F010.TabStop = True
        Me.rdo173XMS030F010.Text = "不可"
        Me.rdo173XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo172XMS030F010
        '
        Me.rdo172XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo172XMS030F010.Name = "rdo172XMS030F010"
        Me.rdo172XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo172XMS030F010.TabIndex = 1
        Me.rdo172XMS030F010.Text = "可能"
        Me.rdo172XMS030F010.UseVisualStyleBackColor = True
        '
        'grp135XMS030F010
        '
        Me.grp135XMS030F010.Controls.Add(Me.rdo137XMS030F010)
        Me.grp135XMS030F010.Controls.Add(Me.rdo136XMS030F010)
        Me.grp135XMS030F010.Location = New System.Drawing.Point(158, 2)
        Me.grp135XMS030F010.Name = "grp135XMS030F010"
        Me.grp135XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp135XMS030F010.TabIndex = 1
        Me.grp135XMS030F010.TabStop = False
        Me.grp135XMS030F010.Visible = False
        '
        'rdo137XMS030F010
        '
        Me.rdo137XMS030F010.Checked = True
        Me.rdo137XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo137XMS030F010.Name = "rdo137XMS030F010"
        Me.rdo137XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo137XMS030F010.TabIndex = 2
        Me.rdo137XMS030F010.TabStop = True
        Me.rdo137XMS030F010.Text = "不可"
        Me.rdo137XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo136XMS030F010
        '
        Me.rdo136XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo136XMS030F010.Name = "rdo136XMS030F010"
        Me.rdo136XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo136XMS030F010.TabIndex = 1
        Me.rdo136XMS030F010.Text = "可能"
        Me.rdo136XMS030F010.UseVisualStyleBackColor = True
        '
        'grp143XMS030F010
        '
        Me.grp143XMS030F010.Controls.Add(Me.rdo145XMS030F010)
        Me.grp143XMS030F010.Controls.Add(Me.rdo144XMS030F010)
        Me.grp143XMS030F010.Location = New System.Drawing.Point(158, 31)
        Me.grp143XMS030F010.Name = "grp143XMS030F010"
        Me.grp143XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp143XMS030F010.TabIndex = 3
        Me.grp143XMS030F010.TabStop = False
        Me.grp143XMS030F010.Visible = False
        '
        'rdo145XMS030F010
        '
        Me.rdo145XMS030F010.Checked = True
        Me.rdo145XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo145XMS030F010.Name = "rdo145XMS030F010"
        Me.rdo145XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo145XMS030F010.TabIndex = 2
        Me.rdo145XMS030F010.TabStop = True
        Me.rdo145XMS030F010.Text = "不可"
        Me.rdo145XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo144XMS030F010
        '
        Me.rdo144XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo144XMS030F010.Name = "rdo144XMS030F010"
        Me.rdo144XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo144XMS030F010.TabIndex = 1
        Me.rdo144XMS030F010.Text = "可能"
        Me.rdo144XMS030F010.UseVisualStyleBackColor = True
        '
        'grp151XMS030F010
        '
        Me.grp151XMS030F010.Controls.Add(Me.rdo153XMS030F010)
        Me.grp151XMS030F010.Controls.Add(Me.rdo152XMS030F010)
        Me.grp151XMS030F010.Location = New System.Drawing.Point(158, 60)
        Me.grp151XMS030F010.Name = "grp151XMS030F010"
        Me.grp151XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp151XMS030F010.TabIndex = 5
        Me.grp151XMS030F010.TabStop = False
        Me.grp151XMS030F010.Visible = False
        '
        'rdo153XMS030F010
        '
        Me.rdo153XMS030F010.Checked = True
        Me.rdo153XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo153XMS030F010.Name = "rdo153XMS030F010"
        Me.rdo153XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo153XMS030F010.TabIndex = 2
        Me.rdo153XMS030F010.TabStop = True
        Me.rdo153XMS030F010.Text = "不可"
        Me.rdo153XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo152XMS030F010
        '
        Me.rdo152XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo152XMS030F010.Name = "rdo152XMS030F010"
        Me.rdo152XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo152XMS030F010.TabIndex = 1
        Me.rdo152XMS030F010.Text = "可能"
        Me.rdo152XMS030F010.UseVisualStyleBackColor = True
        '
        'grp159XMS030F010
        '
        Me.grp159XMS030F010.Controls.Add(Me.rdo161XMS030F010)
        Me.grp159XMS030F010.Controls.Add(Me.rdo160XMS030F010)
        Me.grp159XMS030F010.Location = New System.Drawing.Point(158, 89)
        Me.grp159XMS030F010.Name = "grp159XMS030F010"
        Me.grp159XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp159XMS030F010.TabIndex = 7
        Me.grp159XMS030F010.TabStop = False
        Me.grp159XMS030F010.Visible = False
        '
        'rdo161XMS030F010
        '
        Me.rdo161XMS030F010.Checked = True
        Me.rdo161XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo161XMS030F010.Name = "rdo161XMS030F010"
        Me.rdo161XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo161XMS030F010.TabIndex = 2
        Me.rdo161XMS030F010.TabStop = True
        Me.rdo161XMS030F010.Text = "不可"
        Me.rdo161XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo160XMS030F010
        '
        Me.rdo160XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo160XMS030F010.Name = "rdo160XMS030F010"
        Me.rdo160XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo160XMS030F010.TabIndex = 1
        Me.rdo160XMS030F010.Text = "可能"
        Me.rdo160XMS030F010.UseVisualStyleBackColor = True
        '
        'grp167XMS030F010
        '
        Me.grp167XMS030F010.Controls.Add(Me.rdo169XMS030F010)
        Me.grp167XMS030F010.Controls.Add(Me.rdo168XMS030F010)
        Me.grp167XMS030F010.Location = New System.Drawing.Point(158, 118)
        Me.grp167XMS030F010.Name = "grp167XMS030F010"
        Me.grp167XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp167XMS030F010.TabIndex = 9
        Me.grp167XMS030F010.TabStop = False
        Me.grp167XMS030F010.Visible = False
        '
        'rdo169XMS030F010
        '
        Me.rdo169XMS030F010.Checked = True
        Me.rdo169XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo169XMS030F010.Name = "rdo169XMS030F010"
        Me.rdo169XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo169XMS030F010.TabIndex = 2
        Me.rdo169XMS030F010.TabStop = True
        Me.rdo169XMS030F010.Text = "不可"
        Me.rdo169XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo168XMS030F010
        '
        Me.rdo168XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo168XMS030F010.Name = "rdo168XMS030F010"
        Me.rdo168XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo168XMS030F010.TabIndex = 1
        Me.rdo168XMS030F010.Text = "可能"
        Me.rdo168XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl170XMS030F010
        '
        Me.lbl170XMS030F010.AutoSize = True
        Me.lbl170XMS030F010.Location = New System.Drawing.Point(410, 131)
        Me.lbl170XMS030F010.Name = "lbl170XMS030F010"
        Me.lbl170XMS030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl170XMS030F010.TabIndex = 75
        Me.lbl170XMS030F010.Text = "フラグ１０"
        Me.lbl170XMS030F010.Visible = False
        '
        'lbl166XMS030F010
        '
        Me.lbl166XMS030F010.AutoSize = True
        Me.lbl166XMS030F010.Location = New System.Drawing.Point(25, 131)
        Me.lbl166XMS030F010.Name = "lbl166XMS030F010"
        Me.lbl166XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl166XMS030F010.TabIndex = 76
        Me.lbl166XMS030F010.Text = "フラグ９"
        Me.lbl166XMS030F010.Visible = False
        '
        'lbl162XMS030F010
        '
        Me.lbl162XMS030F010.AutoSize = True
        Me.lbl162XMS030F010.Location = New System.Drawing.Point(410, 102)
        Me.lbl162XMS030F010.Name = "lbl162XMS030F010"
        Me.lbl162XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl162XMS030F010.TabIndex = 77
        Me.lbl162XMS030F010.Text = "フラグ８"
        Me.lbl162XMS030F010.Visible = False
        '
        'lbl158XMS030F010
        '
        Me.lbl158XMS030F010.AutoSize = True
        Me.lbl158XMS030F010.Location = New System.Drawing.Point(25, 102)
        Me.lbl158XMS030F010.Name = "lbl158XMS030F010"
        Me.lbl158XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl158XMS030F010.TabIndex = 71
        Me.lbl158XMS030F010.Text = "フラグ７"
        Me.lbl158XMS030F010.Visible = False
        '
        'lbl154XMS030F010
        '
        Me.lbl154XMS030F010.AutoSize = True
        Me.lbl154XMS030F010.Location = New System.Drawing.Point(410, 73)
        Me.lbl154XMS030F010.Name = "lbl154XMS030F010"
        Me.lbl154XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl154XMS030F010.TabIndex = 65
        Me.lbl154XMS030F010.Text = "フラグ６"
        Me.lbl154XMS030F010.Visible = False
        '
        'lbl150XMS030F010
        '
        Me.lbl150XMS030F010.AutoSize = True
        Me.lbl150XMS030F010.Location = New System.Drawing.Point(25, 73)
        Me.lbl150XMS030F010.Name = "lbl150XMS030F010"
        Me.lbl150XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl150XMS030F010.TabIndex = 69
        Me.lbl150XMS030F010.Text = "フラグ５"
        Me.lbl150XMS030F010.Visible = False
        '
        'lbl146XMS030F010
        '
        Me.lbl146XMS030F010.AutoSize = True
        Me.lbl146XMS030F010.Location = New System.Drawing.Point(410, 44)
        Me.lbl146XMS030F010.Name = "lbl146XMS030F010"
        Me.lbl146XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl146XMS030F010.TabIndex = 68
        Me.lbl146XMS030F010.Text = "フラグ４"
        Me.lbl146XMS030F010.Visible = False
        '
        'lbl142XMS030F010
        '
        Me.lbl142XMS030F010.AutoSize = True
        Me.lbl142XMS030F010.Location = New System.Drawing.Point(25, 44)
        Me.lbl142XMS030F010.Name = "lbl142XMS030F010"
        Me.lbl142XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl142XMS030F010.TabIndex = 66
        Me.lbl142XMS030F010.Text = "フラグ３"
        Me.lbl142XMS030F010.Visible = False
        '
        'lbl138XMS030F010
        '
        Me.lbl138XMS030F010.AutoSize = True
        Me.lbl138XMS030F010.Location = New System.Drawing.Point(410, 15)
        Me.lbl138XMS030F010.Name = "lbl138XMS030F010"
        Me.lbl138XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl138XMS030F010.TabIndex = 67
        Me.lbl138XMS030F010.Text = "フラグ２"
        Me.lbl138XMS030F010.Visible = False
        '
        'lbl134XMS030F010
        '
        Me.lbl134XMS030F010.AutoSize = True
        Me.lbl134XMS030F010.Location = New System.Drawing.Point(26, 15)
        Me.lbl134XMS030F010.Name = "lbl134XMS030F010"
        Me.lbl134XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl134XMS030F010.TabIndex = 64
        Me.lbl134XMS030F010.Text = "フラグ１"
        Me.lbl134XMS030F010.Visible = False
        '
        'tpg013XMS030F010
        '
        Me.tpg013XMS030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg013XMS030F010.Controls.Add(Me.grp179XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.grp187XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.grp195XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.grp203XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.grp211XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.grp175XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.grp183XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.grp191XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.grp199XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.grp207XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.lbl210XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.lbl206XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.lbl202XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.lbl198XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.lbl194XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.lbl190XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.lbl186XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.lbl182XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.lbl178XMS030F010)
        Me.tpg013XMS030F010.Controls.Add(Me.lbl174XMS030F010)
        Me.tpg013XMS030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg013XMS030F010.Name = "tpg013XMS030F010"
        Me.tpg013XMS030F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg013XMS030F010.Size = New System.Drawing.Size(769, 302)
        Me.tpg013XMS030F010.TabIndex = 7
        Me.tpg013XMS030F010.Text = "補助"
        '
        'grp179XMS030F010
        '
        Me.grp179XMS030F010.Controls.Add(Me.rdo181XMS030F010)
        Me.grp179XMS030F010.Controls.Add(Me.rdo180XMS030F010)
        Me.grp179XMS030F010.Location = New System.Drawing.Point(562, 2)
        Me.grp179XMS030F010.Name = "grp179XMS030F010"
        Me.grp179XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp179XMS030F010.TabIndex = 2
        Me.grp179XMS030F010.TabStop = False
        Me.grp179XMS030F010.Visible = False
        '
        'rdo181XMS030F010
        '
        Me.rdo181XMS030F010.Checked = True
        Me.rdo181XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo181XMS030F010.Name = "rdo181XMS030F010"
        Me.rdo181XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo181XMS030F010.TabIndex = 2
        Me.rdo181XMS030F010.TabStop = True
        Me.rdo181XMS030F010.Text = "不可"
        Me.rdo181XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo180XMS030F010
        '
        Me.rdo180XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo180XMS030F010.Name = "rdo180XMS030F010"
        Me.rdo180XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo180XMS030F010.TabIndex = 1
        Me.rdo180XMS030F010.Text = "可能"
        Me.rdo180XMS030F010.UseVisualStyleBackColor = True
        '
        'grp187XMS030F010
        '
        Me.grp187XMS030F010.Controls.Add(Me.rdo189XMS030F010)
        Me.grp187XMS030F010.Controls.Add(Me.rdo188XMS030F010)
        Me.grp187XMS030F010.Location = New System.Drawing.Point(562, 31)
        Me.grp187XMS030F010.Name = "grp187XMS030F010"
        Me.grp187XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp187XMS030F010.TabIndex = 4
        Me.grp187XMS030F010.TabStop = False
        Me.grp187XMS030F010.Visible = False
        '
        'rdo189XMS030F010
        '
        Me.rdo189XMS030F010.Checked = True
        Me.rdo189XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo189XMS030F010.Name = "rdo189XMS030F010"
        Me.rdo189XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo189XMS030F010.TabIndex = 2
        Me.rdo189XMS030F010.TabStop = True
        Me.rdo189XMS030F010.Text = "不可"
        Me.rdo189XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo188XMS030F010
        '
        Me.rdo188XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo188XMS030F010.Name = "rdo188XMS030F010"
        Me.rdo188XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo188XMS030F010.TabIndex = 1
        Me.rdo188XMS030F010.Text = "可能"
        Me.rdo188XMS030F010.UseVisualStyleBackColor = True
        '
        'grp195XMS030F010
        '
        Me.grp195XMS030F010.Controls.Add(Me.rdo197XMS030F010)
        Me.grp195XMS030F010.Controls.Add(Me.rdo196XMS030F010)
        Me.grp195XMS030F010.Location = New System.Drawing.Point(562, 60)
        Me.grp195XMS030F010.Name = "grp195XMS030F010"
        Me.grp195XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp195XMS030F010.TabIndex = 6
        Me.grp195XMS030F010.TabStop = False
        Me.grp195XMS030F010.Visible = False
        '
        'rdo197XMS030F010
        '
        Me.rdo197XMS030F010.Checked = True
        Me.rdo197XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo197XMS030F010.Name = "rdo197XMS030F010"
        Me.rdo197XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo197XMS030F010.TabIndex = 2
        Me.rdo197XMS030F010.TabStop = True
        Me.rdo197XMS030F010.Text = "不可"
        Me.rdo197XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo196XMS030F010
        '
        Me.rdo196XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo196XMS030F010.Name = "rdo196XMS030F010"
        Me.rdo196XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo196XMS030F010.TabIndex = 1
        Me.rdo196XMS030F010.Text = "可能"
        Me.rdo196XMS030F010.UseVisualStyleBackColor = True
        '
        'grp203XMS030F010
        '
        Me.grp203XMS030F010.Controls.Add(Me.rdo205XMS030F010)
        Me.grp203XMS030F010.Controls.Add(Me.rdo204XMS030F010)
        Me.grp203XMS030F010.Location = New System.Drawing.Point(562, 89)
        Me.grp203XMS030F010.Name = "grp203XMS030F010"
        Me.grp203XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp203XMS030F010.TabIndex = 8
        Me.grp203XMS030F010.TabStop = False
        Me.grp203XMS030F010.Visible = False
        '
        'rdo205XMS030F010
        '
        Me.rdo205XMS030F010.Checked = True
        Me.rdo205XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo205XMS030F010.Name = "rdo205XMS030F010"
        Me.rdo205XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo205XMS030F010.TabIndex = 2
        Me.rdo205XMS030F010.TabStop = True
        Me.rdo205XMS030F010.Text = "不可"
        Me.rdo205XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo204XMS030F010
        '
        Me.rdo204XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo204XMS030F010.Name = "rdo204XMS030F010"
        Me.rdo204XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo204XMS030F010.TabIndex = 1
        Me.rdo204XMS030F010.Text = "可能"
        Me.rdo204XMS030F010.UseVisualStyleBackColor = True
        '
        'grp211XMS030F010
        '
        Me.grp211XMS030F010.Controls.Add(Me.rdo213XMS030F010)
        Me.grp211XMS030F010.Controls.Add(Me.rdo212XMS030F010)
        Me.grp211XMS030F010.Location = New System.Drawing.Point(562, 118)
        Me.grp211XMS030F010.Name = "grp211XMS030F010"
        Me.grp211XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp211XMS030F010.TabIndex = 10
        Me.grp211XMS030F010.TabStop = False
        Me.grp211XMS030F010.Visible = False
        '
        'rdo213XMS030F010
        '
        Me.rdo213XMS030F010.Checked = True
        Me.rdo213XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo213XMS030F010.Name = "rdo213XMS030F010"
        Me.rdo213XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo213XMS030F010.TabIndex = 2
        Me.rdo213XMS030F010.TabStop = True
        Me.rdo213XMS030F010.Text = "不可"
        Me.rdo213XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo212XMS030F010
        '
        Me.rdo212XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo212XMS030F010.Name = "rdo212XMS030F010"
        Me.rdo212XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo212XMS030F010.TabIndex = 1
        Me.rdo212XMS030F010.Text = "可能"
        Me.rdo212XMS030F010.UseVisualStyleBackColor = True
        '
        'grp175XMS030F010
        '
        Me.grp175XMS030F010.Controls.Add(Me.rdo177XMS030F010)
        Me.grp175XMS030F010.Controls.Add(Me.rdo176XMS030F010)
        Me.grp175XMS030F010.Location = New System.Drawing.Point(158, 2)
        Me.grp175XMS030F010.Name = "grp175XMS030F010"
        Me.grp175XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp175XMS030F010.TabIndex = 1
        Me.grp175XMS030F010.TabStop = False
        Me.grp175XMS030F010.Visible = False
        '
        'rdo177XMS030F010
        '
        Me.rdo177XMS030F010.Checked = True
        Me.rdo177XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo177XMS030F010.Name = "rdo177XMS030F010"
        Me.rdo177XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo177XMS030F010.TabIndex = 2
        Me.rdo177XMS030F010.TabStop = True
        Me.rdo177XMS030F010.Text = "不可"
        Me.rdo177XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo176XMS030F010
        '
        Me.rdo176XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo176XMS030F010.Name = "rdo176XMS030F010"
        Me.rdo176XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo176XMS030F010.TabIndex = 1
        Me.rdo176XMS030F010.Text = "可能"
        Me.rdo176XMS030F010.UseVisualStyleBackColor = True
        '
        'grp183XMS030F010
        '
        Me.grp183XMS030F010.Controls.Add(Me.rdo185XMS030F010)
        Me.grp183XMS030F010.Controls.Add(Me.rdo184XMS030F010)
        Me.grp183XMS030F010.Location = New System.Drawing.Point(158, 31)
        Me.grp183XMS030F010.Name = "grp183XMS030F010"
        Me.grp183XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp183XMS030F010.TabIndex = 3
        Me.grp183XMS030F010.TabStop = False
        Me.grp183XMS030F010.Visible = False
        '
        'rdo185XMS030F010
        '
        Me.rdo185XMS030F010.Checked = True
        Me.rdo185XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo185XMS030F010.Name = "rdo185XMS030F010"
        Me.rdo185XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo185XMS030F010.TabIndex = 2
        Me.rdo185XMS030F010.TabStop = True
        Me.rdo185XMS030F010.Text = "不可"
        Me.rdo185XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo184XMS030F010
        '
        Me.rdo184XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo184XMS030F010.Name = "rdo184XMS030F010"
        Me.rdo184XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo184XMS030F010.TabIndex = 1
        Me.rdo184XMS030F010.Text = "可能"
        Me.rdo184XMS030F010.UseVisualStyleBackColor = True
        '
        'grp191XMS030F010
        '
        Me.grp191XMS030F010.Controls.Add(Me.rdo193XMS030F010)
        Me.grp191XMS030F010.Controls.Add(Me.rdo192XMS030F010)
        Me.grp191XMS030F010.Location = New System.Drawing.Point(158, 60)
        Me.grp191XMS030F010.Name = "grp191XMS030F010"
        Me.grp191XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp191XMS030F010.TabIndex = 5
        Me.grp191XMS030F010.TabStop = False
        Me.grp191XMS030F010.Visible = False
        '
        'rdo193XMS030F010
        '
        Me.rdo193XMS030F010.Checked = True
        Me.rdo193XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo193XMS030F010.Name = "rdo193XMS030F010"
        Me.rdo193XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo193XMS030F010.TabIndex = 2
        Me.rdo193XMS030F010.TabStop = True
        Me.rdo193XMS030F010.Text = "不可"
        Me.rdo193XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo192XMS030F010
        '
        Me.rdo192XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo192XMS030F010.Name = "rdo192XMS030F010"
        Me.rdo192XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo192XMS030F010.TabIndex = 1
        Me.rdo192XMS030F010.Text = "可能"
        Me.rdo192XMS030F010.UseVisualStyleBackColor = True
        '
        'grp199XMS030F010
        '
        Me.grp199XMS030F010.Controls.Add(Me.rdo201XMS030F010)
        Me.grp199XMS030F010.Controls.Add(Me.rdo200XMS030F010)
        Me.grp199XMS030F010.Location = New System.Drawing.Point(158, 89)
        Me.grp199XMS030F010.Name = "grp199XMS030F010"
        Me.grp199XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp199XMS030F010.TabIndex = 7
        Me.grp199XMS030F010.TabStop = False
        Me.grp199XMS030F010.Visible = False
        '
        'rdo201XMS030F010
        '
        Me.rdo201XMS030F010.Checked = True
        Me.rdo201XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo201XMS030F010.Name = "rdo201XMS030F010"
        Me.rdo201XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo201XMS030F010.TabIndex = 2
        Me.rdo201XMS030F010.TabStop = True
        Me.rdo201XMS030F010.Text = "不可"
        Me.rdo201XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo200XMS030F010
        '
        Me.rdo200XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo200XMS030F010.Name = "rdo200XMS030F010"
        Me.rdo200XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo200XMS030F010.TabIndex = 1
        Me.rdo200XMS030F010.Text = "可能"
        Me.rdo200XMS030F010.UseVisualStyleBackColor = True
        '
        'grp207XMS030F010
        '
        Me.grp207XMS030F010.Controls.Add(Me.rdo209XMS030F010)
        Me.grp207XMS030F010.Controls.Add(Me.rdo208XMS030F010)
        Me.grp207XMS030F010.Location = New System.Drawing.Point(158, 118)
        Me.grp207XMS030F010.Name = "grp207XMS030F010"
        Me.grp207XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp207XMS030F010.TabIndex = 9
        Me.grp207XMS030F010.TabStop = False
        Me.grp207XMS030F010.Visible = False
        '
        'rdo209XMS030F010
        '
        Me.rdo209XMS030F010.Checked = True
        Me.rdo209XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo209XMS030F010.Name = "rdo209XMS030F010"
        Me.rdo209XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo209XMS030F010.TabIndex = 2
        Me.rdo209XMS030F010.TabStop = True
        Me.rdo209XMS030F010.Text = "不可"
        Me.rdo209XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo208XMS030F010
        '
        Me.rdo208XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo208XMS030F010.Name = "rdo208XMS030F010"
        Me.rdo208XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo208XMS030F010.TabIndex = 1
        Me.rdo208XMS030F010.Text = "可能"
        Me.rdo208XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl210XMS030F010
        '
        Me.lbl210XMS030F010.AutoSize = True
        Me.lbl210XMS030F010.Location = New System.Drawing.Point(410, 131)
        Me.lbl210XMS030F010.Name = "lbl210XMS030F010"
        Me.lbl210XMS030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl210XMS030F010.TabIndex = 75
        Me.lbl210XMS030F010.Text = "フラグ１０"
        Me.lbl210XMS030F010.Visible = False
        '
        'lbl206XMS030F010
        '
        Me.lbl206XMS030F010.AutoSize = True
        Me.lbl206XMS030F010.Location = New System.Drawing.Point(25, 131)
        Me.lbl206XMS030F010.Name = "lbl206XMS030F010"
        Me.lbl206XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl206XMS030F010.TabIndex = 76
        Me.lbl206XMS030F010.Text = "フラグ９"
        Me.lbl206XMS030F010.Visible = False
        '
        'lbl202XMS030F010
        '
        Me.lbl202XMS030F010.AutoSize = True
        Me.lbl202XMS030F010.Location = New System.Drawing.Point(410, 102)
        Me.lbl202XMS030F010.Name = "lbl202XMS030F010"
        Me.lbl202XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl202XMS030F010.TabIndex = 77
        Me.lbl202XMS030F010.Text = "フラグ８"
        Me.lbl202XMS030F010.Visible = False
        '
        'lbl198XMS030F010
        '
        Me.lbl198XMS030F010.AutoSize = True
        Me.lbl198XMS030F010.Location = New System.Drawing.Point(25, 102)
        Me.lbl198XMS030F010.Name = "lbl198XMS030F010"
        Me.lbl198XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl198XMS030F010.TabIndex = 71
        Me.lbl198XMS030F010.Text = "フラグ７"
        Me.lbl198XMS030F010.Visible = False
        '
        'lbl194XMS030F010
        '
        Me.lbl194XMS030F010.AutoSize = True
        Me.lbl194XMS030F010.Location = New System.Drawing.Point(410, 73)
        Me.lbl194XMS030F010.Name = "lbl194XMS030F010"
        Me.lbl194XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl194XMS030F010.TabIndex = 65
        Me.lbl194XMS030F010.Text = "フラグ６"
        Me.lbl194XMS030F010.Visible = False
        '
        'lbl190XMS030F010
        '
        Me.lbl190XMS030F010.AutoSize = True
        Me.lbl190XMS030F010.Location = New System.Drawing.Point(25, 73)
        Me.lbl190XMS030F010.Name = "lbl190XMS030F010"
        Me.lbl190XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl190XMS030F010.TabIndex = 69
        Me.lbl190XMS030F010.Text = "フラグ５"
        Me.lbl190XMS030F010.Visible = False
        '
        'lbl186XMS030F010
        '
        Me.lbl186XMS030F010.AutoSize = True
        Me.lbl186XMS030F010.Location = New System.Drawing.Point(410, 44)
        Me.lbl186XMS030F010.Name = "lbl186XMS030F010"
        Me.lbl186XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl186XMS030F010.TabIndex = 68
        Me.lbl186XMS030F010.Text = "フラグ４"
        Me.lbl186XMS030F010.Visible = False
        '
        'lbl182XMS030F010
        '
        Me.lbl182XMS030F010.AutoSize = True
        Me.lbl182XMS030F010.Location = New System.Drawing.Point(25, 44)
        Me.lbl182XMS030F010.Name = "lbl182XMS030F010"
        Me.lbl182XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl182XMS030F010.TabIndex = 66
        Me.lbl182XMS030F010.Text = "フラグ３"
        Me.lbl182XMS030F010.Visible = False
        '
        'lbl178XMS030F010
        '
        Me.lbl178XMS030F010.AutoSize = True
        Me.lbl178XMS030F010.Location = New System.Drawing.Point(410, 15)
        Me.lbl178XMS030F010.Name = "lbl178XMS030F010"
        Me.lbl178XMS030F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl178XMS030F010.TabIndex = 67
        Me.lbl178XMS030F010.Text = "バックアップ"
        Me.lbl178XMS030F010.Visible = False
        '
        'lbl174XMS030F010
        '
        Me.lbl174XMS030F010.AutoSize = True
        Me.lbl174XMS030F010.Location = New System.Drawing.Point(26, 15)
        Me.lbl174XMS030F010.Name = "lbl174XMS030F010"
        Me.lbl174XMS030F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl174XMS030F010.TabIndex = 64
        Me.lbl174XMS030F010.Text = "起動状況確認"
        Me.lbl174XMS030F010.Visible = False
        '
        'tpg223XMS030F010
        '
        Me.tpg223XMS030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg223XMS030F010.Controls.Add(Me.grp229XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.grp237XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.grp245XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.grp253XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.grp261XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.grp225XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.grp233XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.grp241XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.grp249XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.grp257XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.lbl260XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.lbl256XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.lbl252XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.lbl248XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.lbl244XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.lbl240XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.lbl236XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.lbl232XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.lbl228XMS030F010)
        Me.tpg223XMS030F010.Controls.Add(Me.lbl224XMS030F010)
        Me.tpg223XMS030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg223XMS030F010.Name = "tpg223XMS030F010"
        Me.tpg223XMS030F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg223XMS030F010.Size = New System.Drawing.Size(769, 302)
        Me.tpg223XMS030F010.TabIndex = 8
        Me.tpg223XMS030F010.Text = "ﾊﾞｰｺｰﾄﾞ"
        '
        'grp229XMS030F010
        '
        Me.grp229XMS030F010.Controls.Add(Me.rdo231XMS030F010)
        Me.grp229XMS030F010.Controls.Add(Me.rdo230XMS030F010)
        Me.grp229XMS030F010.Location = New System.Drawing.Point(562, 2)
        Me.grp229XMS030F010.Name = "grp229XMS030F010"
        Me.grp229XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp229XMS030F010.TabIndex = 2
        Me.grp229XMS030F010.TabStop = False
        Me.grp229XMS030F010.Visible = False
        '
        'rdo231XMS030F010
        '
        Me.rdo231XMS030F010.Checked = True
        Me.rdo231XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo231XMS030F010.Name = "rdo231XMS030F010"
        Me.rdo231XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo231XMS030F010.TabIndex = 2
        Me.rdo231XMS030F010.TabStop = True
        Me.rdo231XMS030F010.Text = "不可"
        Me.rdo231XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo230XMS030F010
        '
        Me.rdo230XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo230XMS030F010.Name = "rdo230XMS030F010"
        Me.rdo230XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo230XMS030F010.TabIndex = 1
        Me.rdo230XMS030F010.Text = "可能"
        Me.rdo230XMS030F010.UseVisualStyleBackColor = True
        '
        'grp237XMS030F010
        '
        Me.grp237XMS030F010.Controls.Add(Me.rdo239XMS030F010)
        Me.grp237XMS030F010.Controls.Add(Me.rdo238XMS030F010)
        Me.grp237XMS030F010.Location = New System.Drawing.Point(562, 31)
        Me.grp237XMS030F010.Name = "grp237XMS030F010"
        Me.grp237XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp237XMS030F010.TabIndex = 4
        Me.grp237XMS030F010.TabStop = False
        Me.grp237XMS030F010.Visible = False
        '
        'rdo239XMS030F010
        '
        Me.rdo239XMS030F010.Checked = True
        Me.rdo239XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo239XMS030F010.Name = "rdo239XMS030F010"
        Me.rdo239XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo239XMS030F010.TabIndex = 2
        Me.rdo239XMS030F010.TabStop = True
        Me.rdo239XMS030F010.Text = "不可"
        Me.rdo239XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo238XMS030F010
        '
        Me.rdo238XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo238XMS030F010.Name = "rdo238XMS030F010"
        Me.rdo238XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo238XMS030F010.TabIndex = 1
        Me.rdo238XMS030F010.Text = "可能"
        Me.rdo238XMS030F010.UseVisualStyleBackColor = True
        '
        'grp245XMS030F010
        '
        Me.grp245XMS030F010.Controls.Add(Me.rdo247XMS030F010)
        Me.grp245XMS030F010.Controls.Add(Me.rdo246XMS030F010)
        Me.grp245XMS030F010.Location = New System.Drawing.Point(562, 60)
        Me.grp245XMS030F010.Name = "grp245XMS030F010"
        Me.grp245XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp245XMS030F010.TabIndex = 6
        Me.grp245XMS030F010.TabStop = False
        Me.grp245XMS030F010.Visible = False
        '
        'rdo247XMS030F010
        '
        Me.rdo247XMS030F010.Checked = True
        Me.rdo247XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo247XMS030F010.Name = "rdo247XMS030F010"
        Me.rdo247XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo247XMS030F010.TabIndex = 2
        Me.rdo247XMS030F010.TabStop = True
        Me.rdo247XMS030F010.Text = "不可"
        Me.rdo247XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo246XMS030F010
        '
        Me.rdo246XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo246XMS030F010.Name = "rdo246XMS030F010"
        Me.rdo246XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo246XMS030F010.TabIndex = 1
        Me.rdo246XMS030F010.Text = "可能"
        Me.rdo246XMS030F010.UseVisualStyleBackColor = True
        '
        'grp253XMS030F010
        '
        Me.grp253XMS030F010.Controls.Add(Me.rdo255XMS030F010)
        Me.grp253XMS030F010.Controls.Add(Me.rdo254XMS030F010)
        Me.grp253XMS030F010.Location = New System.Drawing.Point(562, 89)
        Me.grp253XMS030F010.Name = "grp253XMS030F010"
        Me.grp253XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp253XMS030F010.TabIndex = 8
        Me.grp253XMS030F010.TabStop = False
        Me.grp253XMS030F010.Visible = False
        '
        'rdo255XMS030F010
        '
        Me.rdo255XMS030F010.Checked = True
        Me.rdo255XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo255XMS030F010.Name = "rdo255XMS030F010"
        Me.rdo255XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo255XMS030F010.TabIndex = 2
        Me.rdo255XMS030F010.TabStop = True
        Me.rdo255XMS030F010.Text = "不可"
        Me.rdo255XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo254XMS030F010
        '
        Me.rdo254XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo254XMS030F010.Name = "rdo254XMS030F010"
        Me.rdo254XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo254XMS030F010.TabIndex = 1
        Me.rdo254XMS030F010.Text = "可能"
        Me.rdo254XMS030F010.UseVisualStyleBackColor = True
        '
        'grp261XMS030F010
        '
        Me.grp261XMS030F010.Controls.Add(Me.rdo263XMS030F010)
        Me.grp261XMS030F010.Controls.Add(Me.rdo262XMS030F010)
        Me.grp261XMS030F010.Location = New System.Drawing.Point(562, 118)
        Me.grp261XMS030F010.Name = "grp261XMS030F010"
        Me.grp261XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp261XMS030F010.TabIndex = 10
        Me.grp261XMS030F010.TabStop = False
        Me.grp261XMS030F010.Visible = False
        '
        'rdo263XMS030F010
        '
        Me.rdo263XMS030F010.Checked = True
        Me.rdo263XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo263XMS030F010.Name = "rdo263XMS030F010"
        Me.rdo263XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo263XMS030F010.TabIndex = 2
        Me.rdo263XMS030F010.TabStop = True
        Me.rdo263XMS030F010.Text = "不可"
        Me.rdo263XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo262XMS030F010
        '
        Me.rdo262XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo262XMS030F010.Name = "rdo262XMS030F010"
        Me.rdo262XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo262XMS030F010.TabIndex = 1
        Me.rdo262XMS030F010.Text = "可能"
        Me.rdo262XMS030F010.UseVisualStyleBackColor = True
        '
        'grp225XMS030F010
        '
        Me.grp225XMS030F010.Controls.Add(Me.rdo227XMS030F010)
        Me.grp225XMS030F010.Controls.Add(Me.rdo226XMS030F010)
        Me.grp225XMS030F010.Location = New System.Drawing.Point(158, 2)
        Me.grp225XMS030F010.Name = "grp225XMS030F010"
        Me.grp225XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp225XMS030F010.TabIndex = 1
        Me.grp225XMS030F010.TabStop = False
        Me.grp225XMS030F010.Visible = False
        '
        'rdo227XMS030F010
        '
        Me.rdo227XMS030F010.Checked = True
        Me.rdo227XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo227XMS030F010.Name = "rdo227XMS030F010"
        Me.rdo227XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo227XMS030F010.TabIndex = 2
        Me.rdo227XMS030F010.TabStop = True
        Me.rdo227XMS030F010.Text = "不可"
        Me.rdo227XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo226XMS030F010
        '
        Me.rdo226XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo226XMS030F010.Name = "rdo226XMS030F010"
        Me.rdo226XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo226XMS030F010.TabIndex = 1
        Me.rdo226XMS030F010.Text = "可能"
        Me.rdo226XMS030F010.UseVisualStyleBackColor = True
        '
        'grp233XMS030F010
        '
        Me.grp233XMS030F010.Controls.Add(Me.rdo235XMS030F010)
        Me.grp233XMS030F010.Controls.Add(Me.rdo234XMS030F010)
        Me.grp233XMS030F010.Location = New System.Drawing.Point(158, 31)
        Me.grp233XMS030F010.Name = "grp233XMS030F010"
        Me.grp233XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp233XMS030F010.TabIndex = 3
        Me.grp233XMS030F010.TabStop = False
        Me.grp233XMS030F010.Visible = False
        '
        'rdo235XMS030F010
        '
        Me.rdo235XMS030F010.Checked = True
        Me.rdo235XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo235XMS030F010.Name = "rdo235XMS030F010"
        Me.rdo235XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo235XMS030F010.TabIndex = 2
        Me.rdo235XMS030F010.TabStop = True
        Me.rdo235XMS030F010.Text = "不可"
        Me.rdo235XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo234XMS030F010
        '
        Me.rdo234XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo234XMS030F010.Name = "rdo234XMS030F010"
        Me.rdo234XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo234XMS030F010.TabIndex = 1
        Me.rdo234XMS030F010.Text = "可能"
        Me.rdo234XMS030F010.UseVisualStyleBackColor = True
        '
        'grp241XMS030F010
        '
        Me.grp241XMS030F010.Controls.Add(Me.rdo243XMS030F010)
        Me.grp241XMS030F010.Controls.Add(Me.rdo242XMS030F010)
        Me.grp241XMS030F010.Location = New System.Drawing.Point(158, 60)
        Me.grp241XMS030F010.Name = "grp241XMS030F010"
        Me.grp241XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp241XMS030F010.TabIndex = 5
        Me.grp241XMS030F010.TabStop = False
        Me.grp241XMS030F010.Visible = False
        '
        'rdo243XMS030F010
        '
        Me.rdo243XMS030F010.Checked = True
        Me.rdo243XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo243XMS030F010.Name = "rdo243XMS030F010"
        Me.rdo243XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo243XMS030F010.TabIndex = 2
        Me.rdo243XMS030F010.TabStop = True
        Me.rdo243XMS030F010.Text = "不可"
        Me.rdo243XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo242XMS030F010
        '
        Me.rdo242XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo242XMS030F010.Name = "rdo242XMS030F010"
        Me.rdo242XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo242XMS030F010.TabIndex = 1
        Me.rdo242XMS030F010.Text = "可能"
        Me.rdo242XMS030F010.UseVisualStyleBackColor = True
        '
        'grp249XMS030F010
        '
        Me.grp249XMS030F010.Controls.Add(Me.rdo251XMS030F010)
        Me.grp249XMS030F010.Controls.Add(Me.rdo250XMS030F010)
        Me.grp249XMS030F010.Location = New System.Drawing.Point(158, 89)
        Me.grp249XMS030F010.Name = "grp249XMS030F010"
        Me.grp249XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp249XMS030F010.TabIndex = 7
        Me.grp249XMS030F010.TabStop = False
        Me.grp249XMS030F010.Visible = False
        '
        'rdo251XMS030F010
        '
        Me.rdo251XMS030F010.Checked = True
        Me.rdo251XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo251XMS030F010.Name = "rdo251XMS030F010"
        Me.rdo251XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo251XMS030F010.TabIndex = 2
        Me.rdo251XMS030F010.TabStop = True
        Me.rdo251XMS030F010.Text = "不可"
        Me.rdo251XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo250XMS030F010
        '
        Me.rdo250XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo250XMS030F010.Name = "rdo250XMS030F010"
        Me.rdo250XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo250XMS030F010.TabIndex = 1
        Me.rdo250XMS030F010.Text = "可能"
        Me.rdo250XMS030F010.UseVisualStyleBackColor = True
        '
        'grp257XMS030F010
        '
        Me.grp257XMS030F010.Controls.Add(Me.rdo259XMS030F010)
        Me.grp257XMS030F010.Controls.Add(Me.rdo258XMS030F010)
        Me.grp257XMS030F010.Location = New System.Drawing.Point(158, 118)
        Me.grp257XMS030F010.Name = "grp257XMS030F010"
        Me.grp257XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp257XMS030F010.TabIndex = 9
        Me.grp257XMS030F010.TabStop = False
        Me.grp257XMS030F010.Visible = False
        '
        'rdo259XMS030F010
        '
        Me.rdo259XMS030F010.Checked = True
        Me.rdo259XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo259XMS030F010.Name = "rdo259XMS030F010"
        Me.rdo259XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo259XMS030F010.TabIndex = 2
        Me.rdo259XMS030F010.TabStop = True
        Me.rdo259XMS030F010.Text = "不可"
        Me.rdo259XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo258XMS030F010
        '
        Me.rdo258XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo258XMS030F010.Name = "rdo258XMS030F010"
        Me.rdo258XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo258XMS030F010.TabIndex = 1
        Me.rdo258XMS030F010.Text = "可能"
        Me.rdo258XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl260XMS030F010
        '
        Me.lbl260XMS030F010.AutoSize = True
        Me.lbl260XMS030F010.Location = New System.Drawing.Point(410, 131)
        Me.lbl260XMS030F010.Name = "lbl260XMS030F010"
        Me.lbl260XMS030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl260XMS030F010.TabIndex = 95
        Me.lbl260XMS030F010.Text = "フラグ１０"
        Me.lbl260XMS030F010.Visible = False
        '
        'lbl256XMS030F010
        '
        Me.lbl256XMS030F010.AutoSize = True
        Me.lbl256XMS030F010.Location = New System.Drawing.Point(25, 131)
        Me.lbl256XMS030F010.Name = "lbl256XMS030F010"
        Me.lbl256XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl256XMS030F010.TabIndex = 96
        Me.lbl256XMS030F010.Text = "フラグ９"
        Me.lbl256XMS030F010.Visible = False
        '
        'lbl252XMS030F010
        '
        Me.lbl252XMS030F010.AutoSize = True
        Me.lbl252XMS030F010.Location = New System.Drawing.Point(410, 102)
        Me.lbl252XMS030F010.Name = "lbl252XMS030F010"
        Me.lbl252XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl252XMS030F010.TabIndex = 97
        Me.lbl252XMS030F010.Text = "フラグ８"
        Me.lbl252XMS030F010.Visible = False
        '
        'lbl248XMS030F010
        '
        Me.lbl248XMS030F010.AutoSize = True
        Me.lbl248XMS030F010.Location = New System.Drawing.Point(25, 102)
        Me.lbl248XMS030F010.Name = "lbl248XMS030F010"
        Me.lbl248XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl248XMS030F010.TabIndex = 91
        Me.lbl248XMS030F010.Text = "フラグ７"
        Me.lbl248XMS030F010.Visible = False
        '
        'lbl244XMS030F010
        '
        Me.lbl244XMS030F010.AutoSize = True
        Me.lbl244XMS030F010.Location = New System.Drawing.Point(410, 73)
        Me.lbl244XMS030F010.Name = "lbl244XMS030F010"
        Me.lbl244XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl244XMS030F010.TabIndex = 85
        Me.lbl244XMS030F010.Text = "フラグ６"
        Me.lbl244XMS030F010.Visible = False
        '
        'lbl240XMS030F010
        '
        Me.lbl240XMS030F010.AutoSize = True
        Me.lbl240XMS030F010.Location = New System.Drawing.Point(25, 73)
        Me.lbl240XMS030F010.Name = "lbl240XMS030F010"
        Me.lbl240XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl240XMS030F010.TabIndex = 89
        Me.lbl240XMS030F010.Text = "フラグ５"
        Me.lbl240XMS030F010.Visible = False
        '
        'lbl236XMS030F010
        '
        Me.lbl236XMS030F010.AutoSize = True
        Me.lbl236XMS030F010.Location = New System.Drawing.Point(410, 44)
        Me.lbl236XMS030F010.Name = "lbl236XMS030F010"
        Me.lbl236XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl236XMS030F010.TabIndex = 88
        Me.lbl236XMS030F010.Text = "フラグ４"
        Me.lbl236XMS030F010.Visible = False
        '
        'lbl232XMS030F010
        '
        Me.lbl232XMS030F010.AutoSize = True
        Me.lbl232XMS030F010.Location = New System.Drawing.Point(25, 44)
        Me.lbl232XMS030F010.Name = "lbl232XMS030F010"
        Me.lbl232XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl232XMS030F010.TabIndex = 86
        Me.lbl232XMS030F010.Text = "フラグ３"
        Me.lbl232XMS030F010.Visible = False
        '
        'lbl228XMS030F010
        '
        Me.lbl228XMS030F010.AutoSize = True
        Me.lbl228XMS030F010.Location = New System.Drawing.Point(410, 15)
        Me.lbl228XMS030F010.Name = "lbl228XMS030F010"
        Me.lbl228XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl228XMS030F010.TabIndex = 87
        Me.lbl228XMS030F010.Text = "フラグ２"
        Me.lbl228XMS030F010.Visible = False
        '
        'lbl224XMS030F010
        '
        Me.lbl224XMS030F010.AutoSize = True
        Me.lbl224XMS030F010.Location = New System.Drawing.Point(26, 15)
        Me.lbl224XMS030F010.Name = "lbl224XMS030F010"
        Me.lbl224XMS030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl224XMS030F010.TabIndex = 84
        Me.lbl224XMS030F010.Text = "フラグ１"
        Me.lbl224XMS030F010.Visible = False
        '
        'tpg264XMS030F010
        '
        Me.tpg264XMS030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg264XMS030F010.Controls.Add(Me.grp280XMS030F010)
        Me.tpg264XMS030F010.Controls.Add(Me.lbl279XMS030F010)
        Me.tpg264XMS030F010.Controls.Add(Me.grp276XMS030F010)
        Me.tpg264XMS030F010.Controls.Add(Me.lbl275XMS030F010)
        Me.tpg264XMS030F010.Controls.Add(Me.grp272XMS030F010)
        Me.tpg264XMS030F010.Controls.Add(Me.lbl271XMS030F010)
        Me.tpg264XMS030F010.Controls.Add(Me.grp266XMS030F010)
        Me.tpg264XMS030F010.Controls.Add(Me.lbl265XMS030F010)
        Me.tpg264XMS030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg264XMS030F010.Name = "tpg264XMS030F010"
        Me.tpg264XMS030F010.Size = New System.Drawing.Size(769, 302)
        Me.tpg264XMS030F010.TabIndex = 9
        Me.tpg264XMS030F010.Text = "詳細"
        '
        'grp280XMS030F010
        '
        Me.grp280XMS030F010.Controls.Add(Me.rdo282XMS030F010)
        Me.grp280XMS030F010.Controls.Add(Me.rdo281XMS030F010)
        Me.grp280XMS030F010.Location = New System.Drawing.Point(562, 129)
        Me.grp280XMS030F010.Name = "grp280XMS030F010"
        Me.grp280XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp280XMS030F010.TabIndex = 10
        Me.grp280XMS030F010.TabStop = False
        Me.grp280XMS030F010.Visible = False
        '
        'rdo282XMS030F010
        '
        Me.rdo282XMS030F010.Checked = True
        Me.rdo282XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo282XMS030F010.Name = "rdo282XMS030F010"
        Me.rdo282XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo282XMS030F010.TabIndex = 2
        Me.rdo282XMS030F010.TabStop = True
        Me.rdo282XMS030F010.Text = "不可"
        Me.rdo282XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo281XMS030F010
        '
        Me.rdo281XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo281XMS030F010.Name = "rdo281XMS030F010"
        Me.rdo281XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo281XMS030F010.TabIndex = 1
        Me.rdo281XMS030F010.Text = "可能"
        Me.rdo281XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl279XMS030F010
        '
        Me.lbl279XMS030F010.AutoSize = True
        Me.lbl279XMS030F010.Location = New System.Drawing.Point(410, 115)
        Me.lbl279XMS030F010.Name = "lbl279XMS030F010"
        Me.lbl279XMS030F010.Size = New System.Drawing.Size(175, 15)
        Me.lbl279XMS030F010.TabIndex = 109
        Me.lbl279XMS030F010.Text = "貸出管理 統計個別設定"
        Me.lbl279XMS030F010.Visible = False
        '
        'grp276XMS030F010
        '
        Me.grp276XMS030F010.Controls.Add(Me.rdo278XMS030F010)
        Me.grp276XMS030F010.Controls.Add(Me.rdo277XMS030F010)
        Me.grp276XMS030F010.Location = New System.Drawing.Point(562, 79)
        Me.grp276XMS030F010.Name = "grp276XMS030F010"
        Me.grp276XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp276XMS030F010.TabIndex = 4
        Me.grp276XMS030F010.TabStop = False
        Me.grp276XMS030F010.Visible = False
        '
        'rdo278XMS030F010
        '
        Me.rdo278XMS030F010.Checked = True
        Me.rdo278XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo278XMS030F010.Name = "rdo278XMS030F010"
        Me.rdo278XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo278XMS030F010.TabIndex = 2
        Me.rdo278XMS030F010.TabStop = True
        Me.rdo278XMS030F010.Text = "不可"
        Me.rdo278XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo277XMS030F010
        '
        Me.rdo277XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo277XMS030F010.Name = "rdo277XMS030F010"
        Me.rdo277XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo277XMS030F010.TabIndex = 1
        Me.rdo277XMS030F010.Text = "可能"
        Me.rdo277XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl275XMS030F010
        '
        Me.lbl275XMS030F010.AutoSize = True
        Me.lbl275XMS030F010.Location = New System.Drawing.Point(410, 65)
        Me.lbl275XMS030F010.Name = "lbl275XMS030F010"
        Me.lbl275XMS030F010.Size = New System.Drawing.Size(207, 15)
        Me.lbl275XMS030F010.TabIndex = 108
        Me.lbl275XMS030F010.Text = "診療情報管理 統計個別設定"
        Me.lbl275XMS030F010.Visible = False
        '
        'grp272XMS030F010
        '
        Me.grp272XMS030F010.Controls.Add(Me.rdo274XMS030F010)
        Me.grp272XMS030F010.Controls.Add(Me.rdo273XMS030F010)
        Me.grp272XMS030F010.Location = New System.Drawing.Point(562, 29)
        Me.grp272XMS030F010.Name = "grp272XMS030F010"
        Me.grp272XMS030F010.Size = New System.Drawing.Size(177, 33)
        Me.grp272XMS030F010.TabIndex = 2
        Me.grp272XMS030F010.TabStop = False
        Me.grp272XMS030F010.Visible = False
        '
        'rdo274XMS030F010
        '
        Me.rdo274XMS030F010.Checked = True
        Me.rdo274XMS030F010.Location = New System.Drawing.Point(99, 10)
        Me.rdo274XMS030F010.Name = "rdo274XMS030F010"
        Me.rdo274XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo274XMS030F010.TabIndex = 2
        Me.rdo274XMS030F010.TabStop = True
        Me.rdo274XMS030F010.Text = "不可"
        Me.rdo274XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo273XMS030F010
        '
        Me.rdo273XMS030F010.Location = New System.Drawing.Point(11, 10)
        Me.rdo273XMS030F010.Name = "rdo273XMS030F010"
        Me.rdo273XMS030F010.Size = New System.Drawing.Size(57, 19)
        Me.rdo273XMS030F010.TabIndex = 1
        Me.rdo273XMS030F010.Text = "可能"
        Me.rdo273XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl271XMS030F010
        '
        Me.lbl271XMS030F010.AutoSize = True
        Me.lbl271XMS030F010.Location = New System.Drawing.Point(410, 15)
        Me.lbl271XMS030F010.Name = "lbl271XMS030F010"
        Me.lbl271XMS030F010.Size = New System.Drawing.Size(287, 15)
        Me.lbl271XMS030F010.TabIndex = 107
        Me.lbl271XMS030F010.Text = "診療情報管理 印刷（登録/検索/参照）"
        Me.lbl271XMS030F010.Visible = False
        '
        'grp266XMS030F010
        '
        Me.grp266XMS030F010.Controls.Add(Me.rdo270XMS030F010)
        Me.grp266XMS030F010.Controls.Add(Me.rdo269XMS030F010)
        Me.grp266XMS030F010.Controls.Add(Me.rdo268XMS030F010)
        Me.grp266XMS030F010.Controls.Add(Me.rdo267XMS030F010)
        Me.grp266XMS030F010.Enabled = False
        Me.grp266XMS030F010.Location = New System.Drawing.Point(60, 29)
        Me.grp266XMS030F010.Name = "grp266XMS030F010"
        Me.grp266XMS030F010.Size = New System.Drawing.Size(284, 115)
        Me.grp266XMS030F010.TabIndex = 1
        Me.grp266XMS030F010.TabStop = False
        Me.grp266XMS030F010.Visible = False
        '
        'rdo270XMS030F010
        '
        Me.rdo270XMS030F010.Location = New System.Drawing.Point(10, 85)
        Me.rdo270XMS030F010.Name = "rdo270XMS030F010"
        Me.rdo270XMS030F010.Size = New System.Drawing.Size(185, 19)
        Me.rdo270XMS030F010.TabIndex = 4
        Me.rdo270XMS030F010.Text = "貸出のみ参照・更新可"
        Me.rdo270XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo269XMS030F010
        '
        Me.rdo269XMS030F010.Location = New System.Drawing.Point(10, 60)
        Me.rdo269XMS030F010.Name = "rdo269XMS030F010"
        Me.rdo269XMS030F010.Size = New System.Drawing.Size(137, 19)
        Me.rdo269XMS030F010.TabIndex = 3
        Me.rdo269XMS030F010.Text = "貸出のみ参照可"
        Me.rdo269XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo268XMS030F010
        '
        Me.rdo268XMS030F010.Location = New System.Drawing.Point(10, 35)
        Me.rdo268XMS030F010.Name = "rdo268XMS030F010"
        Me.rdo268XMS030F010.Size = New System.Drawing.Size(265, 19)
        Me.rdo268XMS030F010.TabIndex = 2
        Me.rdo268XMS030F010.Text = "全参照可（貸出物情報は更新可）"
        Me.rdo268XMS030F010.UseVisualStyleBackColor = True
        '
        'rdo267XMS030F010
        '
        Me.rdo267XMS030F010.Checked = True
        Me.rdo267XMS030F010.Location = New System.Drawing.Point(10, 10)
        Me.rdo267XMS030F010.Name = "rdo267XMS030F010"
        Me.rdo267XMS030F010.Size = New System.Drawing.Size(89, 19)
        Me.rdo267XMS030F010.TabIndex = 1
        Me.rdo267XMS030F010.TabStop = True
        Me.rdo267XMS030F010.Text = "全参照可"
        Me.rdo267XMS030F010.UseVisualStyleBackColor = True
        '
        'lbl265XMS030F010
        '
        Me.lbl265XMS030F010.AutoSize = True
        Me.lbl265XMS030F010.Location = New System.Drawing.Point(26, 15)
        Me.lbl265XMS030F010.Name = "lbl265XMS030F010"
        Me.lbl265XMS030F010.Size = New System.Drawing.Size(143, 15)
        Me.lbl265XMS030F010.TabIndex = 104
        Me.lbl265XMS030F010.Text = "診療情報管理 参照"
        Me.lbl265XMS030F010.Visible = False
        '
        'dgv214XMS030F010
        '
        Me.dgv214XMS030F010.AllowUserToAddRows = False
        Me.dgv214XMS030F010.AllowUserToDeleteRows = False
        Me.dgv214XMS030F010.AllowUserToResizeRows = False
        Me.dgv214XMS030F010.ColumnHeadersHeight = 21
        Me.dgv214XMS030F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv214XMS030F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01214XMS030F010, Me.c02214XMS030F010, Me.c10214XMS030F010, Me.c11214XMS030F010})
        Me.dgv214XMS030F010.EnableHeadersVisualStyles = False
        Me.dgv214XMS030F010.Location = New System.Drawing.Point(17, 457)
        Me.dgv214XMS030F010.MultiSelect = False
        Me.dgv214XMS030F010.Name = "dgv214XMS030F010"
        Me.dgv214XMS030F010.ReadOnly = True
        Me.dgv214XMS030F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv214XMS030F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv214XMS030F010.RowTemplate.Height = 21
        Me.dgv214XMS030F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv214XMS030F010.Size = New System.Drawing.Size(773, 199)
        Me.dgv214XMS030F010.TabIndex = 107
        Me.dgv214XMS030F010.TabStop = False
        '
        'c01214XMS030F010
        '
        Me.c01214XMS030F010.DataPropertyName = "USER_CD"
        Me.c01214XMS030F010.HeaderText = "コード"
        Me.c01214XMS030F010.Name = "c01214XMS030F010"
        Me.c01214XMS030F010.ReadOnly = True
        Me.c01214XMS030F010.ToolTipText = "使用者コード"
        Me.c01214XMS030F010.Width = 130
        '
        'c02214XMS030F010
        '
        Me.c02214XMS030F010.DataPropertyName = "STAFF_NM"
        Me.c02214XMS030F010.HeaderText = "使用者名"
        Me.c02214XMS030F010.Name = "c02214XMS030F010"
        Me.c02214XMS030F010.ReadOnly = True
        Me.c02214XMS030F010.ToolTipText = "使用者名"
        Me.c02214XMS030F010.Width = 243
        '
        'c10214XMS030F010
        '
        Me.c10214XMS030F010.DataPropertyName = "LASTLOGIN_DT"
        Me.c10214XMS030F010.HeaderText = "前回ログイン日時"
        Me.c10214XMS030F010.Name = "c10214XMS030F010"
        Me.c10214XMS030F010.ReadOnly = True
        Me.c10214XMS030F010.ToolTipText = "前回ログイン日時"
        Me.c10214XMS030F010.Width = 190
        '
        'c11214XMS030F010
        '
        Me.c11214XMS030F010.DataPropertyName = "LASTPASSWDUPD_DT"
        Me.c11214XMS030F010.HeaderText = "前回パスワード更新日時"
        Me.c11214XMS030F010.Name = "c11214XMS030F010"
        Me.c11214XMS030F010.ReadOnly = True
        Me.c11214XMS030F010.ToolTipText = "前回パスワード更新日時"
        Me.c11214XMS030F010.Width = 190
        '
        'XMS030F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(806, 696)
        Me.Controls.Add(Me.tab008XMS030F010)
        Me.Controls.Add(Me.dgv214XMS030F010)
        Me.Controls.Add(Me.chk006XMS030F010)
        Me.Controls.Add(Me.txt005XMS030F010)
        Me.Controls.Add(Me.lbl007XMS030F010)
        Me.Controls.Add(Me.lbl004XMS030F010)
        Me.Controls.Add(Me.lbl003XMS030F010)
        Me.Controls.Add(Me.cmb002XMS030F010)
        Me.Controls.Add(Me.btn001XMS030F010)
        Me.Name = "XMS030F010"
        Me.Text = "使用者"
        Me.Title = "使 用 者"
        Me.Controls.SetChildIndex(Me.btn001XMS030F010, 0)
        Me.Controls.SetChildIndex(Me.cmb002XMS030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl003XMS030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004XMS030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl007XMS030F010, 0)
        Me.Controls.SetChildIndex(Me.txt005XMS030F010, 0)
        Me.Controls.SetChildIndex(Me.chk006XMS030F010, 0)
        Me.Controls.SetChildIndex(Me.dgv214XMS030F010, 0)
        Me.Controls.SetChildIndex(Me.tab008XMS030F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001XMS000F010, 0)
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        CType(Me.pct003XMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab008XMS030F010.ResumeLayout(False)
        Me.tpg009XMS030F010.ResumeLayout(False)
        Me.tpg009XMS030F010.PerformLayout()
        Me.grp019XMS030F010.ResumeLayout(False)
        Me.grp027XMS030F010.ResumeLayout(False)
        Me.grp035XMS030F010.ResumeLayout(False)
        Me.grp043XMS030F010.ResumeLayout(False)
        Me.grp051XMS030F010.ResumeLayout(False)
        Me.grp220XMS030F010.ResumeLayout(False)
        Me.grp015XMS030F010.ResumeLayout(False)
        Me.grp023XMS030F010.ResumeLayout(False)
        Me.grp031XMS030F010.ResumeLayout(False)
        Me.grp039XMS030F010.ResumeLayout(False)
        Me.grp047XMS030F010.ResumeLayout(False)
        Me.grp216XMS030F010.ResumeLayout(False)
        Me.tpg010XMS030F010.ResumeLayout(False)
        Me.tpg010XMS030F010.PerformLayout()
        Me.grp059XMS030F010.ResumeLayout(False)
        Me.grp067XMS030F010.ResumeLayout(False)
        Me.grp075XMS030F010.ResumeLayout(False)
        Me.grp083XMS030F010.ResumeLayout(False)
        Me.grp091XMS030F010.ResumeLayout(False)
        Me.grp055XMS030F010.ResumeLayout(False)
        Me.grp063XMS030F010.ResumeLayout(False)
        Me.grp071XMS030F010.ResumeLayout(False)
        Me.grp079XMS030F010.ResumeLayout(False)
        Me.grp087XMS030F010.ResumeLayout(False)
        Me.tpg011XMS030F010.ResumeLayout(False)
        Me.tpg011XMS030F010.PerformLayout()
        Me.grp099XMS030F010.ResumeLayout(False)
        Me.grp107XMS030F010.ResumeLayout(False)
        Me.grp115XMS030F010.ResumeLayout(False)
        Me.grp123XMS030F010.ResumeLayout(False)
        Me.grp131XMS030F010.ResumeLayout(False)
        Me.grp095XMS030F010.ResumeLayout(False)
        Me.grp284XMS030F010.ResumeLayout(False)
        Me.grp288XMS030F010.ResumeLayout(False)
        Me.grp292XMS030F010.ResumeLayout(False)
        Me.grp296XMS030F010.ResumeLayout(False)
        Me.grp300XMS030F010.ResumeLayout(False)
        Me.grp304XMS030F010.ResumeLayout(False)
        Me.grp103XMS030F010.ResumeLayout(False)
        Me.grp111XMS030F010.ResumeLayout(False)
        Me.grp119XMS030F010.ResumeLayout(False)
        Me.tpg012XMS030F010.ResumeLayout(False)
        Me.tpg012XMS030F010.PerformLayout()
        Me.grp139XMS030F010.ResumeLayout(False)
        Me.grp147XMS030F010.ResumeLayout(False)
        Me.grp155XMS030F010.ResumeLayout(False)
        Me.grp163XMS030F010.ResumeLayout(False)
        Me.grp171XMS030F010.ResumeLayout(False)
        Me.grp135XMS030F010.ResumeLayout(False)
        Me.grp143XMS030F010.ResumeLayout(False)
        Me.grp151XMS030F010.ResumeLayout(False)
        Me.grp159XMS030F010.ResumeLayout(False)
        Me.grp167XMS030F010.ResumeLayout(False)
        Me.tpg013XMS030F010.ResumeLayout(False)
        Me.tpg013XMS030F010.PerformLayout()
        Me.grp179XMS030F010.ResumeLayout(False)
        Me.grp187XMS030F010.ResumeLayout(False)
        Me.grp195XMS030F010.ResumeLayout(False)
        Me.grp203XMS030F010.ResumeLayout(False)
        Me.grp211XMS030F010.ResumeLayout(False)
        Me.grp175XMS030F010.ResumeLayout(False)
        Me.grp183XMS030F010.ResumeLayout(False)
        Me.grp191XMS030F010.ResumeLayout(False)
        Me.grp199XMS030F010.ResumeLayout(False)
        Me.grp207XMS030F010.ResumeLayout(False)
        Me.tpg223XMS030F010.ResumeLayout(False)
        Me.tpg223XMS030F010.PerformLayout()
        Me.grp229XMS030F010.ResumeLayout(False)
        Me.grp237XMS030F010.ResumeLayout(False)
        Me.grp245XMS030F010.ResumeLayout(False)
        Me.grp253XMS030F010.ResumeLayout(False)
        Me.grp261XMS030F010.ResumeLayout(False)
        Me.grp225XMS030F010.ResumeLayout(False)
        Me.grp233XMS030F010.ResumeLayout(False)
        Me.grp241XMS030F010.ResumeLayout(False)
        Me.grp249XMS030F010.ResumeLayout(False)
        Me.grp257XMS030F010.ResumeLayout(False)
        Me.tpg264XMS030F010.ResumeLayout(False)
        Me.tpg264XMS030F010.PerformLayout()
        Me.grp280XMS030F010.ResumeLayout(False)
        Me.grp276XMS030F010.ResumeLayout(False)
        Me.grp272XMS030F010.ResumeLayout(False)
        Me.grp266XMS030F010.ResumeLayout(False)
        CType(Me.dgv214XMS030F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
