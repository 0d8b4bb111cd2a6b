Partial Class BRIVIVEL160F010
  Inherits BRIVIVEL.BRIVIVEL000F010

  'フォームをデザイナーで変更するには、以下のプロシージャを使用します。
  'コード エディターを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.btn001BRIVIVEL160F010 = New System.Windows.Forms.Button
    Me.btn002BRIVIVEL160F010 = New System.Windows.Forms.Button
    Me.pnl003BRIVIVEL160F010 = New System.Windows.Forms.Panel
    Me.lbl009BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl011BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl010BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl014BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl013BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl012BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl008BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl007BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl006BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl005BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl004BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.pnl015BRIVIVEL160F010 = New System.Windows.Forms.Panel
    Me.btn038BRIVIVEL160F010 = New System.Windows.Forms.Button
    Me.btn037BRIVIVEL160F010 = New System.Windows.Forms.Button
    Me.btn031BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb034BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl035BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.chk036BRIVIVEL160F010 = New TELREMEX.BT_CheckBox
    Me.cmb029BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.cmb024BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.cmb019BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl030BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl025BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl033BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl020BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl028BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl023BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl026BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl021BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl018BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl016BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl032BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl022BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl017BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl027BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl058BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl057BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl039BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.dte040BRIVIVEL160F010 = New TELREMEX.BT_Date
    Me.lbl041BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.dte042BRIVIVEL160F010 = New TELREMEX.BT_Date
    Me.lbl043BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.dte044BRIVIVEL160F010 = New TELREMEX.BT_Date
    Me.chk045BRIVIVEL160F010 = New TELREMEX.BT_CheckBox
    Me.dte046BRIVIVEL160F010 = New TELREMEX.BT_Date
    Me.lbl049BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb048BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.btn047BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.tab050BRIVIVEL160F010 = New System.Windows.Forms.TabControl
    Me.tpg051BRIVIVEL160F010 = New System.Windows.Forms.TabPage
    Me.pnl052BRIVIVEL160F010 = New System.Windows.Forms.Panel
    Me.btn062BRIVIVEL160F010 = New System.Windows.Forms.Button
    Me.lbl061BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn064BRIVIVEL160F010 = New System.Windows.Forms.Button
    Me.btn060BRIVIVEL160F010 = New System.Windows.Forms.Button
    Me.lbl063BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl059BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.spc053BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Me.lin056BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin055BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin054BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.pnl065BRIVIVEL160F010 = New System.Windows.Forms.Panel
    Me.lbl090BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl089BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb307BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl308BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb296BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl297BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb285BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl286BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb274BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl275BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb263BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl264BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb252BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl253BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb241BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl242BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb230BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl231BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb219BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl220BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb208BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl209BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb197BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl198BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb186BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl187BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb175BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl176BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb164BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl165BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb153BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl154BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb142BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl143BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb131BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl132BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb120BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl121BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb109BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl110BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb098BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl099BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb304BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl305BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb302BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl303BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb300BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl301BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb293BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl294BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb291BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl292BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb289BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl290BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb282BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl283BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb280BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl281BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb278BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl279BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb271BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl272BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb269BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl270BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb267BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl268BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb260BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl261BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb258BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl259BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb256BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl257BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb249BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl250BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb247BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl248BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb245BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl246BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb238BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl239BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb236BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl237BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb234BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl235BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb227BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl228BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb225BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl226BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb223BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl224BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb216BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl217BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb214BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl215BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb212BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl213BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb205BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl206BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb203BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl204BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb201BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl202BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb194BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl195BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb192BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl193BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb190BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl191BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb183BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl184BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb181BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl182BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb179BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl180BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb172BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl173BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb170BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl171BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb168BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl169BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb161BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl162BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb159BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl160BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb157BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl158BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb150BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl151BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb148BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl149BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb146BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl147BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb139BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl140BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb137BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl138BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb135BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl136BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb128BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl129BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb126BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl127BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb124BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl125BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb117BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl118BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb115BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl116BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb113BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl114BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb106BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl107BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb104BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl105BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb102BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl103BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb095BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl096BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb093BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl094BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb091BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl092BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl299BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl288BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl277BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl266BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl255BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl244BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl233BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl222BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl211BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl200BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl189BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl178BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl167BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl156BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl145BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl134BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl123BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl112BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl101BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl298BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl287BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl276BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl265BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl254BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl243BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl232BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl221BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl210BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl199BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl188BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl177BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl166BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl155BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl144BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl133BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl122BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl111BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl100BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.spc066BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Me.lin088BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin087BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin086BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin085BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin084BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin083BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin082BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin081BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin080BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin079BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin078BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin077BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin076BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin075BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin074BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin073BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin072BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin071BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin069BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin068BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin067BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin070BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.btn108BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn306BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn295BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn284BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn273BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn262BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn251BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn240BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn229BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn218BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn207BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn196BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn185BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn174BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn163BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn152BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn141BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn130BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn119BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.btn097BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.tpg309BRIVIVEL160F010 = New System.Windows.Forms.TabPage
    Me.pnl323BRIVIVEL160F010 = New System.Windows.Forms.Panel
    Me.lbl348BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl347BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn564BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb565BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl566BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn553BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb554BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl555BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn542BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb543BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl544BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn531BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb532BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl533BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn520BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb521BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl522BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn509BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb510BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl511BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn498BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb499BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl500BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn487BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb488BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl489BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn476BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb477BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl478BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn465BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb466BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl467BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn454BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb455BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl456BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn443BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb444BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl445BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn432BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb433BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl434BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn421BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb422BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl423BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn410BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb411BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl412BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn399BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb400BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl401BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn388BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb389BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl390BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn377BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb378BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl379BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn366BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb367BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl368BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.btn355BRIVIVEL160F010 = New TELREMEX.BT_Button
    Me.cmb356BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl357BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb562BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl563BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb560BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl561BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb558BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl559BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb551BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl552BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb549BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl550BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb547BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl548BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb540BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl541BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb538BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl539BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb536BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl537BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb529BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl530BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb527BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl528BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb525BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl526BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb518BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl519BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb516BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl517BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb514BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl515BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb507BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl508BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb505BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl506BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb503BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl504BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb496BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl497BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb494BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl495BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb492BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl493BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb485BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl486BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb483BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl484BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb481BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl482BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb474BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl475BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb472BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl473BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb470BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl471BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb463BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl464BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb461BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl462BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb459BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl460BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb452BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl453BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb450BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl451BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb448BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl449BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb441BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl442BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb439BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl440BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb437BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl438BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb430BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl431BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb428BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl429BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb426BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl427BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb419BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl420BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb417BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl418BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb415BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl416BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb408BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl409BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb406BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl407BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb404BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl405BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb397BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl398BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb395BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl396BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb393BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl394BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb386BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl387BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb384BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl385BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb382BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl383BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb375BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl376BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb373BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl374BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb371BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl372BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb364BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl365BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb362BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl363BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb360BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl361BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb353BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl354BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb351BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl352BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.cmb349BRIVIVEL160F010 = New TELREMEX.BT_MultiComboBox
    Me.lbl350BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl557BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl546BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl535BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl524BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl513BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl502BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl491BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl480BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl469BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl458BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl447BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl436BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl425BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl414BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl403BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl392BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl381BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl370BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl359BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl556BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl545BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl534BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl523BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl512BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl501BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl490BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl479BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl468BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl457BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl446BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl435BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl424BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl413BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl402BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl391BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl380BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl369BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl358BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.spc324BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Me.lin346BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin345BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin344BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin343BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin342BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin341BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin340BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin339BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin338BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin337BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin336BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin335BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin334BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin333BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin332BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin331BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin330BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin329BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin327BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin326BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin325BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin328BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.pnl310BRIVIVEL160F010 = New System.Windows.Forms.Panel
    Me.btn320BRIVIVEL160F010 = New System.Windows.Forms.Button
    Me.btn322BRIVIVEL160F010 = New System.Windows.Forms.Button
    Me.btn318BRIVIVEL160F010 = New System.Windows.Forms.Button
    Me.lbl315BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl319BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl321BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl316BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.lbl317BRIVIVEL160F010 = New System.Windows.Forms.Label
    Me.spc311BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Me.lin314BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin313BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.lin312BRIVIVEL160F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
    Me.pnl001BRIVIVEL000F010.SuspendLayout()
    Me.pnl003BRIVIVEL160F010.SuspendLayout()
    Me.pnl015BRIVIVEL160F010.SuspendLayout()
    Me.tab050BRIVIVEL160F010.SuspendLayout()
    Me.tpg051BRIVIVEL160F010.SuspendLayout()
    Me.pnl052BRIVIVEL160F010.SuspendLayout()
    Me.pnl065BRIVIVEL160F010.SuspendLayout()
    Me.tpg309BRIVIVEL160F010.SuspendLayout()
    Me.pnl323BRIVIVEL160F010.SuspendLayout()
    Me.pnl310BRIVIVEL160F010.SuspendLayout()
    Me.SuspendLayout()
    '
    'btn005BRIVIVEL000F010
    '
    Me.btn005BRIVIVEL000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(1033, 7)
    Me.btn005BRIVIVEL000F010.TabIndex = 4
    '
    'btn004BRIVIVEL000F010
    '
    Me.btn004BRIVIVEL000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(942, 7)
    Me.btn004BRIVIVEL000F010.TabIndex = 3
    Me.btn004BRIVIVEL000F010.Text = "元に戻す" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
    '
    'lbl002BRIVIVEL000F010
    '
    Me.lbl002BRIVIVEL000F010.Location = New System.Drawing.Point(10, 7)
    Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(97, 35)
    Me.lbl002BRIVIVEL000F010.Text = "監 査"
    '
    'pnl001BRIVIVEL000F010
    '
    Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn001BRIVIVEL160F010)
    Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn002BRIVIVEL160F010)
    Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(1125, 55)
    Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
    Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
    Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
    Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn002BRIVIVEL160F010, 0)
    Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn001BRIVIVEL160F010, 0)
    '
    'btn001BRIVIVEL160F010
    '
    Me.btn001BRIVIVEL160F010.BackColor = System.Drawing.SystemColors.Control
    Me.btn001BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.btn001BRIVIVEL160F010.Location = New System.Drawing.Point(725, 7)
    Me.btn001BRIVIVEL160F010.Name = "btn001BRIVIVEL160F010"
    Me.btn001BRIVIVEL160F010.Size = New System.Drawing.Size(85, 40)
    Me.btn001BRIVIVEL160F010.TabIndex = 1
    Me.btn001BRIVIVEL160F010.TabStop = False
    Me.btn001BRIVIVEL160F010.Text = "＜" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&B)"
    Me.btn001BRIVIVEL160F010.UseVisualStyleBackColor = True
    '
    'btn002BRIVIVEL160F010
    '
    Me.btn002BRIVIVEL160F010.BackColor = System.Drawing.SystemColors.Control
    Me.btn002BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.btn002BRIVIVEL160F010.Location = New System.Drawing.Point(816, 7)
    Me.btn002BRIVIVEL160F010.Name = "btn002BRIVIVEL160F010"
    Me.btn002BRIVIVEL160F010.Size = New System.Drawing.Size(85, 40)
    Me.btn002BRIVIVEL160F010.TabIndex = 2
    Me.btn002BRIVIVEL160F010.TabStop = False
    Me.btn002BRIVIVEL160F010.Text = "＞" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&N)"
    Me.btn002BRIVIVEL160F010.UseVisualStyleBackColor = True
    '
    'pnl003BRIVIVEL160F010
    '
    Me.pnl003BRIVIVEL160F010.BackColor = System.Drawing.Color.LightGray
    Me.pnl003BRIVIVEL160F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl009BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl011BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl010BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl014BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl013BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl012BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl008BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl007BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl006BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl005BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Controls.Add(Me.lbl004BRIVIVEL160F010)
    Me.pnl003BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
    Me.pnl003BRIVIVEL160F010.Location = New System.Drawing.Point(1, 55)
    Me.pnl003BRIVIVEL160F010.Name = "pnl003BRIVIVEL160F010"
    Me.pnl003BRIVIVEL160F010.Size = New System.Drawing.Size(1124, 24)
    Me.pnl003BRIVIVEL160F010.TabIndex = 2
    '
    'lbl009BRIVIVEL160F010
    '
    Me.lbl009BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl009BRIVIVEL160F010.ForeColor = System.Drawing.Color.Navy
    Me.lbl009BRIVIVEL160F010.Location = New System.Drawing.Point(616, 3)
    Me.lbl009BRIVIVEL160F010.Name = "lbl009BRIVIVEL160F010"
    Me.lbl009BRIVIVEL160F010.Size = New System.Drawing.Size(99, 16)
    Me.lbl009BRIVIVEL160F010.TabIndex = 5
    Me.lbl009BRIVIVEL160F010.Tag = ""
    Me.lbl009BRIVIVEL160F010.Text = "9999/99/99"
    Me.lbl009BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lbl011BRIVIVEL160F010
    '
    Me.lbl011BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl011BRIVIVEL160F010.ForeColor = System.Drawing.Color.Navy
    Me.lbl011BRIVIVEL160F010.Location = New System.Drawing.Point(801, 3)
    Me.lbl011BRIVIVEL160F010.Name = "lbl011BRIVIVEL160F010"
    Me.lbl011BRIVIVEL160F010.Size = New System.Drawing.Size(99, 16)
    Me.lbl011BRIVIVEL160F010.TabIndex = 7
    Me.lbl011BRIVIVEL160F010.Tag = ""
    Me.lbl011BRIVIVEL160F010.Text = "9999/99/99"
    Me.lbl011BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lbl010BRIVIVEL160F010
    '
    Me.lbl010BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl010BRIVIVEL160F010.Location = New System.Drawing.Point(749, 3)
    Me.lbl010BRIVIVEL160F010.Name = "lbl010BRIVIVEL160F010"
    Me.lbl010BRIVIVEL160F010.Size = New System.Drawing.Size(60, 16)
    Me.lbl010BRIVIVEL160F010.TabIndex = 6
    Me.lbl010BRIVIVEL160F010.Text = "終了日"
    '
    'lbl014BRIVIVEL160F010
    '
    Me.lbl014BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl014BRIVIVEL160F010.ForeColor = System.Drawing.Color.Navy
    Me.lbl014BRIVIVEL160F010.Location = New System.Drawing.Point(1057, 3)
    Me.lbl014BRIVIVEL160F010.Name = "lbl014BRIVIVEL160F010"
    Me.lbl014BRIVIVEL160F010.Size = New System.Drawing.Size(60, 16)
    Me.lbl014BRIVIVEL160F010.TabIndex = 10
    Me.lbl014BRIVIVEL160F010.Text = "終転帰"
    Me.lbl014BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl013BRIVIVEL160F010
    '
    Me.lbl013BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl013BRIVIVEL160F010.ForeColor = System.Drawing.Color.Navy
    Me.lbl013BRIVIVEL160F010.Location = New System.Drawing.Point(986, 3)
    Me.lbl013BRIVIVEL160F010.Name = "lbl013BRIVIVEL160F010"
    Me.lbl013BRIVIVEL160F010.Size = New System.Drawing.Size(60, 16)
    Me.lbl013BRIVIVEL160F010.TabIndex = 9
    Me.lbl013BRIVIVEL160F010.Text = "終経路"
    Me.lbl013BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl012BRIVIVEL160F010
    '
    Me.lbl012BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl012BRIVIVEL160F010.ForeColor = System.Drawing.Color.Navy
    Me.lbl012BRIVIVEL160F010.Location = New System.Drawing.Point(915, 3)
    Me.lbl012BRIVIVEL160F010.Name = "lbl012BRIVIVEL160F010"
    Me.lbl012BRIVIVEL160F010.Size = New System.Drawing.Size(60, 16)
    Me.lbl012BRIVIVEL160F010.TabIndex = 8
    Me.lbl012BRIVIVEL160F010.Text = "開経路"
    Me.lbl012BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl008BRIVIVEL160F010
    '
    Me.lbl008BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl008BRIVIVEL160F010.Location = New System.Drawing.Point(564, 3)
    Me.lbl008BRIVIVEL160F010.Name = "lbl008BRIVIVEL160F010"
    Me.lbl008BRIVIVEL160F010.Size = New System.Drawing.Size(60, 16)
    Me.lbl008BRIVIVEL160F010.TabIndex = 4
    Me.lbl008BRIVIVEL160F010.Text = "開始日"
    '
    'lbl007BRIVIVEL160F010
    '
    Me.lbl007BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl007BRIVIVEL160F010.ForeColor = System.Drawing.Color.Navy
    Me.lbl007BRIVIVEL160F010.Location = New System.Drawing.Point(501, 3)
    Me.lbl007BRIVIVEL160F010.Name = "lbl007BRIVIVEL160F010"
    Me.lbl007BRIVIVEL160F010.Size = New System.Drawing.Size(60, 16)
    Me.lbl007BRIVIVEL160F010.TabIndex = 3
    Me.lbl007BRIVIVEL160F010.Text = "診療科"
    Me.lbl007BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl006BRIVIVEL160F010
    '
    Me.lbl006BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl006BRIVIVEL160F010.ForeColor = System.Drawing.Color.Navy
    Me.lbl006BRIVIVEL160F010.Location = New System.Drawing.Point(188, 3)
    Me.lbl006BRIVIVEL160F010.Name = "lbl006BRIVIVEL160F010"
    Me.lbl006BRIVIVEL160F010.Size = New System.Drawing.Size(244, 16)
    Me.lbl006BRIVIVEL160F010.TabIndex = 2
    Me.lbl006BRIVIVEL160F010.Text = "患者氏名５６７８９０"
    Me.lbl006BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl005BRIVIVEL160F010
    '
    Me.lbl005BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl005BRIVIVEL160F010.ForeColor = System.Drawing.Color.Navy
    Me.lbl005BRIVIVEL160F010.Location = New System.Drawing.Point(106, 3)
    Me.lbl005BRIVIVEL160F010.Name = "lbl005BRIVIVEL160F010"
    Me.lbl005BRIVIVEL160F010.Size = New System.Drawing.Size(80, 16)
    Me.lbl005BRIVIVEL160F010.TabIndex = 1
    Me.lbl005BRIVIVEL160F010.Text = "999 - 99"
    Me.lbl005BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lbl004BRIVIVEL160F010
    '
    Me.lbl004BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbl004BRIVIVEL160F010.ForeColor = System.Drawing.Color.Navy
    Me.lbl004BRIVIVEL160F010.Location = New System.Drawing.Point(5, 3)
    Me.lbl004BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.lbl004BRIVIVEL160F010.Name = "lbl004BRIVIVEL160F010"
    Me.lbl004BRIVIVEL160F010.Size = New System.Drawing.Size(99, 16)
    Me.lbl004BRIVIVEL160F010.TabIndex = 0
    Me.lbl004BRIVIVEL160F010.Text = "1234567890"
    '
    'pnl015BRIVIVEL160F010
    '
    Me.pnl015BRIVIVEL160F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.btn038BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.btn037BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.btn031BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.cmb034BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl035BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.chk036BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.cmb029BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.cmb024BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.cmb019BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl030BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl025BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl033BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl020BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl028BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl023BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl026BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl021BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl018BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl016BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl032BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl022BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl017BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Controls.Add(Me.lbl027BRIVIVEL160F010)
    Me.pnl015BRIVIVEL160F010.Location = New System.Drawing.Point(1, 79)
    Me.pnl015BRIVIVEL160F010.Name = "pnl015BRIVIVEL160F010"
    Me.pnl015BRIVIVEL160F010.Size = New System.Drawing.Size(1124, 52)
    Me.pnl015BRIVIVEL160F010.TabIndex = 3
    '
    'btn038BRIVIVEL160F010
    '
    Me.btn038BRIVIVEL160F010.Location = New System.Drawing.Point(917, 24)
    Me.btn038BRIVIVEL160F010.Name = "btn038BRIVIVEL160F010"
    Me.btn038BRIVIVEL160F010.Size = New System.Drawing.Size(114, 23)
    Me.btn038BRIVIVEL160F010.TabIndex = 22
    Me.btn038BRIVIVEL160F010.TabStop = False
    Me.btn038BRIVIVEL160F010.Text = "代表医師より"
    Me.btn038BRIVIVEL160F010.UseVisualStyleBackColor = True
    '
    'btn037BRIVIVEL160F010
    '
    Me.btn037BRIVIVEL160F010.Location = New System.Drawing.Point(893, 24)
    Me.btn037BRIVIVEL160F010.Name = "btn037BRIVIVEL160F010"
    Me.btn037BRIVIVEL160F010.Size = New System.Drawing.Size(24, 24)
    Me.btn037BRIVIVEL160F010.TabIndex = 21
    Me.btn037BRIVIVEL160F010.TabStop = False
    Me.btn037BRIVIVEL160F010.UseVisualStyleBackColor = True
    '
    'btn031BRIVIVEL160F010
    '
    Me.btn031BRIVIVEL160F010.ButtonText = "作成者"
    Me.btn031BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.btn031BRIVIVEL160F010.Location = New System.Drawing.Point(433, 24)
    Me.btn031BRIVIVEL160F010.Name = "btn031BRIVIVEL160F010"
    Me.btn031BRIVIVEL160F010.Size = New System.Drawing.Size(74, 23)
    Me.btn031BRIVIVEL160F010.TabIndex = 15
    Me.btn031BRIVIVEL160F010.TabStop = False
    '
    'cmb034BRIVIVEL160F010
    '
    Me.cmb034BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
    Me.cmb034BRIVIVEL160F010.DisplayMember = "STAFF_CD"
    Me.cmb034BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
    Me.cmb034BRIVIVEL160F010.DoctorFlg = True
    Me.cmb034BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmb034BRIVIVEL160F010.DropDownWidth = 338
    Me.cmb034BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmb034BRIVIVEL160F010.FormattingEnabled = True
    Me.cmb034BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
    Me.cmb034BRIVIVEL160F010.LinkControl = "lbl035BRIVIVEL160F010"
    Me.cmb034BRIVIVEL160F010.Location = New System.Drawing.Point(668, 25)
    Me.cmb034BRIVIVEL160F010.MaxLength = 8
    Me.cmb034BRIVIVEL160F010.Name = "cmb034BRIVIVEL160F010"
    Me.cmb034BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
    Me.cmb034BRIVIVEL160F010.StaffCombo = True
    Me.cmb034BRIVIVEL160F010.TabIndex = 18
    Me.cmb034BRIVIVEL160F010.ValueMember = "STAFF_CD"
    '
    'lbl035BRIVIVEL160F010
    '
    Me.lbl035BRIVIVEL160F010.AutoEllipsis = True
    Me.lbl035BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.lbl035BRIVIVEL160F010.Location = New System.Drawing.Point(756, 26)
    Me.lbl035BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
    Me.lbl035BRIVIVEL160F010.Name = "lbl035BRIVIVEL160F010"
    Me.lbl035BRIVIVEL160F010.Size = New System.Drawing.Size(135, C_CTL_COUNT)
    Me.lbl035BRIVIVEL160F010.TabIndex = 19
    Me.lbl035BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chk036BRIVIVEL160F010
    '
    Me.chk036BRIVIVEL160F010.Comment = ""
    Me.chk036BRIVIVEL160F010.LinkControls = New String() {""}
    Me.chk036BRIVIVEL160F010.Location = New System.Drawing.Point(893, 3)
    Me.chk036BRIVIVEL160F010.Name = "chk036BRIVIVEL160F010"
    Me.chk036BRIVIVEL160F010.Size = New System.Drawing.Size(227, 19)
    Me.chk036BRIVIVEL160F010.TabIndex = C_CTL_COUNT
    Me.chk036BRIVIVEL160F010.Text = "サマリ作成者を代表医師へ"
    Me.chk036BRIVIVEL160F010.UseVisualStyleBackColor = True
    '
    'cmb029BRIVIVEL160F010
    '
    Me.cmb029BRIVIVEL160F010.ColWidths = New String() {"2", "40"}
    Me.cmb029BRIVIVEL160F010.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDITEM_MNGSTATUS
    Me.cmb029BRIVIVEL160F010.DisplayMember = "MNGSTATUS_CD"
    Me.cmb029BRIVIVEL160F010.DisplayMemberEx = "MNGSTATUS_NM"
    Me.cmb029BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmb029BRIVIVEL160F010.DropDownWidth = 164
    Me.cmb029BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmb029BRIVIVEL160F010.FormattingEnabled = True
    Me.cmb029BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
    Me.cmb029BRIVIVEL160F010.LinkControl = "lbl030BRIVIVEL160F010"
    Me.cmb029BRIVIVEL160F010.Location = New System.Drawing.Point(668, 1)
    Me.cmb029BRIVIVEL160F010.MaxLength = 2
    Me.cmb029BRIVIVEL160F010.Name = "cmb029BRIVIVEL160F010"
    Me.cmb029BRIVIVEL160F010.Size = New System.Drawing.Size(55, 23)
    Me.cmb029BRIVIVEL160F010.TabIndex = 13
    Me.cmb029BRIVIVEL160F010.ValueMember = "MNGSTATUS_CD"
    Me.InitializeComponentPart2()
    Me.InitializeComponentPart3()
    Me.InitializeComponentPart4()
    Me.InitializeComponentPart5()
    Me.InitializeComponentPart6()
    Me.InitializeComponentPart7()
    Me.InitializeComponentPart8()
    Me.InitializeComponentPart9()
    Me.InitializeComponentPart10()
  End Sub

End Class
