' Holds the state of a form derived from ZALVANO000F010 that works with six grids, and gives the
' two ways to build the form. Several fields are parallel six-entry tables indexed by grid:
' C_GRID_NAME gives the grid, C_GRID_NAME_COL gives its named columns, and C_COL_BYOREKI_NO and
' C_COL_PATIENT_NO give its key column. Each literal column name carries the same three digits as
' its grid, so index 0 pairs dgv038 with c04038 and c10038. Adding or reordering a grid therefore
' means changing every one of these arrays at the same index. LastValueCtl holds control names as
' plain strings, which the compiler does not check against the designer, and the Me.C_COL_*
' lookups in these initializers run before either constructor body calls InitializeComponent.
Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "Member"

    Private pbSetLastValue As Boolean = False

    '***************************前画面の情報

    Private pbLocked As Boolean = False
    Private pbWrite As Boolean = False
    Private pbRead As Boolean = False

    ''' <summary>
    ''' There are six sequence counters, one for each grid, in the same receipt, lend, back, update,
    ''' lend-update and inspect order that C_COL_PATIENT_NO uses. Each one starts at zero for a new
    ''' form.
    ''' </summary>
    Private piSearch_Seq_Receipt As Integer = 0
    Private piSearch_Seq_Lend As Integer = 0
    Private piSearch_Seq_Back As Integer = 0
    Private piSearch_Seq_Update As Integer = 0
    Private piSearch_Seq_LendUpdate As Integer = 0
    Private piSearch_Seq_Inspect As Integer = 0

    ''' <summary>
    ''' VB array bounds are upper indexes, not counts. csSelected therefore has three slots (0 to
    ''' 2), while csAudit and csFinish have two slots each. Any loop over them must use UBound or
    ''' Length, not the declared number.
    ''' </summary>
    Private csSelected(2) As System.Windows.Forms.DataGridViewCellStyle
    Private csAudit(1) As System.Windows.Forms.DataGridViewCellStyle
    Private csFinish(1) As System.Windows.Forms.DataGridViewCellStyle

    ''' <summary>
    ''' These four flags start False. They come in borrower/taker pairs, with one pair named for the
    ''' lend grid and one pair named for the lend-update grid.
    ''' </summary>
    Private pbStaff_Borrower_Lend_Bind As Boolean = False
    Private pbStaff_Taker_Lend_Bind As Boolean = False
    Private pbStaff_Borrower_LendUpdate_Bind As Boolean = False
    Private pbStaff_Taker_LendUpdate_Bind As Boolean = False

    ''' <summary>
    ''' The upper bound of 5 gives six column slots. This matches the six entries of C_GRID_NAME and
    ''' C_COL_PATIENT_NO, so an index into one array lines up with the same grid in the others.
    ''' </summary>
    Private colPatient_No(5) As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Every form starts in eNone, whichever constructor is used, because this is a field
    ''' initializer.
    ''' </summary>
    Private pExeStatusLend As ZALVANO010F010.Enum_ExecStatusLend = ZALVANO010F010.Enum_ExecStatusLend.eNone

#End Region

#Region "Field"

    ''' <summary>最後に選択された項目の配列(コントロール名)</summary>
    Friend LastValueCtl As String() = { _
        "chk003ZALVANO010F010", _
        "chk004ZALVANO010F010", _
        "chk005ZALVANO010F010", _
        "chk006ZALVANO010F010", _
        "chk007ZALVANO010F010", _
        "chk012ZALVANO010F010", _
        "chk015ZALVANO010F010", _
        "rdo019ZALVANO010F010", _
        "rdo020ZALVANO010F010", _
        "rdo021ZALVANO010F010", _
        "rdo022ZALVANO010F010", _
        "chk025ZALVANO010F010", _
        "chk027ZALVANO010F010", _
        "chk028ZALVANO010F010", _
        "rdo069ZALVANO010F010", _
        "rdo070ZALVANO010F010", _
        "rdo112ZALVANO010F010", _
        "rdo113ZALVANO010F010", _
        "rdo118ZALVANO010F010", _
        "rdo119ZALVANO010F010", _
        "rdo125ZALVANO010F010", _
        "rdo126ZALVANO010F010", _
        "cmb478ZALVANO010F010", _
        "chk128ZALVANO010F010", _
        "chk129ZALVANO010F010", _
        "chk130ZALVANO010F010", _
        "chk131ZALVANO010F010", _
        "chk132ZALVANO010F010", _
        "chk136ZALVANO010F010", _
        "chk139ZALVANO010F010", _
        "rdo143ZALVANO010F010", _
        "rdo144ZALVANO010F010", _
        "rdo145ZALVANO010F010", _
        "rdo146ZALVANO010F010", _
        "chk149ZALVANO010F010", _
        "chk151ZALVANO010F010", _
        "chk152ZALVANO010F010", _
        "rdo201ZALVANO010F010", _
        "rdo202ZALVANO010F010", _
        "rdo212ZALVANO010F010", _
        "rdo213ZALVANO010F010", _
        "chk215ZALVANO010F010", _
        "chk216ZALVANO010F010", _
        "chk217ZALVANO010F010", _
        "chk218ZALVANO010F010", _
        "chk219ZALVANO010F010", _
        "rdo223ZALVANO010F010", _
        "rdo224ZALVANO010F010", _
        "rdo225ZALVANO010F010", _
        "rdo226ZALVANO010F010", _
        "rdo227ZALVANO010F010", _
        "chk231ZALVANO010F010", _
        "rdo251ZALVANO010F010", _
        "rdo252ZALVANO010F010", _
        "rdo258ZALVANO010F010", _
        "rdo259ZALVANO010F010", _
        "chk261ZALVANO010F010", _
        "chk262ZALVANO010F010", _
        "chk263ZALVANO010F010", _
        "chk264ZALVANO010F010", _
        "chk265ZALVANO010F010", _
        "chk267ZALVANO010F010", _
        "chk270ZALVANO010F010", _
        "rdo274ZALVANO010F010", _
        "rdo275ZALVANO010F010", _
        "rdo276ZALVANO010F010", _
        "rdo277ZALVANO010F010", _
        "chk281ZALVANO010F010", _
        "chk282ZALVANO010F010", _
        "rdo323ZALVANO010F010", _
        "rdo324ZALVANO010F010", _
        "rdo366ZALVANO010F010", _
        "rdo367ZALVANO010F010", _
        "rdo372ZALVANO010F010", _
        "rdo373ZALVANO010F010", _
        "rdo379ZALVANO010F010", _
        "rdo380ZALVANO010F010", _
        "rdo383ZALVANO010F010", _
        "rdo384ZALVANO010F010", _
        "rdo385ZALVANO010F010", _
        "chk387ZALVANO010F010", _
        "rdo435ZALVANO010F010", _
        "rdo436ZALVANO010F010", _
        "rdo446ZALVANO010F010", _
        "rdo447ZALVANO010F010", _
        "chk450ZALVANO010F010", _
        "chk453ZALVANO010F010", _
        "rdo457ZALVANO010F010", _
        "rdo458ZALVANO010F010", _
        "rdo459ZALVANO010F010", _
        "rdo460ZALVANO010F010", _
        "chk464ZALVANO010F010", _
        "rdo490ZALVANO010F010", _
        "chk491ZALVANO010F010", _
        "tab001ZALVANO010F010"}

    ''' <summary>グリッドの名称</summary>
    Friend C_GRID_NAME As String() = { _
        "dgv038ZALVANO010F010", _
        "dgv162ZALVANO010F010", _
        "dgv241ZALVANO010F010", _
        "dgv292ZALVANO010F010", _
        "dgv397ZALVANO010F010", _
        "dgv474ZALVANO010F010"}

    ''' <summary>グリッドの名称(列)</summary>
    Friend C_GRID_NAME_COL As String()() = { _
        New String(3) {"c10038ZALVANO010F010", "c11038ZALVANO010F010", Me.C_COL_RECEIPT_MNGSTATUS, "c13038ZALVANO010F010"}, _
        New String(4) {"c02162ZALVANO010F010", "c11162ZALVANO010F010", "c12162ZALVANO010F010", Me.C_COL_LEND_MNGSTATUS, "c14162ZALVANO010F010"}, _
        New String(6) {"c02241ZALVANO010F010", "c10241ZALVANO010F010", "c11241ZALVANO010F010", "c12241ZALVANO010F010", "c13241ZALVANO010F010", Me.C_COL_BACK_MNGSTATUS, "c15241ZALVANO010F010"}, _
        New String(3) {"c10292ZALVANO010F010", "c11292ZALVANO010F010", Me.C_COL_UPDATE_MNGSTATUS, "c13292ZALVANO010F010"}, _
        New String(4) {"c02397ZALVANO010F010", "c11397ZALVANO010F010", "c12397ZALVANO010F010", Me.C_COL_LENDUPDATE_MNGSTATUS, "c14397ZALVANO010F010"}, _
        New String(5) {Me.C_COL_INSPECT_AUDIT, "c12474ZALVANO010F010", Me.C_COL_INSPECT_FINISH, Me.C_COL_INSPECT_RECORD_MNGSTATUS, Me.C_COL_INSPECT_ARG_MNGSTATUS, Me.C_COL_INSPECT_SUMMARY_MNGSTATUS}}

    ''' <summary>反転表示の背景色</summary>
    Friend C_REVERSE_BACKCOLOR As System.Drawing.Color = System.Drawing.Color.Green

    ''' <summary>反転表示の文字色</summary>
    Friend C_REVERSE_FORECOLOR As System.Drawing.Color = System.Drawing.Color.White

    ''' <summary>病歴番号キーのヘッダ名称</summary>
    Friend C_COL_BYOREKI_NO As String() = { _
    "c04038ZALVANO010F010", _
    "c05162ZALVANO010F010", _
    "c05241ZALVANO010F010", _
    "c04292ZALVANO010F010", _
    "c05397ZALVANO010F010", _
    "c04474ZALVANO010F010"}

    ''' <summary>患者番号キーのヘッダ名称</summary>
    Friend C_COL_PATIENT_NO As String() = { _
        Me.C_COL_RECEIPT_PATIENT_NO, _
        Me.C_COL_LEND_PATIENT_NO, _
        Me.C_COL_BACK_PATIENT_NO, _
        Me.C_COL_UPDATE_PATIENT_NO, _
        Me.C_COL_LENDUPDATE_PATIENT_NO, _
        Me.C_COL_INSPECT_PATIENT_NO}

    ''' <summary>
    ''' Both captions put the label on the first line and "(F7)" on the second line through vbCrLf.
    ''' They differ only in the label, so swapping one caption for the other keeps the F7 hint in
    ''' place.
    ''' </summary>
    Friend C_LEND_LEND As String = "貸出" & vbCrLf & "(F7)"
    Friend C_LEND_NEXTLEND As String = "次貸出" & vbCrLf & "(F7)"

    ''' <summary>
    ''' These two back colors are different from the green/white reverse-video pair above, so an
    ''' unaudited row or an unfinished row stays distinguishable from a highlighted row.
    ''' </summary>
    Friend CR_UNAUDIT_BACKCOLOR As System.Drawing.Color = System.Drawing.Color.NavajoWhite
    Friend CR_UNFINISH_BACKCOLOR As System.Drawing.Color = System.Drawing.Color.Pink

#End Region

#Region "Constructor"

    ''' <summary>
    ''' This constructor only builds the controls. piSearch_No, peExeMode and the five lend flags
    ''' keep whatever default values their declarations give them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' By the time this body runs, the field initializers above have already filled the grid
    ''' tables. InitializeComponent then creates the controls before any of the arguments are
    ''' stored.
    ''' </summary>
    Public Sub New(ByVal iSearch_No As Integer, ByVal eExeMode As ZALVANO000F010.Enum_ExeMode, ByVal bLendItem1 As Boolean, ByVal bLendItem2 As Boolean, ByVal bLendItem3 As Boolean, ByVal bLendItem4 As Boolean, ByVal bLendItem5 As Boolean)
        InitializeComponent()
        ' The arguments are assigned only after InitializeComponent returns. Code that runs during
        ' control creation therefore still sees the default values, not the caller's values.
        piSearch_No = iSearch_No
        peExeMode = eExeMode
        ' The five Boolean arguments are copied positionally, with bLendItem1 going to pbLendItem1
        ' and so on through 5. Callers must pass them in that exact order because nothing checks
        ' it.
        pbLendItem1 = bLendItem1
        pbLendItem2 = bLendItem2
        pbLendItem3 = bLendItem3
        pbLendItem4 = bLendItem4
        pbLendItem5 = bLendItem5
    End Sub

#End Region

End Class
