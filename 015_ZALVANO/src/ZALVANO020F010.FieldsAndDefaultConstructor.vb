Imports XCM.clsNativeConst
Imports XCM.clsDataUtility
Imports XCM.clsCmbItem
Imports XCM.clsComFnc
Imports TELREMEX.clsConst
Imports XCM.clsInputCheck
Imports XCM.clsUpDownControl
Imports XCM.clsPrintDocument
Imports BRIVIVEL.clsReport
Imports BCP.clsDataGridViewEx
Imports BCM
Imports BRIVIVEL
Imports TELREMEX


Partial Public Class ZALVANO020F010 
    Inherits ZALVANO000F010


    ''' <summary>検索条件指定モード</summary>
    Private pbExclusive As Boolean = False

    '-----フォームローカル変数-----'
    ''' <summary>選択状態を示す色</summary>
    Dim csSelected() As DataGridViewCellStyle = New DataGridViewCellStyle(2) {}

    ''' <summary>テキストカラム表示制御用配列</summary>
    Dim csTextColStatus() As DataGridViewColumn = New DataGridViewColumn(2) {}

    ''' <summary>前回の検索時に比較対象となる値をフォーム上の値で保持</summary>
    Private LastValueCtl() As String = {
        "rdo066ZALVANO020F010", "rdo067ZALVANO020F010", "rdo073ZALVANO020F010", "rdo074ZALVANO020F010",
        "rdo077ZALVANO020F010", "rdo078ZALVANO020F010", "rdo081ZALVANO020F010", "rdo082ZALVANO020F010",
        "chk084ZALVANO020F010", "chk085ZALVANO020F010", "chk086ZALVANO020F010", "chk087ZALVANO020F010",
        "chk088ZALVANO020F010", "chk091ZALVANO020F010", "rdo100ZALVANO020F010", "rdo101ZALVANO020F010",
        "rdo102ZALVANO020F010", "rdo127ZALVANO020F010", "rdo128ZALVANO020F010", "rdo134ZALVANO020F010",
        "rdo135ZALVANO020F010", "rdo138ZALVANO020F010", "rdo139ZALVANO020F010", "rdo142ZALVANO020F010",
        "rdo143ZALVANO020F010", "rdo172ZALVANO020F010", "rdo173ZALVANO020F010", "rdo179ZALVANO020F010",
        "rdo180ZALVANO020F010", "rdo183ZALVANO020F010", "rdo184ZALVANO020F010"}

    ''' <summary>グリッドビュー名</summary>
    Private C_GRID_NAME() As String = {"dgv053ZALVANO020F010", "dgv120ZALVANO020F010", "dgv156ZALVANO020F010"}

    ''' <summary>グリッドビューの列名</summary>
    Private C_GRID_NAME_COL()() As String = {
        New String() {"c14053ZALVANO020F010"},
        New String() {"c06120ZALVANO020F010", "c07120ZALVANO020F010", "c08120ZALVANO020F010", "c09120ZALVANO020F010",
                      "c10120ZALVANO020F010", "c11120ZALVANO020F010", "c12120ZALVANO020F010", "c13120ZALVANO020F010",
                      "c14120ZALVANO020F010", "c15120ZALVANO020F010"},
        New String() {"c07156ZALVANO020F010", "c08156ZALVANO020F010", "c09156ZALVANO020F010", "c10156ZALVANO020F010",
                      "c11156ZALVANO020F010", "c12156ZALVANO020F010"}}

    ''' <summary>グリッドビューの配列列名</summary>
    Private C_GRID_NAME_STATUS() As String = {"c13053ZALVANO020F010", "c14120ZALVANO020F010", "c14156ZALVANO020F010"}

    ''' <summary>選択状態の背景色</summary>
    Private C_REVERSE_BACKCOLOR As Color = clsConst.CST_PATIENT_COLOR

    ''' <summary>選択状態の文字色</summary>
    Private C_REVERSE_FORECOLOR As Color = Color.White

    ''' <summary>印刷項目制御配列(Return方向)</summary>
    Private C_PRT_CTLS_Return() As PrtCtlInfo = {
        New PrtCtlInfo("pnl065ZALVANO020F010", Enum_PrtCtlDspMode.Both),
        New PrtCtlInfo("lbl071ZALVANO020F010", Enum_PrtCtlDspMode.Report),
        New PrtCtlInfo("grp072ZALVANO020F010", Enum_PrtCtlDspMode.Report),
        New PrtCtlInfo("lbl075ZALVANO020F010", Enum_PrtCtlDspMode.Report),
        New PrtCtlInfo("grp076ZALVANO020F010", Enum_PrtCtlDspMode.Report),
        New PrtCtlInfo("grp080ZALVANO020F010", Enum_PrtCtlDspMode.Both)}

    ''' <summary>印刷項目制御配列(BACK方向)</summary>
    Private C_PRT_CTLS_Back() As PrtCtlInfo = {
        New PrtCtlInfo("pnl126ZALVANO020F010", Enum_PrtCtlDspMode.Both),
        New PrtCtlInfo("lbl132ZALVANO020F010", Enum_PrtCtlDspMode.Report),
        New PrtCtlInfo("grp133ZALVANO020F010", Enum_PrtCtlDspMode.Report),
        New PrtCtlInfo("lbl136ZALVANO020F010", Enum_PrtCtlDspMode.Report),
        New PrtCtlInfo("grp137ZALVANO020F010", Enum_PrtCtlDspMode.Report),
        New PrtCtlInfo("grp141ZALVANO020F010", Enum_PrtCtlDspMode.Both)}

    ''' <summary>印刷項目制御配列(Prepare方向)</summary>
    Private C_PRT_CTLS_Prepare() As PrtCtlInfo = {
        New PrtCtlInfo("pnl171ZALVANO020F010", Enum_PrtCtlDspMode.Both),
        New PrtCtlInfo("lbl177ZALVANO020F010", Enum_PrtCtlDspMode.Report),
        New PrtCtlInfo("grp178ZALVANO020F010", Enum_PrtCtlDspMode.Report),
        New PrtCtlInfo("grp182ZALVANO020F010", Enum_PrtCtlDspMode.Both)}

    ''' <summary>返却整理データソート順序(Return方向)</summary>
    Private C_RETURN_ORDER() As String = {
        Nothing,
        " HSP_DEPT_DSPORDER,HSP_DEPT_CD,HSP_DOCTOR_DSPORDER,HSP_DOCTOR_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " HSP_DOCTOR_DSPORDER,HSP_DOCTOR_CD,HSP_DEPT_DSPORDER,HSP_DEPT_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " HSP_DEPT_DSPORDER,HSP_DEPT_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " HSP_WARD_DSPORDER,HSP_WARD_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " CH_DEPT_DSPORDER,CH_DEPT_CD,CH_DOCTOR_DSPORDER,CH_DOCTOR_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " CH_DOCTOR_DSPORDER,CH_DOCTOR_CD,CH_DEPT_DSPORDER,CH_DEPT_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " CH_DEPT_DSPORDER,CH_DEPT_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " CH_WARD_DSPORDER,CH_WARD_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,SUMMARY_MAKER_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR001_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR002_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR003_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR004_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR005_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR006_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR007_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR008_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR009_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR010_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR011_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR012_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR013_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR014_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR015_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR016_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR017_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR018_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR019_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR020_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR021_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR022_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR023_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR024_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR025_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR026_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR027_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR028_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR029_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR030_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR031_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR032_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR033_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR034_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR035_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR036_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR037_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR038_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR039_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC",
        " SUMMARY_MAKER_DSPORDER,DOCTOR040_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC"}

    ''' <summary>GridView上で監査の医師の列を表現するDoctor番号の配列</summary>
    Private C_INSPECT_DOCTOR_NO() As Integer = {
        0, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20,
        21, 22, 23, 24, 25, 26, 27, 28, 29, 30,
        31, 32, 33, 34, 35, 36, 37, 38, 39, 40,
        41, 42, 43, 44, 45, 46, 47, 48, 49, 50}

    ''' <summary>GridView上で監査の医師の列を表現する割当項目名の配列</summary>
    Private C_INSPECT_DOCTOR_ITEMNM() As String = {
        String.Empty,
        "DOCTOR001_CD", "DOCTOR002_CD", "DOCTOR003_CD", "DOCTOR004_CD", "DOCTOR005_CD",
        "DOCTOR006_CD", "DOCTOR007_CD", "DOCTOR008_CD", "DOCTOR009_CD", "DOCTOR010_CD",
        "DOCTOR011_CD", "DOCTOR012_CD", "DOCTOR013_CD", "DOCTOR014_CD", "DOCTOR015_CD",
        "DOCTOR016_CD", "DOCTOR017_CD", "DOCTOR018_CD", "DOCTOR019_CD", "DOCTOR020_CD",
        "DOCTOR021_CD", "DOCTOR022_CD", "DOCTOR023_CD", "DOCTOR024_CD", "DOCTOR025_CD",
        "DOCTOR026_CD", "DOCTOR027_CD", "DOCTOR028_CD", "DOCTOR029_CD", "DOCTOR030_CD",
        "DOCTOR031_CD", "DOCTOR032_CD", "DOCTOR033_CD", "DOCTOR034_CD", "DOCTOR035_CD",
        "DOCTOR036_CD", "DOCTOR037_CD", "DOCTOR038_CD", "DOCTOR039_CD", "DOCTOR040_CD"}

    ''' <summary>返却整理データソート順序(Return方向、コード名称への変換前)</summary>
    Private SortBeforeReturn() As String = {
        "DEPT_RNM", "WARD_RNM", "OUT_HSP_CNL_RNM", "OUT_HSP_OUTCOME_RNM",
        "DOCTOR_NM", "MNGSTATUS1_RNM", "SUMMARY_MAKER_NM"}

    ''' <summary>返却整理データソート順序(Return方向、区分の並び順決めコードカラムへの変換後)</summary>
    Private SortAfterKey1Return() As String = {
        "DEPT_DSPORDER", "WARD_DSPORDER", "OUT_HSP_CNL_DSPORDER", "OUT_HSP_OUTCOME_DSPORDER",
        "DOCTOR_DSPORDER", "MNGSTATUS_DSPORDER", "SUMMARY_MAKER_DSPORDER"}

    ''' <summary>返却整理データソート順序(Return方向、コードカラムへの変換後)</summary>
    Private SortAfterKey2Return() As String = {
        "DEPT_CD", "WARD_CD", "OUT_HSP_END_CNL_CD", "OUT_HSP_END_OUTCOME_CD",
        "DOCTOR_CD", "MNGSTATUS_CD", "SUMMARY_MAKER_CD"}

    ''' <summary>貸出整理データソート順序(BACK方向)</summary>
    Private C_BACK_ORDER() As String = {
        String.Empty,
        " BORROWERDIV_DSPORDER,BORROWER_DIV,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC,LENDITEM_CD",
        " BORROWER_NM,BORROWER_DSPORDER,BORROWER_CD,BORROWERDIV_DSPORDER,BORROWER_DIV,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC,LENDITEM_CD",
        " LCT_DSPORDER,LCT_CD,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC,LENDITEM_CD",
        " PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC,LENDITEM_CD"}

    ''' <summary>貸出整理データソート順序(BACK方向、コード名称への変換前)</summary>
    Private SortBeforeBack() As String = {
        "HISTORY_NO", "LENDITEM_RNM", "LENDAIM_RNM", "BORROWERDIV_RNM",
        "BORROWER_NM", "LCT_RNM", "MNGSTATUS1_RNM"}

    ''' <summary>貸出整理データソート順序(BACK方向、区分の並び順決めコードカラムへの変換後)</summary>
    Private SortAfterKey1Back() As String = {
        "HSP_HISTORY_NO", String.Empty, "LENDAIM_DSPORDER", "BORROWERDIV_DSPORDER",
        "BORROWER_DSPORDER", "LCT_DSPORDER", "MNGSTATUS_DSPORDER"}

    ''' <summary>貸出整理データソート順序(BACK方向、コードカラムへの変換後)</summary>
    Private SortAfterKey2Back() As String = {
        "CH_NO", "LENDITEM_CD", "LENDAIM_CD", "BORROWER_DIV",
        "BORROWER_CD", "LCT_CD", "MNGSTATUS_CD"}

    ''' <summary>貸出準備データソート順序(Prepare方向、コード名称への変換前)</summary>
    Private SortBeforePrepare() As String = {
        "HISTORY_NO", "LENDITEM_RNM", "LENDAIM_RNM", "BORROWERDIV_RNM",
        "BORROWER_NM", "MNGSTATUS1_RNM"}

    ''' <summary>貸出準備データソート順序(Prepare方向、区分の並び順決めコードカラムへの変換後)</summary>
    Private SortAfterKey1Prepare() As String = {
        "HSP_HISTORY_NO", String.Empty, "LENDAIM_DSPORDER", "BORROWERDIV_DSPORDER",
        "BORROWER_DSPORDER", "MNGSTATUS_DSPORDER"}

    ''' <summary>貸出準備データソート順序(Prepare方向、コードカラムへの変換後)</summary>
    Private SortAfterKey2Prepare() As String = {
        "CH_NO", "LENDITEM_CD", "LENDAIM_CD", "BORROWER_DIV",
        "BORROWER_CD", "MNGSTATUS_CD"}


#Region "スタッフ情報関連"

#End Region

    ''' <summary>
    ''' Creates the form with designer controls built first, then puts every mode field into its
    ''' starting state. The field initializers above, including the control-name, sort-order and
    ''' doctor tables, have already run by this point, because Visual Basic runs them after the base
    ''' constructor and before the rest of this body.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This reset and those that follow come after InitializeComponent. Designer code that runs
        ' during initialization and writes these fields is therefore overwritten, and each field
        ' starts from the value given here.
        pSearch_No = 0
        ' Assigning Nothing to an enum variable stores the enum's zero value, not a null. A run
        ' mode whose member is zero therefore looks the same as "not yet set", and comparing
        ' peExeMode with Nothing is really a comparison with zero.
        peExeMode = Nothing
        ' The five management-item flags are cleared together here. If a flag is added to the
        ' group above, it needs a matching line in this block to start in the same state.
        pMngItemMode1 = False
        ' Because these resets run inside New, a caller that needs a flag to start as True must
        ' set it on the form after New returns; the constructor never runs again for that
        ' instance, so it cannot clear the flag a second time.
        pMngItemMode2 = False
        pMngItemMode3 = False
        pMngItemMode4 = False
        pMngItemMode5 = False
        ' This is the last field reset. Nothing else runs in the constructor after it, so the
        ' form's starting state is fixed once this line has run.
        pSettingReceiptDt = False
    End Sub

End Class
