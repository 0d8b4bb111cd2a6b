' Builds the data for three kinds of reminder output (the 返納督促 list, the 返却督促 list and the 返却督促準備
' list) from the rows ticked in the form's grids, and writes a count table into an Excel template.
' Each GetPrintData method copies the selected grid rows, sorts them, adds extra columns, lets a
' SetColInfo method read the form settings into a private structure, lets a SetInfo method fill
' each row, and returns an ArrayList holding a copy of the table and a condition structure. Each
' SetColInfo step must run before its SetInfo step, because the per-row code reads pColInfReturn,
' pColInfBack or pColInfPrepare, and the 返納 path also needs dtStatus loaded there.
' GetCountDataReturn groups the selected rows into counts, and exePutCountCommon passes them
' through GetPrintSettingExcel and exePutExcel, which fill the template's parameter and data
' sheets and run a macro. DelWorkTbl clears this host's rows from the report work tables.
Option Explicit On
Imports BCP.clsCom
Imports System.Runtime.InteropServices
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst
Imports TELREMEX.clsDB
Imports TELREMEX.frmBase
Imports BRIVIVEL
Imports BRIVIVEL.clsExcel
Imports BRIVIVEL.clsExcel.datComboList

Imports BRIVIVEL.clsXTO_ORDER_BRWRTBL
Imports BRIVIVEL.datXCH_MENU
Imports BRIVIVEL.clsXCH_MENU
Imports BRIVIVEL.clsXTO_DEPT_BRWRAUTH
Imports BRIVIVEL.clsXTO_WARD_BRWRAUTH
Imports BRIVIVEL.clsXTO_BINDER_BRWRAUTH
Imports TELREMEX.datEnv
Imports BRIVIVEL.clsCopyCHRCD
Imports BRIVIVEL.clsXTM_LCT
Imports BRIVIVEL.clsXTO_INDIVI_BRWRAUTH
Imports BRIVIVEL.clsXTO_ORDER_AUTH_CH
Imports BRIVIVEL.clsQUAVOTEC_CH_DOCUMENTCLAIMS
Imports BRIVIVEL.clsXTM_DOCUMENTCLAIMS


Imports BRIVIVEL.clsLORRIRIA_LENDITM
Imports BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS
Imports BRIVIVEL.clsXTM_PRINTSETTING_EXCEL
Imports BRIVIVEL.clsXTM_HSPNAME
Imports XCM.datObj

' ---------------------------------------------------------------------------------------------------------
' クラス名:返納督促
' ----------------------------------------------------------------------------------------------------------

Partial Public NotInheritable Class clsZALVANO020F010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>com</summary>
    Private cliCom As New BRIVIVEL.clsCom

    ''' <summary>
    ''' Created anew at the start of every public method except Dispose. GetSummaryStatus reads the
    ''' chart's item record through it, so any path that reaches GetSummaryStatus must first pass
    ''' through one of those methods.
    ''' </summary>
    Private cliLORRIRIA_LENDITM As BRIVIVEL.clsLORRIRIA_LENDITM
    ''' <summary>
    ''' Source of dtStatus: SetColInfoReturn calls its getAll. Like the field above, it is rebuilt
    ''' at the start of each public method except Dispose, so it never carries state from one call
    ''' to the next.
    ''' </summary>
    Private cliMTM_LENDITEM_MNGSTATUS As BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

    ''' <summary>
    ''' Holds the status master rows loaded by SetColInfoReturn. GetSummaryStatus filters it by
    ''' LENDITEM_CD and MNGSTATUS_CD to get MNGSTATUS1_RNM. It is the only field whose object
    ''' Dispose(True) disposes rather than just drops.
    ''' </summary>
    Private dtStatus As DataTable

    ''' <summary>貸出物品コード</summary>
    Private pLendItemCd As String

    ''' <summary>管理単位コード</summary>
    Private pUnitCd As String

    ''' <summary>返納督促 共通列情報構造体</summary>
    Private pColInfReturn As ColInfo_Return

    ''' <summary>返納督促 並び順</summary>
    Private pReturnOrder As ZALVANO020F010.Enum_ReturnOrder

    ''' <summary>返却督促 共通列情報構造体</summary>
    Private pColInfBack As ColInfo_Back

    ''' <summary>返却督促 並び順</summary>
    Private pBackOrder As ZALVANO020F010.Enum_BackOrder

    ''' <summary>返却督促準備 共通列情報構造体</summary>
    Private pColInfPrepare As ColInfo_Prepare

    ''' <summary>並び順Sql文</summary>
    Private pOrderStatement As String

    ''' <summary>キャラクタ:","</summary>
    Private Const CST_CHR_COMMA As Char = ","c

    ''' <summary>数値:0</summary>
    Private Const CST_INT_ZERO As Integer = 0

    ''' <summary>数値:1</summary>
    Private Const CST_INT_ONE As Integer = 1

    ''' <summary>数値:2</summary>
    Private Const CST_INT_TWO As Integer = 2

    ''' <summary>文字列:"!"</summary>
    Private Const CST_EXCLAMATION_MARK As String = "!"

    ''' <summary>文字列:"."</summary>
    Private Const CST_DOT As String = "."

    ''' <summary>友好名称表示用コード：1 部署名</summary>
    Private Const CST_DSP_DPM_NM As String = "1"

#Region "印刷ID(定数)"
    ''' <summary>返納督促 メイン</summary>
    Public Const PRT_ID_ZALVANO020R010 As String = "ZALVANO020R010"

    ''' <summary>返納督促 レポート一覧</summary>
    Public Const PRT_ID_ZALVANO020R011 As String = "ZALVANO020R011"

    ''' <summary>返納督促 レポート一覧(品名対象者)</summary>
    Public Const PRT_ID_ZALVANO020R012 As String = "ZALVANO020R012"

    ''' <summary>返納督促 レポート一覧(品名病歴番号対象者)</summary>
    Public Const PRT_ID_ZALVANO020R013 As String = "ZALVANO020R013"

    ''' <summary>返却督促 メイン</summary>
    Public Const PRT_ID_ZALVANO020R080 As String = "ZALVANO020R080"

    ''' <summary>返却督促 レポート一覧</summary>
    Public Const PRT_ID_ZALVANO020R081 As String = "ZALVANO020R081"

    ''' <summary>返却督促準備 メイン</summary>
    Public Const PRT_ID_ZALVANO020R090 As String = "ZALVANO020R090"

    ''' <summary>返却督促準備 レポート一覧</summary>
    Public Const PRT_ID_ZALVANO020R091 As String = "ZALVANO020R091"

    ''' <summary>返納督促 件数集計表(全件表示)</summary>
    Public Const PRT_ID_ZALVANO020E010 As String = "ZALVANO020E010"

    ''' <summary>返納督促 件数集計表(科・病棟)</summary>
    Public Const PRT_ID_ZALVANO020E011 As String = "ZALVANO020E011"

    ''' <summary>返却督促 件数集計表</summary>
    Public Const PRT_ID_ZALVANO020E080 As String = "ZALVANO020E080"

    ''' <summary>返却督促準備 件数集計表</summary>
    Public Const PRT_ID_ZALVANO020E090 As String = "ZALVANO020E090"

    ''' <summary>返納督促 一覧(主治療科併診科別)</summary>
    Public Const PRT_ID_ZALVANO020E020 As String = "ZALVANO020E020"

    ''' <summary>返納督促 一覧(主治療科病棟別)</summary>
    Public Const PRT_ID_ZALVANO020E030 As String = "ZALVANO020E030"

    ''' <summary>返納督促 一覧(主治療科入退院科別)</summary>
    Public Const PRT_ID_ZALVANO020E040 As String = "ZALVANO020E040"

    ''' <summary>返納督促 集約者部署別</summary>
    Public Const PRT_ID_ZALVANO020E050 As String = "ZALVANO020E050"

    ''' <summary>返納督促 一覧(主治療科入退院科別) 返納者別　ZALVANO020E060</summary>
    Public Const PRT_ID_ZALVANO020E060 As String = "ZALVANO020E060"
    ''' <summary>
    ''' Excel count table chosen by GetCountDataReturn when pbGroupByDoctor is True. It takes the
    ''' place of the order-based IDs E020 to E060 for that call only.
    ''' </summary>
    Public Const PRT_ID_ZALVANO020E070 As String = "ZALVANO020E070"
#End Region

    ''' <summary>
    ''' Removed from each piece of the order string in SetColInfoReturn and SetColInfoBack, so that
    ''' a piece such as "X DESC" yields the bare column name X, which is then used to read the
    ''' grouping value from the row.
    ''' </summary>
    Private Const CST_SORT_DESC As String = "DESC"

    ''' <summary>文字列:"-"</summary>
    Private Const C_SPLITER As String = "-"

    ''' <summary>
    ''' フォーム表示
    ''' </summary>
    Private Enum Enum_Display
        ''' <summary>非表示</summary>
        NoneDisplay = 0

        ''' <summary>表示</summary>
        Display = 1
    End Enum

    ''' <summary>
    ''' 出力対象テーブル内の対行、対象列を識別するキー
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_IdentificationNo As Integer
        ''' <summary>返納督促</summary>
        No_Return = 1
        ''' <summary>返却督促</summary>
        No_Back
        ''' <summary>返却督促準備</summary>
        No_Prepare
    End Enum

    ''' <summary>
    ''' ExcelReport印刷時マクロ定義
    ''' </summary>
    Public Enum Enum_RunMacroMode
        ''' <summary>なにもしない</summary>
        NoMacro
        ''' <summary>印刷時にマクロを実行</summary>
        PrintMacro
        ''' <summary>印刷時にマクロを実行しない</summary>
        NotPrintMacro
    End Enum

    ''' <summary>並べる順 08:返納者、09:返納者病棟</summary>
    Private Const CST_MAX_ORDER_NM As Integer = 8

    ''' <summary>ワークテーブル削除SQL</summary>
    Private ReadOnly DEL_PRT_WORK_SQL() As String = {
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND CH_STAFFDIV_NM = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND CH_DOCTOR_NM = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER1_INT = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER2_INT = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND HSP_DEPT_NM = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND HSP_DOCTOR_NM = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER1_INT = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER2_INT = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND HSP_DEPT_NM = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND HSP_DEPT_RESPONSIBLE_PERSON = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER1_INT = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER2_INT = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND HSP_WARD_NM = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND HSP_WARD_RESPONSIBLE_PERSON = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER1_INT = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER2_INT = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND CH_DEPT_NM = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND CH_DOCTOR_NM = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER1_INT = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER2_INT = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND CH_STAFFDIV_NM = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND CH_DOCTOR_NM = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER1_INT = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER2_INT = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND CH_DEPT_NM = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND CH_DEPT_RESPONSIBLE_PERSON = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER1_INT = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER2_INT = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND CH_WARD_NM = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND CH_WARD_RESPONSIBLE_PERSON = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER1_INT = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER2_INT = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND SUMMARY_MAKER_STAFFDIV_NM = '0' ",
                                         "DELETE FROM XTW_HEADERDETAIL_WORK WHERE HOST_NM = @HOST_NM AND SUMMARY_MAKER_NM = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER1_INT = '0' ",
                                         "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM AND HEADER2_INT = '0' "
                                         }

    ''' <summary>将来経営分析のため追加した列（返納督促）0は必ず後ろ</summary>
    Private ReadOnly AddCol_Return_Str() As String = {
                                         "CH_STAFFDIV_NM",
                                         "CH_DOCTOR_NM",
                                         "GROUP1_CD",
                                         "GROUP2_CD",
                                         "DESTINATION1",
                                         "DESTINATION2",
                                         "FROM_INTERVAL",
                                         "TO_INTERVAL",
                                         "SUMMARY_MNGSTATUS_CD",
                                         "HSP_DEPT_NM",
                                         "HSP_DOCTOR_NM",
                                         "SUMMARY_MNGSTATUS1_RNM",
                                         "CH_FROM_CNG_DEPT_CD",
                                         "CH_FROM_CNG_DEPT_RNM",
                                         "CH_TO_CNG_DEPT_CD",
                                         "CH_TO_CNG_DEPT_RNM",
                                         "COMMENT",
                                         "INTRODUCED_NM",
                                         "HSP_DEPT_NM",
                                         "HSP_DEPT_RESPONSIBLE_PERSON",
                                         "REFERENCE_NM",
                                         "CHANGE_DEPT_HISTORY",
                                         "HSP_CNG1_DEPT_CD",
                                         "HSP_CNG1_DEPT_RNM",
                                         "HSP_CNG1_START_DT",
                                         "HSP_CNG2_DEPT_CD",
                                         "HSP_CNG2_DEPT_RNM",
                                         "HSP_WARD_NM",
                                         "HSP_WARD_RESPONSIBLE_PERSON",
                                         "HSP_CNG2_START_DT",
                                         "HSP_CNG3_DEPT_CD",
                                         "HSP_CNG3_DEPT_RNM",
                                         "HSP_CNG3_START_DT",
                                         "HSP_CNG4_DEPT_CD",
                                         "HSP_CNG4_DEPT_RNM",
                                         "HSP_CNG4_START_DT",
                                         "CH_DEPT_NM",
                                         "CH_DOCTOR_NM",
                                         "HSP_CNG5_DEPT_CD",
                                         "HSP_CNG5_DEPT_RNM",
                                         "HSP_CNG5_START_DT",
                                         "CH_STAFFDIV_NM",
                                         "CH_DOCTOR_NM",
                                         "CH_DEPT_NM",
                                         "CH_DEPT_RESPONSIBLE_PERSON",
                                         "CH_WARD_NM",
                                         "CH_WARD_RESPONSIBLE_PERSON",
                                         "SUMMARY_MAKER_STAFFDIV_NM",
                                         "SUMMARY_MAKER_NM"
                                         }

    ''' <summary>将来経営分析のため追加した列（返納督促）0は必ず後ろ</summary>
    Private ReadOnly AddCol_Return_Int() As String = {
                                         "SORTKEY1",
                                         "GROUP1_DSPORDER",
                                         "GROUP2_DSPORDER"
                                         }

#Region "ダミーレポート用关联"
    ''' <summary>品名</summary>
    Private ReadOnly Unit_Hsp As New ExcelDspCdInfo(CST_INT_ZERO, "品名・病歴番号")

    ''' <summary>カル庫</summary>
    Private ReadOnly Unit_Ch As New ExcelDspCdInfo(CST_INT_ONE, "カルテ庫(大元)")

    ''' <summary>カル庫(大元)</summary>
    Private ReadOnly Unit_PatientNo As New ExcelDspCdInfo(CST_INT_TWO, "カルテ庫")

    ''' <summary>返納督促時 出力順1</summary>
    Private ReadOnly ReturnOrder_01 As New ExcelDspCdInfo(CST_INT_ZERO, "主治療科・併診科 → 返納科")

    ''' <summary>返納督促時 出力順2</summary>
    Private ReadOnly ReturnOrder_02 As New ExcelDspCdInfo(CST_INT_ONE, "主治療科・併診科 → 返納医師")

    ''' <summary>返納督促時 出力順11</summary>
    Private ReadOnly ReturnOrder_11 As New ExcelDspCdInfo(CST_INT_TWO, "主治療科・併診科 → 返納者の所属科 → 返納者名")

    ''' <summary>返納督促時 出力順12</summary>
    Private ReadOnly ReturnOrder_12 As New ExcelDspCdInfo(ReturnOrder_11.Cd + 1, "返納者の所属科 → 返納者名")

    ''' <summary>返納督促時 出力順3</summary>
    Private ReadOnly ReturnOrder_03 As New ExcelDspCdInfo(ReturnOrder_12.Cd + 1, "主治療科 → 返納科")

    ''' <summary>返納督促時 出力順4</summary>
    Private ReadOnly ReturnOrder_04 As New ExcelDspCdInfo(ReturnOrder_03.Cd + 1, "主治療科 → 病棟")

    ''' <summary>返納督促時 出力順5</summary>
    Private ReadOnly ReturnOrder_05 As New ExcelDspCdInfo(ReturnOrder_04.Cd + 1, "主治療科 → 入退院科")

    ''' <summary>返納督促時 出力順6</summary>
    Private ReadOnly ReturnOrder_06 As New ExcelDspCdInfo(ReturnOrder_05.Cd + 1, "主治療科 → 承認者所属科  → 承認者名")

    ''' <summary>返納督促時 出力順7</summary>
    Private ReadOnly ReturnOrder_20 As New ExcelDspCdInfo(ReturnOrder_06.Cd + 1, "返納予定日 → 病歴番号")

    ''' <summary>返納督促時 出力順8</summary>
    Private ReadOnly ReturnOrder_10 As New ExcelDspCdInfo(ReturnOrder_20.Cd + 1, "集約者部署 → 集約者名")


    ''' <summary>将来経営分析のため追加した列（返却督促）0は必ず後ろ</summary>
    Private ReadOnly AddCol_Back_Str() As String = {
                                         "GROUP1_CD",
                                         "GROUP2_CD",
                                         "GROUP3_CD",
                                         "DESTINATION1",
                                         "DESTINATION2"
                                         }

    ''' <summary>将来経営分析のため追加した列（返却督促）0は必ず後ろ</summary>
    Private ReadOnly AddCol_Back_Int() As String = {
                                         "SORTKEY1",
                                         "GROUP2_DSPORDER",
                                         "GROUP3_DSPORDER",
                                         "TARGET_ORDER"
                                           }

    ''' <summary>返却督促時 出力順1</summary>
    Private ReadOnly BackOrder_01 As New ExcelDspCdInfo(CST_INT_ZERO, "依頼施設")

    ''' <summary>返却督促時 出力順2</summary>
    Private ReadOnly BackOrder_02 As New ExcelDspCdInfo(BackOrder_01.Cd + 1, "依頼施設 → 借用責任者 → 借用者")

    ''' <summary>返却督促時 出力順3</summary>
    Private ReadOnly BackOrder_03 As New ExcelDspCdInfo(CST_INT_TWO, "借用治療時期")

    ''' <summary>返却督促時 出力順4</summary>
    Private ReadOnly BackOrder_04 As New ExcelDspCdInfo(BackOrder_03.Cd + 1, "返納督促日 → 依頼施設")

#End Region

#Region "返納督促準備 専用"
    ''' <summary>将来経営分析のため追加した列（返却督促準備）</summary>
    Private ReadOnly AddCol_Prepare_Int() As String = {
                                         "SORTKEY1"
                                           }
#End Region

#Region "集計用グループキー"
    ''' <summary>集計用グルーピングキー【主治療科併診科→返納先医師】</summary>
    Private ReadOnly GRP_KEY_MainChRepresentativeDoctor_UnitCh As New CntGrpKeyInfo("HSP_DEPT_CD", "HSP_DOCTOR_CD", Nothing, Nothing, "SORTKEY1")

    ''' <summary>集計用グルーピングキー【主治療科併診科→返納先医師】</summary>
    Private ReadOnly GRP_KEY_MainChRepresentativeDoctor_UnitDoctor As New CntGrpKeyInfo("HSP_DEPT_CD", "HSP_DOCTOR_CD", Nothing, Nothing, "SORTKEY1")

    ''' <summary>集計用グルーピングキー【科・担当医師】</summary>
    Private ReadOnly GRP_KEY_EachChRepresentativeDoctor_UnitCh As New CntGrpKeyInfo("HSP_DEPT_CD", "HSP_DOCTOR_CD", "CH_STAFFDIV_CD", "CH_DOCTOR_CD", "SORTKEY1")

    ''' <summary>集計用グルーピングキー【科・担当医師】</summary>
    Private ReadOnly GRP_KEY_EachChRepresentativeDoctor_UnitDoctor As New CntGrpKeyInfo("HSP_DEPT_CD", "HSP_DOCTOR_CD", "CH_STAFFDIV_CD", "CH_DOCTOR_CD", "SORTKEY1")

    ''' <summary>集計用グルーピングキー【主治療科→入退院科】</summary>
    Private ReadOnly GRP_KEY_MainChDept As New CntGrpKeyInfo("HSP_DEPT_CD", "HSP_DEPT_CD", Nothing, Nothing, "SORTKEY1")

    ''' <summary>集計用グルーピングキー【入退院科→病棟】</summary>
    Private ReadOnly GRP_KEY_EachDept As New CntGrpKeyInfo("HSP_DEPT_CD", "HSP_WARD_CD", Nothing, Nothing, "SORTKEY1")

    ''' <summary>集計用グルーピングキー【主治療科→入退院科】</summary>
    Private ReadOnly GRP_KEY_MainChMainWard As New CntGrpKeyInfo("HSP_DEPT_CD", "HSP_DEPT_CD", Nothing, Nothing, "SORTKEY1")

    ''' <summary>集計用グルーピングキー【入退院科→病棟】</summary>
    Private ReadOnly GRP_KEY_EachChMainWard As New CntGrpKeyInfo("HSP_DEPT_CD", "CH_WARD_CD", Nothing, Nothing, "SORTKEY1")

    ''' <summary>集計用グルーピングキー【主治療科→入退院科】</summary>
    Private ReadOnly GRP_KEY_SummaryMaker As New CntGrpKeyInfo("SUMMARY_MAKER_STAFFDIV_CD", "SUMMARY_MAKER_CD", "HSP_DEPT_CD", "HSP_DOCTOR_CD", "SORTKEY1")
#End Region

    ''' <summary>事前に設定されたマクロ名</summary>
    Private Const CST_Macro_Default As String = "Run_PageSet"

#Region "エクセル 列情報定義"
    ''' <summary>Excel件数集計表出力用DataTableの列情報</summary>
    Private ReadOnly ColInfo_CountReturn() As ExcelDataColInfo = {New ExcelDataColInfo("GRP1", "@"),
                                                                  New ExcelDataColInfo("GRP2", "@"),
                                                                  New ExcelDataColInfo("GRP3", "@"),
                                                                  New ExcelDataColInfo("GRP4", "@"),
                                                                  New ExcelDataColInfo("NOT_RETURN_COUNT", "General")}
#End Region

#Region "固定列定義"
    ''' <summary>コード(列)</summary>
    Private Const Col_B As Integer = 2

    ''' <summary>コード(列)</summary>
    Private Const Col_C As Integer = 3

    ''' <summary>印刷数(列)</summary>
    Private Const Col_H As Integer = 8
#End Region

#Region "固定行定義"

    ''' <summary>手入力エリア(行)</summary>
    Private Const Row_1 As Integer = 1

    ''' <summary>手入力エリア(行)</summary>
    Private Const Row_2 As Integer = 2

    ''' <summary>手入力エリア(行)</summary>
    Private Const Row_3 As Integer = 3

    ''' <summary>手入力エリア(行)</summary>
    Private Const Row_4 As Integer = 4

    ''' <summary>手入力エリア(行)</summary>
    Private Const Row_5 As Integer = 5

    ''' <summary>手入力エリア(行)</summary>
    Private Const Row_6 As Integer = 6

    ''' <summary>手入力エリア(行)</summary>
    Private Const Row_7 As Integer = 7

#End Region


    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Sub Dispose(disposing As Boolean)

        ' Only managed references are released. When the method is called with False, nothing here
        ' is cleared.
        If disposing Then

            ' The helper objects and the column structure are simply dropped. They hold no handles
            ' that need closing in the code shown.
            cliCom = Nothing
            cliLORRIRIA_LENDITM = Nothing
            cliMTM_LENDITEM_MNGSTATUS = Nothing

            ' dtStatus may still be Nothing if no 返納 output was built during the object's life,
            ' hence the check before Dispose.
            If dtStatus IsNot Nothing Then
                dtStatus.Dispose()
            End If
            dtStatus = Nothing

            pColInfReturn = Nothing
        End If

    End Sub

    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose

        ' Field cleanup runs first. SuppressFinalize then tells the runtime not to run the
        ' finalizer again for work already done.
        Dispose(True)

        GC.SuppressFinalize(Me)

        MyBase.Finalize()

    End Sub
#Region "返納督促処理"
    ''' <summary>
    ''' 返納督促:出力用データ取得
    ''' </summary>
    ''' <returns>出力用データ・出力条件</returns>
    ''' <remarks>
    ''' 返納督促の出力用の情報を生成し返す
    ''' </remarks>
    Public Function GetPrintDataReturn(ByVal pFrm As ZALVANO020F010) As ArrayList

        ' Returns an ArrayList: item 0 is a copy of the prepared table, or an empty DataTable when
        ' nothing is selected, and item 1 is the ConditionInfo_Return. The working table is
        ' disposed in Finally, so the caller owns only the copy.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返納督促：出力用データ取得 Start")

        Dim dtFromDGV As DataTable = Nothing

        Dim ConditionInfoReturn As New ConditionInfo_Return

        GetPrintDataReturn = Nothing

        Try

            ' Fresh helper objects for this call. SetColInfoReturn (through dtStatus) and
            ' GetSummaryStatus use them later in the same call, so they must exist before either
            ' runs.
            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            '返納督促一覧DataGridViewの準備
            Using dt As DataTable = CType(pFrm.dgv053ZALVANO020F010.DataSource, DataTable)

                ' Nothing is prepared when the grid has no data or no row with SELECTED = '1'.
                ' dtFromDGV then stays Nothing, and the result carries an empty DataTable with
                ' UB_PutCount 0.
                If Not (dt Is Nothing OrElse dt.Select("SELECTED = '1' ").Length <= 0) Then

                    '並び順を取得
                    pReturnOrder = pFrm.GetReturnOrder

                    'オリジナル並び順を取得
                    If Not String.IsNullOrEmpty(dt.DefaultView.Sort) Then
                        ' A sort chosen on screen takes precedence over the order set for
                        ' pReturnOrder, so the output follows the on-screen order.
                        ' SetColInfoReturn takes its group columns from the order setting
                        ' instead.
                        pOrderStatement = dt.DefaultView.Sort
                    Else
                        ' Order string from the form for the chosen order. SetColInfoReturn asks
                        ' the form for the same string again and splits it to find the grouping
                        ' columns, so both uses follow pReturnOrder.
                        pOrderStatement = pFrm.GetSqlOrderReturn(pReturnOrder).Trim
                    End If

                    '----------------------------------------------------------
                    '①ここでは子データ選択してよいことの前提
                    '----------------------------------------------------------

                    '選択されたもの（GRIDから）をコピーして
                    dtFromDGV = dt.Clone

                    '----------------------------------------------------------
                    '選択されたもの（GRIDから）をデータテーブルにコピーして
                    '----------------------------------------------------------
                    dtFromDGV = GetSortedData(pFrm,
                                              cliCom.getTableFromRows(dtFromDGV,
                                                                      dt.Select("SELECTED = '1' ")),
                                              pOrderStatement)

                    'nullを入れるとエラーになってしまうため、あらかじめIntの列を作っておきます。
                    For i As Integer = CST_INT_ZERO To AddCol_Return_Int.GetUpperBound(0)
                        ' Integer columns are created before any row is filled, so that SetInfo
                        ' can store integers in SORTKEY1 and the GROUP display orders. A column
                        ' the grid table already has is left with its own type.
                        If Not dtFromDGV.Columns.Contains(AddCol_Return_Int(i)) Then dtFromDGV.Columns.Add(AddCol_Return_Int(i), GetType(Integer))
                    Next

                    For i As Integer = CST_INT_ZERO To AddCol_Return_Str.GetUpperBound(0)
                        ' The Contains check adds each name once even though AddCol_Return_Str
                        ' repeats several names; CH_DOCTOR_NM, for example, appears three times.
                        ' Without the check, the second Add of a name would throw a
                        ' DuplicateNameException.
                        If Not dtFromDGV.Columns.Contains(AddCol_Return_Str(i)) Then dtFromDGV.Columns.Add(AddCol_Return_Str(i), GetType(String))
                    Next

                    '貸出物品CD
                    pLendItemCd = dtFromDGV.Rows(0)("LENDITEM_CD").ToString
                    '管理単位CD
                    pUnitCd = dtFromDGV.Rows(0)("UNIT_CD").ToString

                    '列情報設定
                    SetColInfoReturn(pFrm)

                    '対象単位による処理の振り分け
                    Select Case pUnitCd

                        ' pLendItemCd and pUnitCd come from the first selected row only, so all
                        ' selected rows are expected to share one item and unit. Unit code "0"
                        ' takes SetInfoReturnHspCh, with the department before and after a
                        ' transfer; every other code takes SetInfoReturnHsp, with up to five
                        ' department changes and the referral names.
                        Case CST_INT_ZERO.ToString
                            dtFromDGV = SetInfoReturnHspCh(pFrm, dtFromDGV)

                        Case Else
                            dtFromDGV = SetInfoReturnHsp(pFrm, dtFromDGV)

                    End Select

                    ' When environment setting ENV_00145 is 1, CHANGE_DEPT_HISTORY is filled on
                    ' the table that the SetInfo step returned. The value is compared after CStr,
                    ' so it is a text setting compared with the number 1.
                    If CStr(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00145)) = CST_INT_ONE Then
                        dtFromDGV = setChange_Dept_History(pFrm, dtFromDGV)
                    End If

                    'DataTableの変更を確定
                    dtFromDGV.AcceptChanges()

                End If

            End Using

            ' Runs even when nothing was selected. It reads the intervals from pColInfReturn,
            ' which SetColInfoReturn sets only on the selected path, so in that case they come
            ' from whatever the structure held before.
            ConditionInfoReturn = GetConditionInfoReturn(pFrm, dtFromDGV)

            GetPrintDataReturn = New ArrayList(CST_INT_ZERO)

            'Resultに設定
            If dtFromDGV IsNot Nothing Then
                ' A copy is returned because dtFromDGV is disposed in Finally right after this.
                GetPrintDataReturn.Add(dtFromDGV.Copy)
            Else
                GetPrintDataReturn.Add(New DataTable)
            End If
            GetPrintDataReturn.Add(ConditionInfoReturn)

        Catch ex As Exception
            Throw
        Finally

            If dtFromDGV IsNot Nothing Then
                dtFromDGV.Dispose()
            End If
            dtFromDGV = Nothing

        End Try

    End Function

    ''' <summary>
    ''' 返納督促:共通列情報設定
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <remarks></remarks>
    Private Sub SetColInfoReturn(ByRef pFrm As ZALVANO020F010)

        ' Reads the form into pColInfReturn: the interval texts, whether destinations and real
        ' names are shown, and which row columns supply GROUP1/GROUP2 and DESTINATION1/2 for the
        ' order in pReturnOrder. The caller must set pReturnOrder first.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返納督促：共通列情報設定 Start")

        Dim StrOrder() As String

        Try

            ' dtStatus is loaded here and read by GetSummaryStatus, so this method must run
            ' before SetInfoReturnHsp or SetInfoReturnHspCh. It splits the order string of the
            ' order setting below.
            dtStatus = cliMTM_LENDITEM_MNGSTATUS.getAll()

            ' Rebuilt on each call, so a field that the Select below does not set starts as
            ' Nothing or False and never keeps a value from an earlier order.
            pColInfReturn = New ColInfo_Return

            ' An interval bound is taken only when its date box is visible and holds text.
            ' Otherwise FROM_INTERVAL or TO_INTERVAL receives an empty string on every row.
            If pFrm.dte017ZALVANO020F010.Visible AndAlso Not String.IsNullOrEmpty(pFrm.dte017ZALVANO020F010.Text) Then
                pColInfReturn.Interval_From = pFrm.dte017ZALVANO020F010.Text

            Else
                pColInfReturn.Interval_From = String.Empty
            End If

            If pFrm.dte019ZALVANO020F010.Visible AndAlso Not String.IsNullOrEmpty(pFrm.dte019ZALVANO020F010.Text) Then
                pColInfReturn.Interval_To = pFrm.dte019ZALVANO020F010.Text

            Else
                pColInfReturn.Interval_To = String.Empty
            End If

            ' Destinations are written only when rdo066 and rdo073 are both checked. The condition
            ' header built in GetConditionInfoReturn looks at rdo073 alone.
            If pFrm.rdo066ZALVANO020F010.Checked = True AndAlso
               pFrm.rdo073ZALVANO020F010.Checked = True Then
                pColInfReturn.DspDestination = True
            Else
                pColInfReturn.DspDestination = False
            End If

            ' When rdo081 is unchecked, DspName is False and both SetInfo methods overwrite
            ' PATIENT_NM and PATIENT_KNM in the copied rows with fixed masks.
            If pFrm.rdo081ZALVANO020F010.Checked = True Then
                pColInfReturn.DspName = True
            Else
                pColInfReturn.DspName = False
            End If

            ' Pieces are taken by position. Piece 0 is the GROUP1 display-order column and piece 1
            ' the GROUP1 code column; pieces 2 and 3 are the same for GROUP2. For an order string
            ' "A, B DESC, C, D", the UnitCh cases get A, B, C and D. Those cases need at least
            ' four pieces and every other case except Period_No needs at least two; fewer raise an
            ' IndexOutOfRangeException.
            StrOrder = pFrm.GetSqlOrderReturn(pReturnOrder).Trim.Split(CST_CHR_COMMA)

            Select Case pReturnOrder
                Case ZALVANO020F010.Enum_ReturnOrder.MainChRepresentativeDoctor_UnitCh
                    pColInfReturn.ColGrp1_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp1_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp2_DspOrder = StrOrder(2).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp2_Cd = StrOrder(3).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColDestination1 = "HSP_DEPT_NM"
                    pColInfReturn.ColDestination2 = "HSP_DOCTOR_NM"

                Case ZALVANO020F010.Enum_ReturnOrder.MainChRepresentativeDoctor_UnitDoctor
                    pColInfReturn.ColGrp1_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp1_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    ' Nothing here and String.Empty in the other cases behave the same. SetInfo
                    ' tests both with String.IsNullOrEmpty and then writes 0 as the display order
                    ' and an empty code.
                    pColInfReturn.ColGrp2_DspOrder = Nothing
                    pColInfReturn.ColGrp2_Cd = Nothing
                    pColInfReturn.ColDestination1 = "HSP_DEPT_NM"
                    pColInfReturn.ColDestination2 = "HSP_DOCTOR_NM"

                Case ZALVANO020F010.Enum_ReturnOrder.MainChDept
                    pColInfReturn.ColGrp1_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp1_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp2_DspOrder = String.Empty
                    pColInfReturn.ColGrp2_Cd = String.Empty
                    pColInfReturn.ColDestination1 = "HSP_DEPT_NM"
                    pColInfReturn.ColDestination2 = "HSP_DEPT_RESPONSIBLE_PERSON"

                Case ZALVANO020F010.Enum_ReturnOrder.MainChMainWard
                    pColInfReturn.ColGrp1_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp1_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp2_DspOrder = String.Empty
                    pColInfReturn.ColGrp2_Cd = String.Empty
                    pColInfReturn.ColDestination1 = "HSP_WARD_NM"
                    pColInfReturn.ColDestination2 = "HSP_WARD_RESPONSIBLE_PERSON"

                Case ZALVANO020F010.Enum_ReturnOrder.EachChRepresentativeDoctor_UnitCh
                    pColInfReturn.ColGrp1_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp1_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp2_DspOrder = StrOrder(2).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp2_Cd = StrOrder(3).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColDestination1 = "CH_DEPT_NM"
                    pColInfReturn.ColDestination2 = "CH_DOCTOR_NM"

                Case ZALVANO020F010.Enum_ReturnOrder.EachChRepresentativeDoctor_UnitDoctor
                    pColInfReturn.ColGrp1_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp1_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp2_DspOrder = Nothing
                    pColInfReturn.ColGrp2_Cd = Nothing
                    pColInfReturn.ColDestination1 = "CH_STAFFDIV_NM"
                    pColInfReturn.ColDestination2 = "CH_DOCTOR_NM"

                Case ZALVANO020F010.Enum_ReturnOrder.EachDept
                    pColInfReturn.ColGrp1_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp1_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp2_DspOrder = String.Empty
                    pColInfReturn.ColGrp2_Cd = String.Empty
                    pColInfReturn.ColDestination1 = "CH_DEPT_NM"
                    pColInfReturn.ColDestination2 = "CH_DEPT_RESPONSIBLE_PERSON"

                Case ZALVANO020F010.Enum_ReturnOrder.EachChMainWard
                    pColInfReturn.ColGrp1_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp1_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp2_DspOrder = String.Empty
                    pColInfReturn.ColGrp2_Cd = String.Empty
                    pColInfReturn.ColDestination1 = "CH_WARD_NM"
                    pColInfReturn.ColDestination2 = "CH_WARD_RESPONSIBLE_PERSON"

                ' Period_No names FROM_INTERVAL and TO_INTERVAL as the group code columns, takes
                ' no display order and writes no destination. The order string is not read for
                ' this case.
                Case ZALVANO020F010.Enum_ReturnOrder.Period_No

                    pColInfReturn.ColGrp1_DspOrder = String.Empty
                    pColInfReturn.ColGrp1_Cd = "FROM_INTERVAL"
                    pColInfReturn.ColGrp2_DspOrder = String.Empty
                    pColInfReturn.ColGrp2_Cd = "TO_INTERVAL"
                    pColInfReturn.ColDestination1 = String.Empty
                    pColInfReturn.ColDestination2 = String.Empty

                ' Covers every remaining order and addresses them by SUMMARY_MAKER_STAFFDIV_NM and
                ' SUMMARY_MAKER_NM, with only GROUP1 taken from the order string.
                Case Else
                    pColInfReturn.ColGrp1_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp1_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfReturn.ColGrp2_DspOrder = String.Empty
                    pColInfReturn.ColGrp2_Cd = String.Empty
                    pColInfReturn.ColDestination1 = "SUMMARY_MAKER_STAFFDIV_NM"
                    pColInfReturn.ColDestination2 = "SUMMARY_MAKER_NM"

            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 返納督促:共通情報設定
    ''' </summary>
    ''' <param name="pFrm">呼び出し元フォーム</param>
    ''' <param name="sPatientNo">病歴番号</param>
    ''' <param name="iHspHistoryNo">入院歴番号</param>
    ''' <param name="iChNo">カルテ番号</param>
    ''' <remarks></remarks>
    Private Function GetSummaryStatus(ByRef pFrm As ZALVANO020F010,
                                      sPatientNo As String,
                                      iHspHistoryNo As Integer,
                                      iChNo As Integer) As SummaryStatus

        ' Returns the managed status of one chart. It needs cliLORRIRIA_LENDITM created by the
        ' public entry point and dtStatus loaded by SetColInfoReturn.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返納督促：共通情報設定 Start")

        Dim TblLORRIRIA_LendItm As Hashtable = Nothing

        Dim st As New SummaryStatus
        Dim dMngStatus As DataRow() = Nothing

        Try
            'ステータス取得
            TblLORRIRIA_LendItm = cliLORRIRIA_LENDITM.getLendItmByLendItmCd(sPatientNo, iHspHistoryNo, iChNo)
            ' The table returned for the chart is indexed with the key "2" and is expected to hold
            ' a datLORRIRIA_LENDITM_ByLendItmCd there. A missing entry gives Nothing, and reading
            ' MNGSTATUS_CD from it raises a NullReferenceException.
            st.StatusCd = DirectCast(TblLORRIRIA_LendItm(CST_INT_TWO.ToString), datLORRIRIA_LENDITM_ByLendItmCd).MNGSTATUS_CD
            If Not String.IsNullOrEmpty(st.StatusCd) Then
                ' Single quotes in the status code are doubled so that the DataTable.Select filter
                ' keeps a valid string literal. With no status code, or no matching master row,
                ' StatusRnm1 stays Nothing.
                dMngStatus = dtStatus.Select("LENDITEM_CD = '" & CST_INT_TWO.ToString & "' AND MNGSTATUS_CD = '" & st.StatusCd.Replace("'", "''") & "'")
                If dMngStatus.Length > 0 Then
                    st.StatusRnm1 = dMngStatus(0)("MNGSTATUS1_RNM").ToString
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            TblLORRIRIA_LendItm = Nothing
            dMngStatus = Nothing
        End Try

        Return st

    End Function

    ''' <summary>
    ''' 返納督促:入退院科歴情報付与
    ''' </summary>
    ''' <param name="pFrm">呼び出し元フォーム</param>
    ''' <param name="dtFrom">出力対象データテーブル</param>
    ''' <remarks></remarks>
    Private Function SetInfoReturnHspCh(ByRef pFrm As ZALVANO020F010,
                                        ByVal dtFrom As DataTable) As DataTable

        ' Works on a copy of dtFrom and returns it. For each row it writes SORTKEY1 (1, 2, 3… in
        ' the incoming sorted order), the GROUP and DESTINATION columns, the intervals, the status
        ' from GetSummaryStatus and, for transferred charts, the department the chart came from
        ' and the one it went to.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返納督促：入退院科歴情報付与 Start")

        Dim st As SummaryStatus
        Dim dtDep As DataTable = Nothing
        Dim dtToRpt As DataTable = Nothing

        Dim iChkPatientNo As String
        Dim iChkHspHistoryNo As Integer
        Dim iChNo As Integer
        Dim iSortKey1 As Integer
        Dim iBaseRow As Integer
        Dim sChngDeptCd1 As String
        Dim sChngDeptNm1 As String
        Dim sChngDeptCd2 As String
        Dim sChngDeptNm2 As String
        Dim sOutHspCnlFixedCd As String
        Dim sHspCnlFixedCd As String

        Try
            ' Both fixed codes are compared with "1" throughout this method, in the entry test,
            ' the backward scan and the forward scan.
            sHspCnlFixedCd = CST_INT_ONE.ToString
            sOutHspCnlFixedCd = CST_INT_ONE.ToString

            'ローカル変数初期化
            iSortKey1 = 1

            'コピー
            dtToRpt = dtFrom.Copy

            'DBオプジェクトの生成
            Using cliDB As New clsDB(ctlConfigData, False)

                '対象行分ループ
                For Each Row As DataRow In dtToRpt.Rows

                    With Row

                        iChkPatientNo = .Item("PATIENT_NO").ToString
                        ' HSP_HISTORY_NO and CH_NO are read through CInt, so every selected row
                        ' must hold numeric values there. A blank or DBNull value raises an
                        ' exception and stops the whole build.
                        iChkHspHistoryNo = CInt(.Item("HSP_HISTORY_NO").ToString)
                        iChNo = CInt(.Item("CH_NO").ToString())

                        'ソート順
                        .Item("SORTKEY1") = iSortKey1

                        '----------------------------------------------------------
                        'グループ用キーの設定
                        '----------------------------------------------------------
                        'グループ1コード
                        If Not String.IsNullOrEmpty(pColInfReturn.ColGrp1_DspOrder) AndAlso Not IsDBNull(.Item(pColInfReturn.ColGrp1_DspOrder)) Then
                            ' A display-order column holding DBNull gives 0, and so does an order
                            ' that names no such column. A non-numeric value makes CInt throw.
                            .Item("GROUP1_DSPORDER") = CInt(.Item(pColInfReturn.ColGrp1_DspOrder).ToString)
                        Else
                            .Item("GROUP1_DSPORDER") = CST_INT_ZERO
                        End If
                        ' The code is copied as text. DBNull or an order without a GROUP1 code
                        ' column gives an empty string, so such rows fall into one group.
                        If Not String.IsNullOrEmpty(pColInfReturn.ColGrp1_Cd) AndAlso Not IsDBNull(.Item(pColInfReturn.ColGrp1_Cd)) Then
                            .Item("GROUP1_CD") = .Item(pColInfReturn.ColGrp1_Cd).ToString
                        Else
                            .Item("GROUP1_CD") = String.Empty
                        End If


                        'グループ2コード
                        If Not String.IsNullOrEmpty(pColInfReturn.ColGrp2_DspOrder) AndAlso Not IsDBNull(.Item(pColInfReturn.ColGrp2_DspOrder)) Then
                            .Item("GROUP2_DSPORDER") = CInt(.Item(pColInfReturn.ColGrp2_DspOrder).ToString)
                        Else
                            .Item("GROUP2_DSPORDER") = CST_INT_ZERO
                        End If

                        If Not String.IsNullOrEmpty(pColInfReturn.ColGrp2_Cd) AndAlso Not IsDBNull(.Item(pColInfReturn.ColGrp2_Cd)) Then
                            .Item("GROUP2_CD") = .Item(pColInfReturn.ColGrp2_Cd).ToString
                        Else
                            .Item("GROUP2_CD") = String.Empty
                        End If

                        '----------------------------------------------------------
                        '宛先に関する情報の設定
                        '----------------------------------------------------------
                        '宛先1に関する設定(*宛先テーブルは未作成※)
                        If pColInfReturn.DspDestination AndAlso Not String.IsNullOrEmpty(pColInfReturn.ColDestination1) Then
                            ' Reads the column named by ColDestination1 from the row itself, so
                            ' that column must exist in the grid table or among the added columns.
                            ' An added column that is still empty gives an empty string here.
                            .Item("DESTINATION1") = .Item(pColInfReturn.ColDestination1).ToString()
                        Else
                            .Item("DESTINATION1") = String.Empty
                        End If

                        '宛先2に関する設定(*宛先テーブルは未作成※)
                        If pColInfReturn.DspDestination AndAlso Not String.IsNullOrEmpty(pColInfReturn.ColDestination2) Then
                            .Item("DESTINATION2") = .Item(pColInfReturn.ColDestination2).ToString()
                        Else
                            .Item("DESTINATION2") = String.Empty
                        End If

                        'インターバル
                        .Item("FROM_INTERVAL") = pColInfReturn.Interval_From
                        .Item("TO_INTERVAL") = pColInfReturn.Interval_To

                        '----------------------------------------------------------
                        '品名病歴単位での処理
                        'サマリからのとり出し
                        'ステータス
                        '----------------------------------------------------------
                        st = GetSummaryStatus(pFrm, iChkPatientNo, iChkHspHistoryNo, iChNo)

                        ' The status code and its name come from GetSummaryStatus, which means one
                        ' database lookup per selected row.
                        .Item("SUMMARY_MNGSTATUS_CD") = st.StatusCd
                        .Item("SUMMARY_MNGSTATUS1_RNM") = st.StatusRnm1

                        ' Masking changes only dtToRpt, which is a copy, so the grid's own rows
                        ' keep the real names.
                        If Not pColInfReturn.DspName Then
                            '氏名
                            .Item("PATIENT_NM") = "＊＊　＊＊＊"
                            .Item("PATIENT_KNM") = "** ***"
                        End If

                        ' Reset for each row, so a row without a qualifying transfer writes empty
                        ' strings rather than the previous row's departments.
                        sChngDeptCd1 = String.Empty
                        sChngDeptNm1 = String.Empty
                        sChngDeptCd2 = String.Empty
                        sChngDeptNm2 = String.Empty


                        '----------------------------------------------------------
                        '転科がある場合、取得
                        '----------------------------------------------------------
                        If (Not IsDBNull(Row.Item("CHANGE_DEPT_CHK")) AndAlso
                            Row.Item("CHANGE_DEPT_CHK") <> CST_INT_ZERO.ToString) AndAlso
                            Not IsDBNull(Row.Item("CH_HSP_CNL_FIXED_CD")) AndAlso
                            Not IsDBNull(Row.Item("CH_OUT_HSP_CNL_FIXED_CD")) AndAlso
                            (Row.Item("CH_HSP_CNL_FIXED_CD").ToString = sHspCnlFixedCd OrElse
                             Row.Item("CH_OUT_HSP_CNL_FIXED_CD").ToString = sOutHspCnlFixedCd) Then

                            ' The chart list is fetched only when CHANGE_DEPT_CHK holds something
                            ' other than "0" and at least one of the row's two fixed codes is "1".
                            ' Otherwise the four CH_FROM/CH_TO columns receive empty strings.
                            dtDep = New DataTable
                            With cliDB
                                ' Lists every chart of this PATIENT_NO and HSP_HISTORY_NO in CH_NO
                                ' order, with both fixed codes and DEPT_RNM (empty when the
                                ' department is missing). Rows before the current chart are
                                ' therefore earlier charts, and rows after it are later ones.
                                .setSQLDa("SELECT  CH_A.CH_NO" &
                                          "  ,CH_A.DEPT_CD" &
                                          "  ,MTM_HSP_CNL.FIXED_CD AS CH_HSP_CNL_FIXED_CD" &
                                          "  ,MTM_OUT_HSP_CNL.FIXED_CD AS CH_OUT_HSP_CNL_FIXED_CD" &
                                          "  ,CASE WHEN MTM_DEPT.DEPT_RNM IS NULL " &
                                          "   THEN '' " &
                                          "   ELSE MTM_DEPT.DEPT_RNM" &
                                          "   END AS DEPT_RNM" &
                                          " FROM LORRIRIA_CH CH_A" &
                                          " LEFT JOIN MTM_HSP_CNL" &
                                          " ON MTM_HSP_CNL.HSP_CNL_CD = CH_A.START_CNL_CD" &
                                          " LEFT JOIN MTM_OUT_HSP_CNL" &
                                          " ON MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD = CH_A.END_CNL_CD" &
                                          " LEFT JOIN MTM_DEPT" &
                                          " ON MTM_DEPT.DEPT_CD = CH_A.DEPT_CD" &
                                          " WHERE CH_A.PATIENT_NO = @PATIENT_NO" &
                                          " AND CH_A.HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                                          " ORDER BY CH_A.CH_NO" _
                                          , False)
                                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@PATIENT_NO", iChkPatientNo)
                                .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                                .setValDa("@HSP_HISTORY_NO", iChkHspHistoryNo)
                                .execQueryDa(dtDep)
                            End With

                            '取得データがある場合
                            If dtDep IsNot Nothing AndAlso dtDep.Rows.Count > CST_INT_ZERO Then
                                'ベースとなる治療機能のカルテ情報を検索
                                For i As Integer = CST_INT_ZERO To dtDep.Rows.Count - CST_INT_ONE
                                    ' The index of the row whose CH_NO equals this chart marks the
                                    ' base. The two scans below start next to it and move outward.
                                    If dtDep.Rows(i).Item("CH_NO").ToString = iChNo.ToString Then
                                        iBaseRow = i
                                        Exit For
                                    End If
                                Next

                                '今回の治療機能の診療科開始を取得
                                If .Item("CH_HSP_CNL_FIXED_CD").ToString = sHspCnlFixedCd Then
                                    ' Scans from the row just before the base back to the first
                                    ' row and overwrites on each match, so the earliest matching
                                    ' chart wins. With base index 3 and matches at rows 2 and 0,
                                    ' the department of row 0 is kept.
                                    For i As Integer = iBaseRow - CST_INT_ONE To CST_INT_ZERO Step -CST_INT_ONE
                                        If dtDep.Rows(i).Item("CH_OUT_HSP_CNL_FIXED_CD").ToString = sOutHspCnlFixedCd Then
                                            sChngDeptCd1 = dtDep.Rows(i).Item("DEPT_CD").ToString
                                            sChngDeptNm1 = dtDep.Rows(i).Item("DEPT_RNM").ToString
                                        End If
                                    Next
                                End If

                                '今回の治療機能の診療科終了を取得
                                If .Item("CH_OUT_HSP_CNL_FIXED_CD").ToString = sOutHspCnlFixedCd Then
                                    ' Runs only when rows follow the base. The scan goes to the
                                    ' last row without stopping, so the last matching chart wins:
                                    ' if rows 4 and 6 match after base 3, row 6's department is
                                    ' kept.
                                    If (iBaseRow + CST_INT_ONE) <= (dtDep.Rows.Count - CST_INT_ONE) Then
                                        For i As Integer = (iBaseRow + CST_INT_ONE) To (dtDep.Rows.Count - CST_INT_ONE)
                                            If dtDep.Rows(i).Item("CH_HSP_CNL_FIXED_CD").ToString = sHspCnlFixedCd Then
                                                sChngDeptCd2 = dtDep.Rows(i).Item("DEPT_CD").ToString
                                                sChngDeptNm2 = dtDep.Rows(i).Item("DEPT_RNM").ToString
                                            End If

                                        Next

                                    End If
                                End If

                            End If

                        End If

                        'カルテ情報に各種情報を設定
                        .Item("CH_FROM_CNG_DEPT_CD") = sChngDeptCd1
                        .Item("CH_FROM_CNG_DEPT_RNM") = sChngDeptNm1
                        .Item("CH_TO_CNG_DEPT_CD") = sChngDeptCd2
                        .Item("CH_TO_CNG_DEPT_RNM") = sChngDeptNm2

                        ' On this path COMMENT comes from CH_COMMENT. SetInfoReturnHsp takes
                        ' MAIN_DPM_COMMENT instead, so the two unit kinds show different comment
                        ' sources.
                        If IsDBNull(Row.Item("CH_COMMENT")) Then
                            .Item("COMMENT") = String.Empty
                        Else
                            .Item("COMMENT") = Row.Item("CH_COMMENT").ToString
                        End If
                    End With

                    ' SORTKEY1 therefore records the position each row had after GetSortedData,
                    ' and the later grouping and reports can restore that order.
                    iSortKey1 += CST_INT_ONE

                Next

            End Using
        Catch ex As Exception
            Throw
        Finally

            st = Nothing

            If dtDep IsNot Nothing Then
                dtDep.Dispose()
            End If
            dtDep = Nothing

        End Try

        Return dtToRpt

    End Function

    ''' <summary>
    ''' 返納督促:入退院情報のみ付与
    ''' </summary>
    ''' <param name="pFrm">呼び出し元フォーム</param>
    ''' <param name="dtFrom">出力対象データテーブル</param>
    ''' <remarks></remarks>
    Private Function SetInfoReturnHsp(ByRef pFrm As ZALVANO020F010,
                                      dtFrom As DataTable) As DataTable

        ' Does the same per-row work as SetInfoReturnHspCh on a copy of dtFrom (group keys,
        ' destinations, intervals, status and name masking). Instead of one transfer pair, it
        ' lists up to five department changes in HSP_CNG1 to HSP_CNG5 and adds INTRODUCED_NM and
        ' REFERENCE_NM.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返納督促：入退院情報のみ付与 Start")

        Dim st As SummaryStatus

        Dim dtDep As DataTable = Nothing
        Dim dtToRpt As DataTable = Nothing

        Dim iChkPatientNo As String
        Dim iChkHspHistoryNo As Integer
        Dim iChNo As Integer
        Dim iSortKey1 As Integer
        Dim iUnitNo As Integer
        Dim iRowCnt As Integer

        ' Five slots (indexes 0 to 4) match the five rows of stColTitle and the TOP(5) limit of
        ' the history query, so the fill loop cannot go past the arrays.
        Dim iDeptSt(4) As String
        Dim sDeptRNmSt(4) As String
        Dim sStartDtSt(4) As String

        '項目列情報(DEPT_CD,DEPT_RNM)
        Dim stColTitle(,) As String = {{"HSP_CNG1_DEPT_CD", "HSP_CNG1_DEPT_RNM", "HSP_CNG1_START_DT"},
                                      {"HSP_CNG2_DEPT_CD", "HSP_CNG2_DEPT_RNM", "HSP_CNG2_START_DT"},
                                      {"HSP_CNG3_DEPT_CD", "HSP_CNG3_DEPT_RNM", "HSP_CNG3_START_DT"},
                                      {"HSP_CNG4_DEPT_CD", "HSP_CNG4_DEPT_RNM", "HSP_CNG4_START_DT"},
                                      {"HSP_CNG5_DEPT_CD", "HSP_CNG5_DEPT_RNM", "HSP_CNG5_START_DT"}
                                      }

        Try

            'ローカル変数の初期化
            iSortKey1 = CST_INT_ONE

            'コピー
            dtToRpt = dtFrom.Copy

            'DBオプジェクトの生成
            Using cliDB As New clsDB(ctlConfigData, False)

                '対象行分ループ
                For Each Row As DataRow In dtToRpt.Rows

                    With Row

                        iChkPatientNo = .Item("PATIENT_NO").ToString
                        iChkHspHistoryNo = CInt(.Item("HSP_HISTORY_NO").ToString)

                        'オールマイティーIDを使わない場合、制度区分によって品名と紐づけるIDが異なる
                        If pUnitCd = CST_INT_TWO.ToString Then
                            ' Unit code "2" takes the history number from
                            ' UNIT_PATIENT_NO_HSP_HISTORY_NO. That number, not HSP_HISTORY_NO, is
                            ' bound to @HSP_HISTORY_NO in the three queries below, while
                            ' GetSummaryStatus still receives HSP_HISTORY_NO.
                            iUnitNo = CInt(.Item("UNIT_PATIENT_NO_HSP_HISTORY_NO").ToString)
                        Else
                            iUnitNo = CInt(.Item("HSP_HISTORY_NO").ToString)

                        End If

                        iChNo = CInt(.Item("CH_NO").ToString())

                        'ソート順
                        .Item("SORTKEY1") = iSortKey1

                        'グループ用キーの設定
                        'グループ１
                        If Not String.IsNullOrEmpty(pColInfReturn.ColGrp1_DspOrder) AndAlso Not IsDBNull(.Item(pColInfReturn.ColGrp1_DspOrder)) Then
                            .Item("GROUP1_DSPORDER") = CInt(.Item(pColInfReturn.ColGrp1_DspOrder).ToString)
                        Else
                            .Item("GROUP1_DSPORDER") = CST_INT_ZERO
                        End If

                        If Not String.IsNullOrEmpty(pColInfReturn.ColGrp1_Cd) AndAlso Not IsDBNull(.Item(pColInfReturn.ColGrp1_Cd)) Then
                            .Item("GROUP1_CD") = .Item(pColInfReturn.ColGrp1_Cd).ToString
                        Else
                            .Item("GROUP1_CD") = String.Empty
                        End If

                        'グループ2
                        If Not String.IsNullOrEmpty(pColInfReturn.ColGrp2_DspOrder) AndAlso Not IsDBNull(.Item(pColInfReturn.ColGrp2_DspOrder)) Then
                            .Item("GROUP2_DSPORDER") = CInt(.Item(pColInfReturn.ColGrp2_DspOrder).ToString)
                        Else
                            .Item("GROUP2_DSPORDER") = CST_INT_ZERO
                        End If

                        If Not String.IsNullOrEmpty(pColInfReturn.ColGrp2_Cd) AndAlso Not IsDBNull(.Item(pColInfReturn.ColGrp2_Cd)) Then
                            .Item("GROUP2_CD") = .Item(pColInfReturn.ColGrp2_Cd).ToString
                        Else
                            .Item("GROUP2_CD") = String.Empty
                        End If

                        '宛先に関する情報の設定
                        '宛先1に関する設定(*宛先テーブルは未作成※)
                        If pColInfReturn.DspDestination AndAlso Not String.IsNullOrEmpty(pColInfReturn.ColDestination1) Then
                            .Item("DESTINATION1") = .Item(pColInfReturn.ColDestination1).ToString()
                        Else
                            .Item("DESTINATION1") = String.Empty
                        End If

                        '宛先2に関する設定(*宛先テーブルは未作成※)
                        If pColInfReturn.DspDestination AndAlso Not String.IsNullOrEmpty(pColInfReturn.ColDestination2) Then
                            .Item("DESTINATION2") = .Item(pColInfReturn.ColDestination2).ToString()
                        Else
                            .Item("DESTINATION2") = String.Empty
                        End If

                        'インターバル
                        .Item("FROM_INTERVAL") = pColInfReturn.Interval_From
                        .Item("TO_INTERVAL") = pColInfReturn.Interval_To

                        '====================================================
                        '品名病歴単位での処理
                        '====================================================
                        'サマリからのとり出し
                        st = GetSummaryStatus(pFrm, iChkPatientNo, iChkHspHistoryNo, iChNo)

                        'ステータス
                        .Item("SUMMARY_MNGSTATUS_CD") = st.StatusCd
                        .Item("SUMMARY_MNGSTATUS1_RNM") = st.StatusRnm1

                        If Not pColInfReturn.DspName Then
                            .Item("PATIENT_NM") = "＊＊　＊＊＊"
                            .Item("PATIENT_KNM") = "** ***"
                        End If

                        ' Clears the five slots for each row, so a row with fewer changes does not
                        ' inherit departments left over from the previous row.
                        For i As Integer = CST_INT_ZERO To iDeptSt.GetUpperBound(0)
                            iDeptSt(i) = Nothing
                            sDeptRNmSt(i) = Nothing
                            sStartDtSt(i) = Nothing
                        Next

                        '診療科転科歴行数
                        iRowCnt = CST_INT_ZERO

                        '転科がある場合、診療科取得
                        If Not IsDBNull(Row.Item("CHANGE_DEPT_CHK")) AndAlso
                        Row.Item("CHANGE_DEPT_CHK") <> CST_INT_ZERO.ToString Then

                            ' Only rows whose CHANGE_DEPT_CHK differs from "0" query the history.
                            ' The others write Nothing into all fifteen HSP_CNG columns.
                            dtDep = New DataTable
                            With cliDB
                                ' Returns at most five charts whose start or end fixed code is
                                ' "1", newest START_DT first, with CH_NO breaking ties. START_DT
                                ' comes back as text in SQL Server style 111 (yyyy/mm/dd), or
                                ' empty when it is null.
                                .setSQLDa("SELECT  TOP(5) CH_A.CH_NO" &
                                          "  ,CH_A.DEPT_CD" &
                                          "  ,CASE WHEN CH_A.START_DT IS NULL " &
                                          "   THEN '' " &
                                          "   ELSE CONVERT(varchar, CH_A.START_DT, 111) " &
                                          "  END AS START_DT" &
                                          "  ,CASE WHEN MTM_DEPT.DEPT_RNM IS NULL " &
                                          "   THEN '' " &
                                          "   ELSE MTM_DEPT.DEPT_RNM" &
                                          "   END AS DEPT_RNM" &
                                          " FROM LORRIRIA_CH CH_A" &
                                          " LEFT JOIN MTM_HSP_CNL" &
                                          " ON MTM_HSP_CNL.HSP_CNL_CD = CH_A.START_CNL_CD" &
                                          " LEFT JOIN MTM_OUT_HSP_CNL" &
                                          " ON MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD = CH_A.END_CNL_CD" &
                                          " LEFT JOIN MTM_DEPT" &
                                          " ON MTM_DEPT.DEPT_CD = CH_A.DEPT_CD" &
                                          " WHERE CH_A.PATIENT_NO = @PATIENT_NO" &
                                          " AND CH_A.HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                                          " AND ( MTM_HSP_CNL.FIXED_CD = @CH_HSP_CNL_FIXED_CD" &
                                          " OR MTM_OUT_HSP_CNL.FIXED_CD = @CH_OUT_HSP_CNL_FIXED_CD )" &
                                          " ORDER BY CH_A.START_DT DESC,CH_A.CH_NO DESC " _
                                          , False)
                                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@PATIENT_NO", iChkPatientNo)
                                .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                                .setValDa("@HSP_HISTORY_NO", iUnitNo)
                                .setParamDa("@CH_HSP_CNL_FIXED_CD", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@CH_HSP_CNL_FIXED_CD", CST_INT_ONE.ToString)
                                .setParamDa("@CH_OUT_HSP_CNL_FIXED_CD", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@CH_OUT_HSP_CNL_FIXED_CD", CST_INT_ONE.ToString)
                                .execQueryDa(dtDep)
                            End With

                            '取得データがある場合
                            If dtDep IsNot Nothing AndAlso dtDep.Rows.Count > CST_INT_ZERO Then
                                ' Row i goes into slot i, so HSP_CNG1 holds the newest change. Two
                                ' rows fill CNG1 and CNG2 and leave CNG3 to CNG5 as Nothing.
                                For i As Integer = CST_INT_ZERO To dtDep.Rows.Count - CST_INT_ONE
                                    With dtDep.Rows(i)
                                        iDeptSt(iRowCnt) = .Item("DEPT_CD").ToString
                                        sDeptRNmSt(iRowCnt) = .Item("DEPT_RNM").ToString
                                        sStartDtSt(iRowCnt) = .Item("START_DT").ToString
                                    End With
                                    iRowCnt += CST_INT_ONE
                                Next

                            End If

                        End If

                        ' All fifteen HSP_CNG cells are written on every row, so no earlier value
                        ' survives in the copy.
                        For i As Integer = CST_INT_ZERO To iDeptSt.GetUpperBound(0)
                            .Item(stColTitle(i, CST_INT_ZERO)) = iDeptSt(i)
                            .Item(stColTitle(i, CST_INT_ONE)) = sDeptRNmSt(i)
                            .Item(stColTitle(i, CST_INT_TWO)) = sStartDtSt(i)
                        Next

                        '紹介者情報
                        Dim sIntroducedNm As String = String.Empty
                        Dim sReferenceNm As String = String.Empty

                        ' The latest chart (highest CH_NO) whose HSP_FLG is non-zero supplies
                        ' INTRODUCED_NM. When no such chart exists, the value stays empty.
                        dtDep = New DataTable
                        With cliDB
                            .setSQLDa("SELECT  TOP(1) CH_A.CH_NO" &
                                      "  ,CASE WHEN CH_A.REFERENCE_NM IS NULL " &
                                      "   THEN '' " &
                                      "   ELSE CH_A.REFERENCE_NM" &
                                      "   END AS REFERENCE_NM" &
                                      "  ,CASE WHEN CH_A.INTRODUCED_NM IS NULL " &
                                      "   THEN '' " &
                                      "   ELSE CH_A.INTRODUCED_NM" &
                                      "   END AS INTRODUCED_NM" &
                                      "  ,CASE WHEN CH_A.OUT_HSP_FLG IS NULL " &
                                      "   THEN 0 " &
                                      "   ELSE CH_A.OUT_HSP_FLG" &
                                      "   END AS OUT_HSP_FLG" &
                                      "  ,CH_A.REFERENCE_CD" &
                                      "  ,CH_A.INTRODUCED_CD" &
                                      " FROM LORRIRIA_CH CH_A" &
                                      " WHERE CH_A.PATIENT_NO = @PATIENT_NO" &
                                      " AND CH_A.HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                                      " AND (CH_A.HSP_FLG < 0 OR CH_A.HSP_FLG > 0)" &
                                      " ORDER BY CH_A.CH_NO DESC " _
                                      , False)
                            .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@PATIENT_NO", iChkPatientNo)
                            .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                            .setValDa("@HSP_HISTORY_NO", iUnitNo)
                            .execQueryDa(dtDep)
                        End With

                        '取得データがある場合
                        If dtDep IsNot Nothing AndAlso dtDep.Rows.Count > CST_INT_ZERO Then
                            sIntroducedNm = dtDep.Rows(CST_INT_ZERO).Item("INTRODUCED_NM").ToString
                        End If

                        ' If that same chart also has a non-zero OUT_HSP_FLG, its REFERENCE_NM is
                        ' used. Otherwise a second query takes REFERENCE_NM from the latest chart
                        ' with a non-zero OUT_HSP_FLG, or leaves it empty when there is none.
                        If dtDep IsNot Nothing AndAlso
                           dtDep.Rows.Count > CST_INT_ZERO AndAlso
                          dtDep.Rows(CST_INT_ZERO).Item("OUT_HSP_FLG").ToString <> CST_INT_ZERO.ToString Then

                            sReferenceNm = dtDep.Rows(CST_INT_ZERO).Item("REFERENCE_NM").ToString

                        Else
                            dtDep = New DataTable
                            With cliDB
                                .setSQLDa("SELECT  TOP(1) CH_A.CH_NO" &
                                          "  ,CASE WHEN CH_A.REFERENCE_NM IS NULL " &
                                          "   THEN '' " &
                                          "   ELSE CH_A.REFERENCE_NM" &
                                          "   END AS REFERENCE_NM" &
                                          "  ,CH_A.REFERENCE_CD" &
                                          " FROM LORRIRIA_CH CH_A" &
                                          " WHERE CH_A.PATIENT_NO = @PATIENT_NO" &
                                          " AND CH_A.HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                                          " AND (CH_A.OUT_HSP_FLG < 0 OR CH_A.OUT_HSP_FLG > 0)" &
                                          " ORDER BY CH_A.CH_NO DESC " _
                                          , False)
                                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@PATIENT_NO", iChkPatientNo)
                                .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                                .setValDa("@HSP_HISTORY_NO", iUnitNo)
                                .execQueryDa(dtDep)
                            End With

                            '取得データがある場合
                            If dtDep IsNot Nothing AndAlso dtDep.Rows.Count > CST_INT_ZERO Then
                                sReferenceNm = dtDep.Rows(CST_INT_ZERO).Item("REFERENCE_NM").ToString
                            End If

                        End If

                        ' Both names are written on every row, and each is an empty string when no
                        ' qualifying chart was found.
                        .Item("INTRODUCED_NM") = sIntroducedNm
                        .Item("REFERENCE_NM") = sReferenceNm

                        'コメント
                        If IsDBNull(Row.Item("MAIN_DPM_COMMENT")) Then
                            .Item("COMMENT") = String.Empty
                        Else
                            .Item("COMMENT") = Row.Item("MAIN_DPM_COMMENT").ToString
                        End If

                    End With

                    iSortKey1 += CST_INT_ONE

                Next

            End Using
        Catch ex As Exception
            Throw
        Finally

            st = Nothing

            If dtDep IsNot Nothing Then
                dtDep.Dispose()
            End If
            dtDep = Nothing

        End Try

        Return dtToRpt

    End Function

    ''' <summary>
    ''' 集計件数出力用データ取得
    ''' </summary>
    ''' <param name="pFrm">呼び出し元画面オブジェクト</param>
    ''' <returns>出力用データ・出力条件をArrayListにセットしたもの</returns>
    ''' <remarks></remarks>
    Public Function GetCountDataReturn(ByVal pFrm As ZALVANO020F010, ByVal pbGroupByDoctor As Boolean) As ArrayList

        ' Counts the selected rows per group key and returns the count table plus the
        ' conditions. The keys come from the grid columns; the columns the SetInfo methods
        ' add (SORTKEY1, the GRP5 key) are added empty, so GRP5 is 0.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返納督促：集計用データ取得 Start")

        ' Item 0 of the result is a copy of the count table (GRP1 to GRP4, NOT_RETURN_COUNT,
        ' GRP5), or an empty DataTable when nothing is selected. Item 1 is the conditions, whose
        ' PrtId_Excel is chosen from pbGroupByDoctor and the order.
        Dim dtSel As DataTable = Nothing
        Dim dtToReport As DataTable = Nothing

        Dim rowSummary As DataRow
        Dim objFrom As Object
        Dim grpKeyInfo As CntGrpKeyInfo

        Dim CountInfo As New ConditionInfo_Return

        GetCountDataReturn = Nothing

        '前処理
        Try

            ' Rebuilt here because SetColInfoReturn, called further down, loads dtStatus through
            ' cliMTM_LENDITEM_MNGSTATUS.
            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            '返納督促一覧DataGridViewの準備
            Using dt As DataTable = CType(pFrm.dgv053ZALVANO020F010.DataSource, DataTable)

                ' No grid data or no selection leaves dtToReport Nothing. The caller then receives
                ' an empty DataTable and a UB_PutCount of 0.
                If Not (dt Is Nothing OrElse dt.Select("SELECTED = '1' ").Length <= 0) Then

                    '並び順を取得
                    pReturnOrder = pFrm.GetReturnOrder

                    ' The order string is stored in the shared field, but the count rows are
                    ' sorted later by GRP5, GRP1 and GRP3, not by it.
                    pOrderStatement = pFrm.GetSqlOrderReturn(pReturnOrder).Trim

                    ' Clone copies only the schema; getTableFromRows then fills it with the
                    ' selected rows. Unlike the list path, these rows are not sorted before
                    ' grouping.
                    dtSel = dt.Clone
                    dtSel = cliCom.getTableFromRows(dtSel, dt.Select("SELECTED = '1' "))
                    For i As Integer = CST_INT_ZERO To AddCol_Return_Int.GetUpperBound(0)
                        If Not dtSel.Columns.Contains(AddCol_Return_Int(i)) Then dtSel.Columns.Add(AddCol_Return_Int(i), GetType(Integer))
                    Next

                    'カラム追加
                    With dtSel
                        ' GRP1 to GRP4 hold the key values as text and GRP5 holds an integer. They
                        ' carry the grouping keys into the LINQ query below.
                        .Columns.Add("GRP1", GetType(String))
                        .Columns.Add("GRP2", GetType(String))
                        .Columns.Add("GRP3", GetType(String))
                        .Columns.Add("GRP4", GetType(String))
                        .Columns.Add("GRP5", GetType(Integer))
                    End With

                    '出力順ごとの集計用キー取得
                    grpKeyInfo = Nothing
                    ' Each order maps to one CntGrpKeyInfo that names the source columns of GRP1
                    ' to GRP5. For MainChRepresentativeDoctor_UnitCh, rows are grouped by
                    ' HSP_DEPT_CD, HSP_DOCTOR_CD and SORTKEY1.
                    Select Case pReturnOrder

                        Case ZALVANO020F010.Enum_ReturnOrder.MainChRepresentativeDoctor_UnitCh

                            grpKeyInfo = GRP_KEY_MainChRepresentativeDoctor_UnitCh

                        Case ZALVANO020F010.Enum_ReturnOrder.MainChRepresentativeDoctor_UnitDoctor

                            grpKeyInfo = GRP_KEY_MainChRepresentativeDoctor_UnitDoctor

                        Case ZALVANO020F010.Enum_ReturnOrder.EachChRepresentativeDoctor_UnitCh

                            grpKeyInfo = GRP_KEY_EachChRepresentativeDoctor_UnitCh


                        Case ZALVANO020F010.Enum_ReturnOrder.EachChRepresentativeDoctor_UnitDoctor

                            grpKeyInfo = GRP_KEY_EachChRepresentativeDoctor_UnitDoctor


                        Case ZALVANO020F010.Enum_ReturnOrder.MainChDept

                            grpKeyInfo = GRP_KEY_MainChDept


                        Case ZALVANO020F010.Enum_ReturnOrder.EachDept

                            grpKeyInfo = GRP_KEY_EachDept


                        Case ZALVANO020F010.Enum_ReturnOrder.MainChMainWard

                            grpKeyInfo = GRP_KEY_MainChMainWard


                        Case ZALVANO020F010.Enum_ReturnOrder.EachChMainWard

                            grpKeyInfo = GRP_KEY_EachChMainWard


                        Case Else

                            grpKeyInfo = GRP_KEY_SummaryMaker

                    End Select


                    ' CntGrpKeyInfo is a structure, so grpKeyInfo is a copy and clearing GrpKey_5
                    ' leaves the ReadOnly field unchanged for later calls. With it empty, every
                    ' row gets GRP5 = 0, so GRP5 no longer splits any group.
                    If pbGroupByDoctor Then
                        'ご要望により病歴単位で件数計上するように変更
                        grpKeyInfo.GrpKey_5 = String.Empty

                    End If

                    'DataRow毎に処理
                    For Each Row As DataRow In dtSel.Rows
                        With Row
                            '集計用にグルーピングキーに値を設定
                            If Not String.IsNullOrEmpty(grpKeyInfo.GrpKey_1) AndAlso Not IsDBNull(.Item(grpKeyInfo.GrpKey_1)) Then
                                .Item("GRP1") = .Item(grpKeyInfo.GrpKey_1).ToString
                            Else
                                .Item("GRP1") = String.Empty
                            End If

                            If Not String.IsNullOrEmpty(grpKeyInfo.GrpKey_2) AndAlso Not IsDBNull(.Item(grpKeyInfo.GrpKey_2)) Then
                                .Item("GRP2") = .Item(grpKeyInfo.GrpKey_2).ToString
                            Else
                                .Item("GRP2") = String.Empty
                            End If

                            If Not String.IsNullOrEmpty(grpKeyInfo.GrpKey_3) AndAlso Not IsDBNull(.Item(grpKeyInfo.GrpKey_3)) Then
                                .Item("GRP3") = .Item(grpKeyInfo.GrpKey_3).ToString
                            Else
                                .Item("GRP3") = String.Empty
                            End If

                            If Not String.IsNullOrEmpty(grpKeyInfo.GrpKey_4) AndAlso Not IsDBNull(.Item(grpKeyInfo.GrpKey_4)) Then
                                .Item("GRP4") = .Item(grpKeyInfo.GrpKey_4).ToString
                            Else
                                .Item("GRP4") = String.Empty
                            End If

                            If Not String.IsNullOrEmpty(grpKeyInfo.GrpKey_5) AndAlso Not IsDBNull(.Item(grpKeyInfo.GrpKey_5)) Then
                                .Item("GRP5") = CInt(.Item(grpKeyInfo.GrpKey_5).ToString)
                            Else
                                .Item("GRP5") = CST_INT_ZERO
                            End If
                        End With

                    Next

                    '共通情報設定
                    '変数初期化
                    pLendItemCd = dtSel.Rows(CST_INT_ZERO)("LENDITEM_CD").ToString  '貸出物品CD
                    ' SetColInfoReturn runs here for its side effects: it loads dtStatus and sets
                    ' the intervals that GetConditionInfoReturn copies into the header.
                    pUnitCd = dtSel.Rows(CST_INT_ZERO)("UNIT_CD").ToString          '管理単位CD

                    '列情報設定
                    SetColInfoReturn(pFrm)

                    ' The column order here does not matter for the Excel output. exePutExcel
                    ' reads columns by name through ColInfo_CountReturn, which leaves GRP5 out.
                    dtToReport = New DataTable
                    With dtToReport
                        .Columns.Add("GRP1", GetType(String))
                        .Columns.Add("GRP2", GetType(String))
                        .Columns.Add("GRP3", GetType(String))
                        .Columns.Add("GRP4", GetType(String))
                        .Columns.Add("NOT_RETURN_COUNT", GetType(Integer))
                        .Columns.Add("GRP5", GetType(Integer))
                        .Rows.Clear()
                    End With

                    'グループ単位に処理
                    For Each objFrom In From Row In dtSel.Rows
                                        Group By COL1 = Row("GRP1"),
                                                 COL2 = Row("GRP2"),
                                                 COL3 = Row("GRP3"),
                                                 COL4 = Row("GRP4"),
                                                 COL5 = Row("GRP5")
                                        Into g = Group
                                        Select Grp1 = CStr(COL1),
                                               Grp2 = CStr(COL2),
                                               Grp3 = CStr(COL3),
                                               Grp4 = CStr(COL4),
                                               Grp5 = CStr(COL5),
                                               Cnt = g.Count()


                        ' Creates one output row for each distinct GRP1 to GRP5 combination,
                        ' holding that group's row count. Three selected rows, two with GRP1
                        ' "A"/GRP2 "X" and one with "B"/"Y" (GRP3 to GRP5 equal), give two rows
                        ' with counts 2 and 1.
                        rowSummary = dtToReport.NewRow()

                        rowSummary("GRP1") = objFrom.Grp1
                        rowSummary("GRP2") = objFrom.Grp2
                        rowSummary("GRP3") = objFrom.Grp3
                        rowSummary("GRP4") = objFrom.Grp4
                        ' GRP5 was turned into text by CStr in the query and is converted back to
                        ' Integer here for the sort.
                        rowSummary("GRP5") = CInt(objFrom.Grp5.ToString)
                        rowSummary("NOT_RETURN_COUNT") = objFrom.Cnt

                        dtToReport.Rows.Add(rowSummary)

                    Next

                    ' Sorts by GRP5 first, then by GRP1 and GRP3. GRP2 and GRP4 are not sort keys.
                    dtToReport = GetSortedData(pFrm, dtToReport, "GRP5,GRP1,GRP3")

                    dtToReport.AcceptChanges()

                End If

            End Using

            CountInfo = GetConditionInfoReturn(pFrm, dtToReport)
            ' Chooses the print ID. Counting by doctor gives E070. Otherwise the ID follows the
            ' order: both UnitCh orders give E020, both UnitDoctor orders E060, MainChDept and
            ' EachDept E030, both MainWard orders E040, and every other order E050. This replaces
            ' the E010/E011 value that GetConditionInfoReturn set.
            If pbGroupByDoctor Then
                CountInfo.PrtId_Excel = PRT_ID_ZALVANO020E070
            Else
                Select Case pReturnOrder

                    Case ZALVANO020F010.Enum_ReturnOrder.MainChRepresentativeDoctor_UnitCh, ZALVANO020F010.Enum_ReturnOrder.EachChRepresentativeDoctor_UnitCh
                        CountInfo.PrtId_Excel = PRT_ID_ZALVANO020E020

                    Case ZALVANO020F010.Enum_ReturnOrder.MainChRepresentativeDoctor_UnitDoctor, ZALVANO020F010.Enum_ReturnOrder.EachChRepresentativeDoctor_UnitDoctor
                        CountInfo.PrtId_Excel = PRT_ID_ZALVANO020E060

                    Case ZALVANO020F010.Enum_ReturnOrder.MainChDept, ZALVANO020F010.Enum_ReturnOrder.EachDept
                        CountInfo.PrtId_Excel = PRT_ID_ZALVANO020E030

                    Case ZALVANO020F010.Enum_ReturnOrder.MainChMainWard, ZALVANO020F010.Enum_ReturnOrder.EachChMainWard
                        CountInfo.PrtId_Excel = PRT_ID_ZALVANO020E040

                    Case Else
                        CountInfo.PrtId_Excel = PRT_ID_ZALVANO020E050

                End Select

            End If
            GetCountDataReturn = New ArrayList(0)

            If dtToReport IsNot Nothing Then
                GetCountDataReturn.Add(dtToReport.Copy)
            Else
                GetCountDataReturn.Add(New DataTable)
            End If

            GetCountDataReturn.Add(CountInfo)

        Catch ex As Exception
            Throw
        Finally
            ' Both working tables are disposed here; the caller receives only copies.
            If dtSel IsNot Nothing Then
                dtSel.Dispose()
            End If
            dtSel = Nothing

            grpKeyInfo = Nothing
            objFrom = Nothing
            rowSummary = Nothing

            If dtToReport IsNot Nothing Then
                dtToReport.Dispose()
            End If
            dtToReport = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 集計件数出力データ出力処理(共通)
    ''' </summary>
    ''' <param name="pFrm">呼び出し元画面オブジェクト</param>
    ''' <returns>True:問題なし、False: キャンセル</returns>
    ''' <remarks></remarks>
    Public Function exePutCountCommon(ByVal pFrm As ZALVANO020F010) As Boolean
        ' Runs the count report from start to finish. It builds the counts with pbGroupByDoctor
        ' False, looks up the Excel setting for the chosen print ID, fills fourteen parameter
        ' cells and writes the data sheet without printing. It returns False only when no print
        ' setting is found; errors propagate to the caller.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返納督促：件数集計表共通出力処理 Start")

        Dim CountData As ArrayList = Nothing
        Dim excelFunc As BRIVIVEL.clsExcelFunc = Nothing
        Dim sumPrtSettingOneRec As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
        Dim dtCountData As DataTable = Nothing
        Dim dataInfo() As ExcelDataColInfo
        Dim parameterInfo() As ExcelPrmInfo
        Dim conditionInfo As ConditionInfo_Return = Nothing

        exePutCountCommon = False

        Try
            Dim RunMacro As String = Nothing '実行マクロ
            ' pDialogFlg stays False, so exePutExcel receives pPrintFlg False and shows the
            ' workbook instead of printing it. putCompleateMsg receives the same flag.
            Dim pDialogFlg As Boolean = False

            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            '初期化
            excelFunc = New clsExcelFunc

            ' Passing False keeps GRP5 taken from SORTKEY1 and lets the print ID follow the order
            ' setting rather than E070.
            CountData = GetCountDataReturn(pFrm, False)
            dtCountData = CType(CountData.Item(CST_INT_ZERO), DataTable)
            conditionInfo = CType(CountData.Item(CST_INT_ONE), ConditionInfo_Return)

            Dim sPath As String = Nothing
            ' sPath is filled ByRef with the template path that exePutExcel opens later. No
            ' sheet-name check is requested.
            sumPrtSettingOneRec = GetPrintSettingExcel(pFrm, conditionInfo.PrtId_Excel, sPath, Nothing)
            If sumPrtSettingOneRec Is Nothing Then       'データなし
                Exit Function       'データなし終了
            End If

            '一覧データ 情報設定
            'データ列定義
            dataInfo = ColInfo_CountReturn

            '手入力部
            ReDim parameterInfo(13)
            ' Fourteen cells (indexes 0 to 13). Codes go in column B (2) and names in column C (3)
            ' on rows 1 to 7, with the interval in C3 and C4. The count goes in H1 with the
            ' General format and the department name in H4.
            parameterInfo(0) = New ExcelPrmInfo(Col_B, Row_1, "@", conditionInfo.UB_Item.Cd)                                                   '品名コード
            parameterInfo(1) = New ExcelPrmInfo(Col_C, Row_1, "@", conditionInfo.UB_Item.Nm)                                                   '品名
            parameterInfo(2) = New ExcelPrmInfo(Col_B, Row_2, "@", conditionInfo.UB_Target.Cd)                                                 '使用対象コード
            parameterInfo(3) = New ExcelPrmInfo(Col_C, Row_2, "@", conditionInfo.UB_Target.Nm)                                                 '使用対象
            parameterInfo(4) = New ExcelPrmInfo(Col_C, Row_3, "@", conditionInfo.UB_Interval_From)                                             '期間FROM
            parameterInfo(5) = New ExcelPrmInfo(Col_C, Row_4, "@", conditionInfo.UB_Interval_To)                                               '期間TO
            parameterInfo(6) = New ExcelPrmInfo(Col_B, Row_5, "@", conditionInfo.UB_Dept.Cd)                                                   '督促対象科コード
            parameterInfo(7) = New ExcelPrmInfo(Col_C, Row_5, "@", conditionInfo.UB_Dept.Nm)                                                   '督促対象科
            parameterInfo(8) = New ExcelPrmInfo(Col_B, Row_6, "@", conditionInfo.UB_Not.Cd)                                                    '返納督促コード
            parameterInfo(9) = New ExcelPrmInfo(Col_C, Row_6, "@", conditionInfo.UB_Not.Nm)                                                    '返納督促内容
            parameterInfo(10) = New ExcelPrmInfo(Col_B, Row_7, "@", conditionInfo.UB_Order.Cd)                                                 '並び順コード
            parameterInfo(11) = New ExcelPrmInfo(Col_C, Row_7, "@", conditionInfo.UB_Order.Nm)                                                 '並び順名
            parameterInfo(12) = New ExcelPrmInfo(Col_H, Row_1, "General", conditionInfo.UB_PutCount.ToString)                                  '合計
            parameterInfo(13) = New ExcelPrmInfo(Col_H, Row_4, "@", conditionInfo.Dpm_Nm)                                                     '部署名

            ' The template macro is run on the parameter sheet after the data has been written.
            RunMacro = CST_Macro_Default

            '印刷処理
            If exePutExcel(pFrm, pDialogFlg, sumPrtSettingOneRec, sPath, dtCountData, dataInfo, parameterInfo, RunMacro, Enum_RunMacroMode.NotPrintMacro) Then
                ' The completion message appears only when exePutExcel returns True, which it does
                ' whenever it finishes without an exception.
                excelFunc.putCompleateMsg(pDialogFlg)
            End If


            exePutCountCommon = True

        Catch ex As Exception
            Throw
        Finally
            excelFunc = Nothing
            sumPrtSettingOneRec = Nothing
            If dtCountData IsNot Nothing Then
                dtCountData.Dispose()
            End If
            dtCountData = Nothing
            CountData = Nothing
            conditionInfo = Nothing
            dataInfo = Nothing
            parameterInfo = Nothing
        End Try

    End Function
#End Region
#Region "返却督促処理"
    ''' <summary>
    ''' 返却督促:出力用データ取得
    ''' </summary>
    ''' <returns>出力用データ・出力条件</returns>
    ''' <remarks>
    ''' 返却督促の出力用の情報を生成し返す
    ''' </remarks>
    Public Function GetPrintDataBack(ByVal pFrm As ZALVANO020F010) As ArrayList

        ' Works like GetPrintDataReturn for the dgv120 grid, but takes only rows with both
        ' SELECTED = '1' and UPDFLG = '1'. The result is an ArrayList holding a copy of the table
        ' (or an empty table) and a ConditionInfo_Back.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返却督促：出力用データ取得 Start")

        Dim dtFromDGV As DataTable = Nothing

        Dim ConditionInfoBack As New ConditionInfo_Back

        GetPrintDataBack = Nothing

        Try
            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            '返却督促一覧DataGridViewの準備
            Using dt As DataTable = CType(pFrm.dgv120ZALVANO020F010.DataSource, DataTable)

                ' When no row passes both flags, dtFromDGV stays Nothing, pColInfBack keeps its
                ' earlier content and GetConditionInfoBack reports a count of 0.
                If Not (dt Is Nothing OrElse dt.Select("SELECTED = '1' AND UPDFLG = '1' ").Length <= 0) Then

                    '並び順を取得
                    pBackOrder = pFrm.GetBackOrder

                    'オリジナル並び順を取得
                    If Not String.IsNullOrEmpty(dt.DefaultView.Sort) Then
                        ' An on-screen sort takes precedence over the order set for
                        ' pBackOrder; SetColInfoBack takes its group columns from the order setting.
                        pOrderStatement = dt.DefaultView.Sort
                    Else
                        ' pBackOrder must be set before SetColInfoBack, which asks the form for
                        ' the order string of the same setting and splits it.
                        pOrderStatement = pFrm.GetSqlOrderBack(pBackOrder).Trim
                    End If

                    dtFromDGV = dt.Clone
                    '----------------------------------------------------------
                    '選択されたもの（GRIDから）をデータテーブルにコピーして
                    '----------------------------------------------------------
                    dtFromDGV = GetSortedData(pFrm,
                                        cliCom.getTableFromRows(dtFromDGV,
                                                                dt.Select("SELECTED = '1' AND UPDFLG = '1' ")),
                                        pOrderStatement)

                    'nullを入れるとエラーになってしまうため、あらかじめIntの列を作っておきます。
                    For i As Integer = CST_INT_ZERO To AddCol_Back_Int.GetUpperBound(0)
                        ' The GROUP2/GROUP3 display orders, SORTKEY1 and TARGET_ORDER are Integer
                        ' columns; the GROUP codes and destinations are String columns. Columns
                        ' the grid already has keep their own type.
                        If Not dtFromDGV.Columns.Contains(AddCol_Back_Int(i)) Then dtFromDGV.Columns.Add(AddCol_Back_Int(i), GetType(Integer))
                    Next

                    For i As Integer = CST_INT_ZERO To AddCol_Back_Str.GetUpperBound(0)
                        If Not dtFromDGV.Columns.Contains(AddCol_Back_Str(i)) Then dtFromDGV.Columns.Add(AddCol_Back_Str(i), GetType(String))
                    Next

                    '列情報設定
                    SetColInfoBack(pFrm)

                    'バックデータテーブル情報を設定
                    '-追加列の設定し返す

                    dtFromDGV = SetInfoBack(pFrm, dtFromDGV)

                    'DataTableの変更を確定
                    dtFromDGV.AcceptChanges()

                End If

            End Using

            ConditionInfoBack = GetConditionInfoBack(pFrm, dtFromDGV)

            GetPrintDataBack = New ArrayList(CST_INT_ZERO)

            'Resultに設定
            If dtFromDGV IsNot Nothing Then
                GetPrintDataBack.Add(dtFromDGV.Copy)
            Else
                GetPrintDataBack.Add(New DataTable)
            End If
            GetPrintDataBack.Add(ConditionInfoBack)

        Catch ex As Exception
            Throw
        Finally
            If dtFromDGV IsNot Nothing Then
                dtFromDGV.Dispose()
            End If
            dtFromDGV = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Fills CHANGE_DEPT_HISTORY for each row whose HSP_HISTORY_NO is above 0. It joins the
    ''' DEPT_RNM of all charts of that PATIENT_NO and HSP_HISTORY_NO, in CH_NO order, with "-":
    ''' departments A, B and C give "A-B-C". A department missing from MTM_DEPT adds an empty name,
    ''' so A, missing, C gives "A--C". The passed table is changed in place and also returned.
    ''' </summary>
    Private Function setChange_Dept_History(ByVal pFrm As ZALVANO020F010, ByVal dt As DataTable) As DataTable

        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "転科歴情報設定処理")

        Dim chRow As DataRow
        Dim deptCd As String
        Dim isFirstCheck As Boolean

        Try

            Using cliDB As New clsDB(ctlConfigData, False)

                With cliDB

                    For Each chRow In dt.Rows

                        ' Rows whose HSP_HISTORY_NO is 0 or below are left as they are and get no
                        ' history text. A non-numeric value makes CInt throw.
                        If CInt(chRow("HSP_HISTORY_NO").ToString) > 0 Then

                            Using dep As New DataTable

                                .setSQLDa("SELECT " &
                                          " CH.DEPT_CD, " &
                                          " DEP.DEPT_RNM" &
                                          " FROM LORRIRIA_CH CH" &
                                          " LEFT JOIN MTM_DEPT DEP " &
                                          " ON " &
                                          " CH.DEPT_CD = DEP.DEPT_CD" &
                                          " WHERE CH.PATIENT_NO = @PATIENT_NO " &
                                          "  AND CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                                          " ORDER BY CH_NO" _
                                          , False)

                                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@PATIENT_NO", chRow("PATIENT_NO").ToString)
                                .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                                .setValDa("@HSP_HISTORY_NO", chRow("HSP_HISTORY_NO").ToString)
                                .execQueryDa(dep)

                                deptCd = String.Empty
                                isFirstCheck = True

                                ' The first name starts the text and every later name is preceded
                                ' by "-". A history with a single chart therefore gives just that
                                ' department name with no separator.
                                For Each dataRow2 As DataRow In dep.Rows
                                    If isFirstCheck Then
                                        deptCd &= dataRow2("DEPT_RNM").ToString

                                        isFirstCheck = False
                                    Else
                                        deptCd = deptCd & "-" & dataRow2("DEPT_RNM").ToString

                                    End If

                                Next

                                chRow("CHANGE_DEPT_HISTORY") = deptCd

                            End Using

                        End If

                    Next

                End With

                ' Changes are accepted on the passed table itself, which is the same object the
                ' method returns.
                dt.AcceptChanges()

                Return dt

            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 返却督促:共通列情報設定
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <remarks></remarks>
    Private Sub SetColInfoBack(ByRef pFrm As ZALVANO020F010)

        ' Fills pColInfBack from the form. Destinations are shown only when rdo127 and rdo134 are
        ' both checked, and real names when rdo142 is checked. It also sets the group and
        ' destination columns for pBackOrder and takes the reminder date from dte122.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返却督促：共通列情報設定 Start")

        Dim StrOrder() As String

        Try
            ' Rebuilt on each call, so nothing from an earlier order carries over.
            pColInfBack = New ColInfo_Back

            If pFrm.rdo127ZALVANO020F010.Checked = True AndAlso
               pFrm.rdo134ZALVANO020F010.Checked = True Then
                pColInfBack.DspDestination = True
            Else
                pColInfBack.DspDestination = False
            End If

            If pFrm.rdo142ZALVANO020F010.Checked = True Then
                pColInfBack.DspName = True
            Else
                pColInfBack.DspName = False
            End If

            ' Pieces are taken by position as in SetColInfoReturn, but GROUP1 has no display-order
            ' column. Borrower needs five pieces (the GROUP1 code, then the display order and code
            ' for GROUP2 and for GROUP3); BorrowerDiv and LendLct need two, for GROUP2.
            StrOrder = pFrm.GetSqlOrderBack(pBackOrder).Trim.Split(CST_CHR_COMMA)

            Select Case pBackOrder
                Case ZALVANO020F010.Enum_BackOrder.BorrowerDiv
                    pColInfBack.ColGrp1_Cd = String.Empty
                    pColInfBack.ColGrp2_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfBack.ColGrp2_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfBack.ColGrp3_DspOrder = String.Empty
                    pColInfBack.ColGrp3_Cd = String.Empty
                    pColInfBack.ColDestination1 = "BORROWERDIV_RNM"
                    pColInfBack.ColDestination2 = String.Empty

                Case ZALVANO020F010.Enum_BackOrder.Borrower
                    pColInfBack.ColGrp1_Cd = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfBack.ColGrp2_DspOrder = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfBack.ColGrp2_Cd = StrOrder(2).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfBack.ColGrp3_DspOrder = StrOrder(3).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfBack.ColGrp3_Cd = StrOrder(4).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfBack.ColDestination1 = "BORROWERDIV_RNM"
                    pColInfBack.ColDestination2 = "BORROWER_NM"

                Case ZALVANO020F010.Enum_BackOrder.LendLct
                    pColInfBack.ColGrp1_Cd = String.Empty
                    pColInfBack.ColGrp2_DspOrder = StrOrder(0).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfBack.ColGrp2_Cd = StrOrder(1).Replace(CST_SORT_DESC, String.Empty).Trim
                    pColInfBack.ColGrp3_DspOrder = String.Empty
                    pColInfBack.ColGrp3_Cd = String.Empty
                    pColInfBack.ColDestination1 = "LCT_RNM"
                    pColInfBack.ColDestination2 = String.Empty

                ' Any other order gets no group or destination columns. SetInfoBack separately
                ' writes UrgedBack_Dt into GROUP1_CD when the order is NoDemand.
                Case Else
                    pColInfBack.ColGrp1_Cd = String.Empty
                    pColInfBack.ColGrp2_DspOrder = String.Empty
                    pColInfBack.ColGrp2_Cd = String.Empty
                    pColInfBack.ColGrp3_DspOrder = String.Empty
                    pColInfBack.ColGrp3_Cd = String.Empty
                    pColInfBack.ColDestination1 = String.Empty
                    pColInfBack.ColDestination2 = String.Empty

            End Select

            ' The date box text is stored as it is. It feeds GROUP1_CD for NoDemand and the
            ' header's UB_UrgedBack_Dt.
            pColInfBack.UrgedBack_Dt = pFrm.dte122ZALVANO020F010.Text

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 返納督促:画面等の条件情報取得（一覧・件数表のヘッダに出す条件）
    ''' </summary>
    Private Function GetConditionInfoReturn(ByRef pFrm As ZALVANO020F010,
                                            ByRef dtSelect As DataTable) As ConditionInfo_Return
        ' Builds the header conditions for both the list and the count table from the form, from
        ' pColInfReturn (the intervals) and from pReturnOrder, so SetColInfoReturn and the order
        ' lookup must have run first. UB_PutCount is the row count of dtSelect, or 0 when it is
        ' Nothing.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返納督促：画面等の条件情報取得 Start")

        Dim info As New ConditionInfo_Return
        '督促物（選択された貸出物）
        Dim rdoItems As RadioButton() = {pFrm.rdo006ZALVANO020F010, pFrm.rdo007ZALVANO020F010, pFrm.rdo008ZALVANO020F010,
                                         pFrm.rdo009ZALVANO020F010, pFrm.rdo010ZALVANO020F010, pFrm.rdo011ZALVANO020F010}
        ' Runs parallel to rdoItems by index, and the second and third buttons both map to
        ' Summary. If several buttons were checked, the last checked one wins. If none is,
        ' LendItemCd stays Nothing and the target falls back to Unit_Ch.
        Dim itemCds As Enum_Lenditem() = {Enum_Lenditem.MedicalRecord, Enum_Lenditem.Summary, Enum_Lenditem.Summary,
                                          Enum_Lenditem.LendItem3, Enum_Lenditem.LendItem4, Enum_Lenditem.LendItem5}
        For i As Integer = 0 To rdoItems.Length - 1
            If rdoItems(i).Checked Then
                info.LendItemCd = CInt(itemCds(i)).ToString
                info.UB_Item = New ExcelDspCdInfo(info.LendItemCd, rdoItems(i).Text)
            End If
        Next
        '貸出単位（対象）
        Dim cliLendItem As New BRIVIVEL.clsMTM_LENDITEM
        Dim datItem As BRIVIVEL.datMTM_LENDITEM = Nothing
        ' Looks up the item master to find the item's unit code. datItem stays Nothing when no
        ' item was chosen, which gives an empty UnitCd.
        If info.LendItemCd IsNot Nothing Then datItem = cliLendItem.getLendItem_Rec(cliLendItem.getAll(), CType(CInt(info.LendItemCd), Enum_Lenditem))
        info.UnitCd = If(datItem Is Nothing, String.Empty, datItem.UNIT_CD)
        ' Each_Patient shows Unit_PatientNo, Each_Hosp shows Unit_Hsp, and any other unit,
        ' including an empty one, shows Unit_Ch.
        Select Case info.UnitCd
            Case CInt(Enum_LendUnit.Each_Patient).ToString : info.UB_Target = Unit_PatientNo
            Case CInt(Enum_LendUnit.Each_Hosp).ToString : info.UB_Target = Unit_Hsp
            Case Else : info.UB_Target = Unit_Ch
        End Select
        '宛先・病歴番号・氏名の有無と帳票ID
        info.DspDestination = pFrm.rdo073ZALVANO020F010.Checked
        info.DspByoreki = pFrm.rdo077ZALVANO020F010.Checked
        info.DspName = pFrm.rdo081ZALVANO020F010.Checked
        ' rdo077 picks the history-number layouts (R010/R011 with E010) or the other layouts
        ' (R012/R013 with E011), and DspName picks the first of each pair. GetCountDataReturn
        ' later overwrites PrtId_Excel with its own choice.
        If info.DspByoreki Then
            info.PrtId_Report = If(info.DspName, PRT_ID_ZALVANO020R010, PRT_ID_ZALVANO020R011)
            info.PrtId_Excel = PRT_ID_ZALVANO020E010
        Else
            info.PrtId_Report = If(info.DspName, PRT_ID_ZALVANO020R012, PRT_ID_ZALVANO020R013)
            info.PrtId_Excel = PRT_ID_ZALVANO020E011
        End If
        info.Dpm_Nm = GetDpmNm(pFrm)
        info.ByorekiNoTitle = pFrm.pByorekiNoTitle
        '期間・診療科・病棟
        info.UB_Interval_From = pColInfReturn.Interval_From
        info.UB_Interval_To = pColInfReturn.Interval_To
        ' The department and 返納督促 filters appear in the header only when their check boxes are
        ' ticked. Otherwise both code and name are empty strings.
        info.UB_Dept = If(pFrm.chk020ZALVANO020F010.Checked, New ExcelDspCdInfo(pFrm.cmb021ZALVANO020F010.Text, pFrm.lbl022ZALVANO020F010.Text), New ExcelDspCdInfo(String.Empty, String.Empty))
        info.UB_Not = If(pFrm.chk024ZALVANO020F010.Checked, New ExcelDspCdInfo(pFrm.cmb025ZALVANO020F010.Text, pFrm.lbl026ZALVANO020F010.Text), New ExcelDspCdInfo(String.Empty, String.Empty))
        '並び順（督促先）
        Dim strOrderNm As String = String.Empty
        ' Of the eleven order buttons, the last checked one supplies the name. The code is the
        ' numeric value of pReturnOrder, not the index of the button.
        For Each r As RadioButton In {pFrm.rdo031ZALVANO020F010, pFrm.rdo032ZALVANO020F010, pFrm.rdo033ZALVANO020F010, pFrm.rdo034ZALVANO020F010,
                                      pFrm.rdo035ZALVANO020F010, pFrm.rdo036ZALVANO020F010, pFrm.rdo037ZALVANO020F010, pFrm.rdo038ZALVANO020F010,
                                      pFrm.rdo039ZALVANO020F010, pFrm.rdo040ZALVANO020F010, pFrm.rdo041ZALVANO020F010}
            If r.Checked Then strOrderNm = r.Text
        Next
        info.UB_Order = New ExcelDspCdInfo(CInt(pReturnOrder).ToString, strOrderNm)
        '日数・出力件数
        info.UB_Days = pFrm.nud014ZALVANO020F010.Text
        ' For the list this counts selected rows. For the count table it counts group rows,
        ' because GetCountDataReturn passes its summary table here.
        info.UB_PutCount = If(dtSelect Is Nothing, CST_INT_ZERO, dtSelect.Rows.Count)
        Return info
    End Function


    ''' <summary>
    ''' 返却督促:画面等の条件情報取得
    ''' </summary>
    ''' <param name="pFrm">呼び出し元フォーム</param>
    ''' <param name="dtSelect"></param>
    ''' <remarks></remarks>
    Private Function GetConditionInfoBack(ByRef pFrm As ZALVANO020F010,
                                          ByRef dtSelect As DataTable) As ConditionInfo_Back
        ' Fills ConditionInfo_Back from pColInfBack, the form and pBackOrder. SetColInfoBack must
        ' already have run for the destination, name and date values to be current.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返却督促：画面等の条件情報取得 Start")

        Dim strSplitCol As String()

        GetConditionInfoBack = New ConditionInfo_Back

        Try
            'ローカル変数初期化
            GetConditionInfoBack = New ConditionInfo_Back()

            'DWで設定できる値を詰めていく
            GetConditionInfoBack.DspDestination = pColInfBack.DspDestination
            GetConditionInfoBack.DspName = pColInfBack.DspName
            ' The history-number layout R080 requires rdo127 and rdo138 both checked; otherwise
            ' R081 is used. The Excel ID is always E080.
            If pFrm.rdo127ZALVANO020F010.Checked = True AndAlso
               pFrm.rdo138ZALVANO020F010.Checked = True Then
                GetConditionInfoBack.DspByoreki = True
            Else
                GetConditionInfoBack.DspByoreki = False
            End If

            If GetConditionInfoBack.DspByoreki Then
                GetConditionInfoBack.PrtId_Report = PRT_ID_ZALVANO020R080
            Else
                GetConditionInfoBack.PrtId_Report = PRT_ID_ZALVANO020R081
            End If

            GetConditionInfoBack.PrtId_Excel = PRT_ID_ZALVANO020E080

            '部署名
            GetConditionInfoBack.Dpm_Nm = GetDpmNm(pFrm)

            '病歴番号タイトル
            GetConditionInfoBack.ByorekiNoTitle = pFrm.pByorekiNoTitle

            '返却督促日
            GetConditionInfoBack.UB_UrgedBack_Dt = pColInfBack.UrgedBack_Dt

            '並び順
            Select Case pBackOrder
                ' The order codes are the Cd strings of BackOrder_01 to BackOrder_04, that is "0"
                ' to "3". Any order other than the three named ones falls back to BackOrder_04.
                Case ZALVANO020F010.Enum_BackOrder.BorrowerDiv
                    GetConditionInfoBack.UB_Order_Cd = BackOrder_01.Cd
                    strSplitCol = BackOrder_01.Nm.Split(CST_CHR_COMMA)

                Case ZALVANO020F010.Enum_BackOrder.Borrower
                    GetConditionInfoBack.UB_Order_Cd = BackOrder_02.Cd
                    strSplitCol = BackOrder_02.Nm.Split(CST_CHR_COMMA)

                Case ZALVANO020F010.Enum_BackOrder.LendLct
                    GetConditionInfoBack.UB_Order_Cd = BackOrder_03.Cd
                    strSplitCol = BackOrder_03.Nm.Split(CST_CHR_COMMA)

                Case Else
                    GetConditionInfoBack.UB_Order_Cd = BackOrder_04.Cd
                    strSplitCol = BackOrder_04.Nm.Split(CST_CHR_COMMA)

            End Select

            ' ReDim gives CST_MAX_ORDER_NM + 1 = 9 slots, all set to empty first. The BackOrder
            ' names contain no comma, so the split yields one piece and only slot 0 is filled. A
            ' name with more than nine comma-separated parts would overrun the array.
            ReDim GetConditionInfoBack.UB_Order_Nm(CST_MAX_ORDER_NM)

            For i As Integer = CST_INT_ZERO To GetConditionInfoBack.UB_Order_Nm.GetUpperBound(0)
                GetConditionInfoBack.UB_Order_Nm(i) = String.Empty
            Next

            For i As Integer = CST_INT_ZERO To strSplitCol.GetUpperBound(0)
                GetConditionInfoBack.UB_Order_Nm(i) = strSplitCol(i)
            Next

            '日数
            GetConditionInfoBack.UB_Days = pFrm.nud092ZALVANO020F010.Text

            If dtSelect IsNot Nothing Then
                GetConditionInfoBack.UB_PutCount = dtSelect.Rows.Count
            Else
                GetConditionInfoBack.UB_PutCount = CST_INT_ZERO
            End If

        Catch ex As Exception
            Throw
        End Try

        Return GetConditionInfoBack

    End Function

    ''' <summary>
    ''' 返却督促:追加列情報付与
    ''' </summary>
    ''' <param name="pFrm">呼び出し元フォーム</param>
    ''' <param name="dtFrom">出力対象データテーブル</param>
    ''' <remarks></remarks>
    Private Function SetInfoBack(ByRef pFrm As ZALVANO020F010,
                                 ByVal dtFrom As DataTable) As DataTable

        ' Copies dtFrom and, for each row in sorted order, writes SORTKEY1 and TARGET_ORDER with
        ' the same running number 1, 2, 3…, the GROUP1 to GROUP3 columns from pColInfBack, the
        ' destinations and the name mask.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返却督促：追加列情報付与 Start")

        Dim dtToReport As DataTable = Nothing

        Dim iChkPatientNo As String
        Dim iChkHspHistoryNo As Integer
        Dim iChNo As Integer
        Dim iSortKey1 As Integer

        Try

            'ローカル変数の初期化
            iSortKey1 = CST_INT_ONE

            'コピー
            dtToReport = dtFrom.Copy

            'DBオプジェクトの生成
            Using cliDB As New clsDB(ctlConfigData, False)

                '対象行分ループ
                For Each Row As DataRow In dtToReport.Rows

                    With Row
                        'カラムの取得
                        iChkPatientNo = .Item("PATIENT_NO").ToString
                        ' HSP_HISTORY_NO and CH_NO go through CInt, so a non-numeric value stops
                        ' the whole build with an exception.
                        iChkHspHistoryNo = CInt(.Item("HSP_HISTORY_NO").ToString)
                        iChNo = CInt(.Item("CH_NO").ToString())

                        'ソート順
                        .Item("SORTKEY1") = iSortKey1

                        'グループ用キーの設定
                        'グループ１
                        If Not String.IsNullOrEmpty(pColInfBack.ColGrp1_Cd) AndAlso Not IsDBNull(.Item(pColInfBack.ColGrp1_Cd)) Then
                            .Item("GROUP1_CD") = .Item(pColInfBack.ColGrp1_Cd).ToString
                        Else
                            .Item("GROUP1_CD") = String.Empty
                        End If

                        'グループ2
                        If Not String.IsNullOrEmpty(pColInfBack.ColGrp2_DspOrder) AndAlso Not IsDBNull(.Item(pColInfBack.ColGrp2_DspOrder)) Then
                            .Item("GROUP2_DSPORDER") = CInt(.Item(pColInfBack.ColGrp2_DspOrder).ToString)
                        Else
                            .Item("GROUP2_DSPORDER") = CST_INT_ZERO
                        End If

                        If Not String.IsNullOrEmpty(pColInfBack.ColGrp2_Cd) AndAlso Not IsDBNull(.Item(pColInfBack.ColGrp2_Cd)) Then
                            .Item("GROUP2_CD") = .Item(pColInfBack.ColGrp2_Cd).ToString
                        Else
                            .Item("GROUP2_CD") = String.Empty
                        End If

                        'グループ3
                        If Not String.IsNullOrEmpty(pColInfBack.ColGrp3_DspOrder) AndAlso Not IsDBNull(.Item(pColInfBack.ColGrp3_DspOrder)) Then
                            .Item("GROUP3_DSPORDER") = CInt(.Item(pColInfBack.ColGrp3_DspOrder).ToString)
                        Else
                            .Item("GROUP3_DSPORDER") = CST_INT_ZERO
                        End If

                        If Not String.IsNullOrEmpty(pColInfBack.ColGrp3_Cd) AndAlso Not IsDBNull(.Item(pColInfBack.ColGrp3_Cd)) Then
                            .Item("GROUP3_CD") = .Item(pColInfBack.ColGrp3_Cd).ToString
                        Else
                            .Item("GROUP3_CD") = String.Empty
                        End If

                        ' NoDemand groups by the reminder date. GROUP1_CD is overwritten with
                        ' UrgedBack_Dt on every row, after the GROUP1 code set above.
                        If pBackOrder = ZALVANO020F010.Enum_BackOrder.NoDemand Then
                            .Item("GROUP1_CD") = pColInfBack.UrgedBack_Dt
                        End If

                        '宛先に関する情報の設定
                        '宛先1に関する設定(*宛先テーブルは未作成※)
                        If pColInfBack.DspDestination AndAlso Not String.IsNullOrEmpty(pColInfBack.ColDestination1) Then
                            .Item("DESTINATION1") = .Item(pColInfBack.ColDestination1).ToString()
                        Else
                            .Item("DESTINATION1") = String.Empty
                        End If

                        '宛先2に関する設定
                        If pColInfBack.DspDestination AndAlso Not String.IsNullOrEmpty(pColInfBack.ColDestination2) Then
                            .Item("DESTINATION2") = .Item(pColInfBack.ColDestination2).ToString()
                        Else
                            .Item("DESTINATION2") = String.Empty
                        End If

                        '氏名
                        If Not pColInfBack.DspName Then
                            .Item("PATIENT_NM") = "＊＊　＊＊＊"
                            .Item("PATIENT_KNM") = "** ***"
                        End If

                        ' TARGET_ORDER mirrors SORTKEY1; both count from 1 in the sorted order.
                        .Item("TARGET_ORDER") = iSortKey1

                    End With

                    iSortKey1 += CST_INT_ONE

                Next

            End Using

        Catch ex As Exception
            Throw
        End Try

        Return dtToReport

    End Function
#End Region

#Region "返却督促準備処理"
    ''' <summary>
    ''' 返却督促準備:出力用データ取得
    ''' </summary>
    ''' <returns>出力用データ・出力条件</returns>
    ''' <remarks>
    ''' 返却督促準備の出力用の情報を生成し返す
    ''' </remarks>
    Public Function GetPrintDataPrepare(ByVal pFrm As ZALVANO020F010) As ArrayList

        ' Works like GetPrintDataBack for the dgv156 grid and takes rows with SELECTED = '1' and
        ' UPDFLG = '1'. There is no order setting here, only the grid's own sort or a fixed
        ' default.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返却督促準備：出力用データ取得 Start")

        Dim dtFromDGV As DataTable = Nothing

        Dim ConditionInfoPrepare As New ConditionInfo_Prepare

        GetPrintDataPrepare = Nothing

        Try

            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            '返却督促準備一覧DataGridViewの準備
            Using dt As DataTable = CType(pFrm.dgv156ZALVANO020F010.DataSource, DataTable)

                If Not (dt Is Nothing OrElse dt.Select("SELECTED = '1' AND UPDFLG = '1' ").Length <= 0) Then

                    '----------------------------------------------------------
                    '①ここでは、子データ選択していることの前提
                    '----------------------------------------------------------
                    If String.IsNullOrEmpty(dt.DefaultView.Sort) Then

                        ' Default order: PATIENT_NO ascending, then the newest HSP_HISTORY_NO and
                        ' CH_NO first within each PATIENT_NO.
                        pOrderStatement = " PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC".Trim

                    Else

                        ' A sort set on screen replaces the default, so the list follows what the
                        ' user sees in the grid.
                        pOrderStatement = dt.DefaultView.Sort

                    End If

                    '選択されたもの（GRIDから）をコピーして
                    dtFromDGV = dt.Clone

                    '----------------------------------------------------------
                    '選択されたもの（GRIDから）をデータテーブルにコピーして
                    '----------------------------------------------------------
                    dtFromDGV = GetSortedData(pFrm,
                                        cliCom.getTableFromRows(dtFromDGV,
                                                                dt.Select("SELECTED = '1' AND UPDFLG = '1' ")),
                                        pOrderStatement)

                    'nullを入れるとエラーになってしまうため、あらかじめIntの列を作っておきます。
                    For i As Integer = CST_INT_ZERO To AddCol_Prepare_Int.GetUpperBound(0)
                        ' Only SORTKEY1 is added on this path, because SetInfoPrepare writes no
                        ' group or destination columns.
                        If Not dtFromDGV.Columns.Contains(AddCol_Prepare_Int(i)) Then dtFromDGV.Columns.Add(AddCol_Prepare_Int(i), GetType(Integer))
                    Next


                    '列情報設定
                    SetColInfoPrepare(pFrm)

                    'バックデータテーブル情報を設定
                    '-追加列の設定し返す
                    dtFromDGV = SetInfoPrepare(pFrm, dtFromDGV)

                    'DataTableの変更を確定
                    dtFromDGV.AcceptChanges()

                End If

            End Using

            ConditionInfoPrepare = GetConditionInfoPrepare(pFrm, dtFromDGV)

            GetPrintDataPrepare = New ArrayList(CST_INT_ZERO)

            'Resultに設定
            If dtFromDGV IsNot Nothing Then
                GetPrintDataPrepare.Add(dtFromDGV.Copy)
            Else
                GetPrintDataPrepare.Add(New DataTable)
            End If
            GetPrintDataPrepare.Add(ConditionInfoPrepare)

        Catch ex As Exception
            Throw
        Finally

            If dtFromDGV IsNot Nothing Then
                dtFromDGV.Dispose()
            End If
            dtFromDGV = Nothing

        End Try

    End Function

    ''' <summary>
    ''' 返却督促準備:共通列情報設定
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <remarks></remarks>
    Private Sub SetColInfoPrepare(ByRef pFrm As ZALVANO020F010)

        ' Only the name flag is read here: real names are shown when rdo183 is checked.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返却督促準備：共通列情報設定 Start")

        Try
            ' Rebuilt on each call, so DspName never carries over from an earlier call.
            pColInfPrepare = New ColInfo_Prepare

            If pFrm.rdo183ZALVANO020F010.Checked = True Then
                pColInfPrepare.DspName = True
            Else
                pColInfPrepare.DspName = False
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 返却督促準備:画面等の条件情報取得
    ''' </summary>
    ''' <param name="pFrm">呼び出し元フォーム</param>
    ''' <param name="dtSelect"></param>
    ''' <remarks></remarks>
    Private Function GetConditionInfoPrepare(ByRef pFrm As ZALVANO020F010,
                                          ByRef dtSelect As DataTable) As ConditionInfo_Prepare
        ' Uses layout R090 when rdo172 and rdo179 are both checked and R091 otherwise; the Excel
        ' ID is always E090. DspName is copied from pColInfPrepare, so SetColInfoPrepare must run
        ' first.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返却督促準備：画面等の条件情報取得 Start")

        'ローカル変数初期化
        GetConditionInfoPrepare = New ConditionInfo_Prepare

        Try

            'ローカル変数初期化
            GetConditionInfoPrepare = New ConditionInfo_Prepare()

            'DWで設定できる値を詰めていく
            GetConditionInfoPrepare.DspName = pColInfPrepare.DspName

            If pFrm.rdo172ZALVANO020F010.Checked = True AndAlso
               pFrm.rdo179ZALVANO020F010.Checked = True Then
                GetConditionInfoPrepare.DspByoreki = True
            Else
                GetConditionInfoPrepare.DspByoreki = False
            End If

            If GetConditionInfoPrepare.DspByoreki Then
                GetConditionInfoPrepare.PrtId_Report = PRT_ID_ZALVANO020R090
            Else
                GetConditionInfoPrepare.PrtId_Report = PRT_ID_ZALVANO020R091
            End If

            GetConditionInfoPrepare.PrtId_Excel = PRT_ID_ZALVANO020E090

            '部署名
            GetConditionInfoPrepare.Dpm_Nm = GetDpmNm(pFrm)

            '病歴番号タイトル
            GetConditionInfoPrepare.ByorekiNoTitle = pFrm.pByorekiNoTitle

            If dtSelect IsNot Nothing Then
                GetConditionInfoPrepare.UB_PutCount = dtSelect.Rows.Count
            Else
                GetConditionInfoPrepare.UB_PutCount = CST_INT_ZERO
            End If

        Catch ex As Exception
            Throw
        End Try

        Return GetConditionInfoPrepare

    End Function

    ''' <summary>
    ''' 返却督促準備:追加列情報付与
    ''' </summary>
    ''' <param name="pFrm">呼び出し元フォーム</param>
    ''' <param name="dtFrom">出力対象データテーブル</param>
    ''' <remarks></remarks>
    Private Function SetInfoPrepare(ByRef pFrm As ZALVANO020F010,
                                    ByVal dtFrom As DataTable) As DataTable

        ' Numbers the rows 1, 2, 3… into SORTKEY1 in sorted order and masks names when they are
        ' hidden. HSP_HISTORY_NO and CH_NO still pass through CInt, so they must be numeric.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "返却督促準備：追加列情報付与 Start")

        Dim dtToReport As DataTable = Nothing

        Dim iChkPatientNo As String
        Dim iChkHspHistoryNo As Integer
        Dim iChNo As Integer
        Dim iSortKey1 As Integer

        Try

            'ローカル変数の初期化
            iSortKey1 = CST_INT_ONE

            'コピー
            dtToReport = dtFrom.Copy

            'DBオプジェクトの生成
            Using cliDB As New clsDB(ctlConfigData, False)

                '対象行分ループ
                For Each Row As DataRow In dtToReport.Rows

                    With Row
                        'カラムの取得
                        iChkPatientNo = .Item("PATIENT_NO").ToString
                        iChkHspHistoryNo = CInt(.Item("HSP_HISTORY_NO").ToString)
                        iChNo = CInt(.Item("CH_NO").ToString())

                        .Item("SORTKEY1") = iSortKey1

                        '氏名
                        If Not pColInfPrepare.DspName Then
                            ' Only PATIENT_NM is masked on this path. PATIENT_KNM keeps its value,
                            ' unlike in the other two paths.
                            .Item("PATIENT_NM") = "＊＊　＊＊＊"
                        End If

                    End With

                    iSortKey1 += CST_INT_ONE

                Next

            End Using

        Catch ex As Exception
            Throw
        End Try

        Return dtToReport

    End Function

#End Region
    ''' <summary>
    ''' Removes this workstation's rows (HOST_NM = CST_HOST_NM) from the report work tables;
    ''' rows of other hosts are untouched. The header delete and every DEL_PRT_WORK_SQL
    ''' statement run between ctlTran(Begin) and ctlTran(Commit).
    ''' </summary>
    Public Sub DelWorkTbl(pFrm As ZALVANO020F010)
        ' Removes the header rows of the eight list report IDs (R010 to R013, R080, R081, R090,
        ' R091) for this host first, then runs each DEL_PRT_WORK_SQL statement with the same host
        ' value. The Excel IDs are not part of the first delete.
        Dim cliDB As clsDB                       'DBクライアント

        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "ワークテーブル削除 Start")

        Try

            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            cliDB = New clsDB(ctlConfigData, False)

            Using cliDB

                With cliDB
                    Try
                        .ctlTran(clsDB.Enum_TranMode.Begin, False)

                        '-XTW_HEADER_WORK のデータを削除する
                        .setSQL("DELETE FROM XTW_HEADER_WORK " &
                                "WHERE HOST_NM = @HOST_NM" &
                                " AND ( PRT_ID = @PRT_ID_1" &
                                " OR PRT_ID = @PRT_ID_2" &
                                " OR PRT_ID = @PRT_ID_3" &
                                " OR PRT_ID = @PRT_ID_4" &
                                " OR PRT_ID = @PRT_ID_5" &
                                " OR PRT_ID = @PRT_ID_6" &
                                " OR PRT_ID = @PRT_ID_7" &
                                " OR PRT_ID = @PRT_ID_8 ) " _
                                , False)

                        .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@HOST_NM", CST_HOST_NM)
                        .setParam("@PRT_ID_1", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_1", PRT_ID_ZALVANO020R010)
                        .setParam("@PRT_ID_2", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_2", PRT_ID_ZALVANO020R011)
                        .setParam("@PRT_ID_3", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_3", PRT_ID_ZALVANO020R012)
                        .setParam("@PRT_ID_4", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_4", PRT_ID_ZALVANO020R013)
                        .setParam("@PRT_ID_5", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_5", PRT_ID_ZALVANO020R080)
                        .setParam("@PRT_ID_6", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_6", PRT_ID_ZALVANO020R081)
                        .setParam("@PRT_ID_7", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_7", PRT_ID_ZALVANO020R090)
                        .setParam("@PRT_ID_8", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_8", PRT_ID_ZALVANO020R091)
                        .execNonQuery(False)


                        ' Statements run in array order. An entry repeated in DEL_PRT_WORK_SQL
                        ' finds nothing left to delete the second time, so the repeat costs only a
                        ' round trip.
                        For i As Integer = CST_INT_ZERO To DEL_PRT_WORK_SQL.Length - CST_INT_ONE
                            .setSQL(DEL_PRT_WORK_SQL(i).ToString, False)
                            .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                            .setVal("@HOST_NM", CST_HOST_NM)
                            .execNonQuery(False)
                        Next

                        .ctlTran(clsDB.Enum_TranMode.Commit, False)

                    Catch ex As Exception
                        ' ctlTran(RollBack) is called only while statTran reports an open
                        ' transaction, and the original error is then rethrown.
                        If cliDB.statTran() Then
                            cliDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Throw
                    End Try

                End With

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' DataTableのソートをして返す
    ''' </summary>
    ''' <param name="pFrm">呼び出し元画面オブジェクト</param>
    ''' <param name="pDtFrom">ソート対象データテーブル</param>
    ''' <param name="pSort">ソート条件</param>
    ''' <returns>ソート済みデータテーブル</returns>
    ''' <remarks></remarks>
    Private Function GetSortedData(ByRef pFrm As ZALVANO020F010, pDtFrom As DataTable, pSort As String) As DataTable
        ' Returns a new table with pDtFrom's schema whose rows are imported in the order of a
        ' DataView sorted by pSort. An empty pSort keeps the input order; a column name in pSort
        ' that the table lacks makes the DataView throw.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "データテーブルのソート Start")

        Dim dv As DataView
        Dim recvRow As DataRowView

        GetSortedData = Nothing

        Try

            GetSortedData = pDtFrom.Clone

            '選択行を取得し、ソート設定
            dv = New DataView(pDtFrom)
            dv.Sort = pSort

            ' ImportRow copies the values and the row state, so the returned rows are independent
            ' of pDtFrom and keep their Added or Modified states until AcceptChanges.
            For Each recvRow In dv
                GetSortedData.ImportRow(recvRow.Row)
            Next

        Catch ex As Exception
            Throw
        Finally
            dv = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 部署名取得
    ''' </summary>
    ''' <param name="pFrm">呼び出し元画面オブジェクト</param>
    ''' <remarks></remarks>
    Public Function GetDpmNm(ByVal pFrm As ZALVANO020F010) As String
        ' Returns DPM_NM from the name master only when setting ENV_00136 equals CST_DSP_DPM_NM
        ' ("1"). Otherwise it returns Nothing, which then becomes the header's Dpm_Nm and the H4
        ' parameter cell.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "部署名取得 Start")

        Dim clsHspName As BRIVIVEL.clsXTM_HSPNAME

        GetDpmNm = Nothing

        Try

            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            ' The setting is read as text through CStr and compared with the string "1", so only
            ' that exact value turns the name on.
            If CStr(ctlEnvData.getEnv(Enum_ENV.ENV_00136)) = CST_DSP_DPM_NM Then
                clsHspName = New BRIVIVEL.clsXTM_HSPNAME
                GetDpmNm = clsHspName.getHspName_OneRec_DataClass.DPM_NM
            End If
        Catch ex As Exception
            Throw
        Finally
            clsHspName = Nothing
        End Try

    End Function

    ''' <summary>　Excel用印刷設定情報の取得
    ''' </summary>
    ''' <remarks>
    '''  Excel用印刷設定情報の取得
    ''' </remarks>
    Public Function GetPrintSettingExcel(ByVal pFrm As ZALVANO020F010, ByVal pPrtId As String, ByRef pFilePath As String,
                                         Optional pChkAddShtNm As String = Nothing) As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec
        ' Looks up the Excel print setting for this form and pPrtId and fills pFilePath ByRef. It
        ' returns Nothing when no setting exists, or when pChkAddShtNm is given and the template
        ' lacks that sheet, after showing message E0003.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "Excel用印刷設定情報の取得 Start")

        Dim clsSetExcel As BRIVIVEL.clsXTM_PRINTSETTING_EXCEL        'EXCELF印刷設定マスタデータクラスのクラス変数宣言
        Dim excelFunc As BRIVIVEL.clsExcelFunc = Nothing             'EXCELF関連処理クラス変数宣言

        GetPrintSettingExcel = Nothing

        Try

            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            clsSetExcel = New BRIVIVEL.clsXTM_PRINTSETTING_EXCEL
            excelFunc = New clsExcelFunc

            ' The lookup key is the form's Name together with the print ID. excelFunc is passed in
            ' so the same helper can check sheets afterwards.
            GetPrintSettingExcel = clsSetExcel.getChkExcelSettingOneRec(pFrm.Name, pPrtId, pFilePath, excelFunc)

            If GetPrintSettingExcel Is Nothing Then Exit Function

            'シート名がある場合
            If Not String.IsNullOrEmpty(pChkAddShtNm) Then
                'シート名存在チェック
                If Not excelFunc.chkSheetFind(pFilePath, pChkAddShtNm) Then
                    'Messageクラスメソッド
                    showMsgEx("E0003", {"雛型ファイルが正しくない" _
                                           , "出力", Nothing})
                    Return Nothing      '処理終了
                End If
            End If

            ' The copy count is forced to 1 unless NUMBERPRINTED is numeric and above 0. A value
            ' of 0 or a negative value becomes 1; a value of 3 stays 3.
            If IsNumeric(GetPrintSettingExcel.NUMBERPRINTED) AndAlso
               GetPrintSettingExcel.NUMBERPRINTED > CST_INT_ZERO Then
            Else
                GetPrintSettingExcel.NUMBERPRINTED = CST_INT_ONE
            End If
        Catch ex As Exception
            Throw
        Finally
            clsSetExcel = Nothing
            excelFunc = Nothing
        End Try

    End Function

    ''' <summary>　Excel出力メソッド
    ''' </summary>
    ''' <remarks>
    '''  Excel出力メソッド
    ''' </remarks>
    Public Function exePutExcel(ByVal pFrm As ZALVANO020F010, ByVal pPrintFlg As Boolean, ByVal pPrtSetting As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec,
                                ByVal pFilePath As String, ByVal pDtData As DataTable, ByVal pDataColInfo() As ExcelDataColInfo,
                                ByVal pPrmShtInfo() As ExcelPrmInfo, ByVal pRunMacro As String, ByVal pRunMacroMode As Enum_RunMacroMode,
                                Optional ByVal pPutStartCol As Integer = CST_INT_ONE, Optional ByVal pPutStartRow As Integer = CST_INT_TWO) As Boolean
        ' Copies pDtData into a string array by the columns named in pDataColInfo, writes
        ' pPrmShtInfo into the template's "パラメータ" sheet and the array into its "データ" sheet
        ' starting at (pPutStartCol, pPutStartRow), removes sheet 1 of the working book, then runs
        ' the macro and prints or shows the workbook according to pRunMacroMode and pPrintFlg.
        ' Returns True whenever no exception occurs.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "Excel出力 Start")

        exePutExcel = False

        Dim excelFunc As BRIVIVEL.clsExcelFunc = Nothing
        ' A fixed (1,1) origin is passed to getCellStyle for each parameter cell, and the cell
        ' position is given separately.
        Dim updRange As BRIVIVEL.clsExcel.PosInfo = New clsExcel.PosInfo(CST_INT_ONE, CST_INT_ONE)
        Dim retStr As String = Nothing                               '呼び出し先の関数での戻り値の宛先
        Dim strLedgerSheetNm() As String = Nothing
        Dim execPrtNumber As Integer = CST_INT_ONE
        Dim arr(,) As String

        Try

            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            excelFunc = New BRIVIVEL.clsExcelFunc

            ' endColNum is the last data column: five columns starting at column 1 give 5.
            ' endRowNum is the last zero-based data row index, so the array is sized (rows − 1,
            ' columns − 1).
            Dim endColNum As Integer = pDataColInfo.Length + pPutStartCol - CST_INT_ONE
            Dim endRowNum As Integer = pDtData.Rows.Count - CST_INT_ONE

            ReDim arr(endRowNum, pDataColInfo.GetUpperBound(0))
            Dim irowCount As Integer = CST_INT_ZERO

            ' DBNull becomes an empty string, and every other value is written as its ToString
            ' text. Every named column must exist in pDtData, or the lookup throws.
            For Each row As DataRow In pDtData.Rows
                For irowCol As Integer = CST_INT_ZERO To pDataColInfo.GetUpperBound(0)
                    If IsDBNull(row(pDataColInfo(irowCol).ColNm_From)) Then
                        arr(irowCount, irowCol) = String.Empty
                    Else
                        arr(irowCount, irowCol) = row(pDataColInfo(irowCol).ColNm_From).ToString
                    End If
                Next

                irowCount = irowCount + CST_INT_ONE
            Next

            ' Above 10,000 rows, message I0023 is shown, but writing continues with all rows.
            If irowCount > 10000 Then
                pFrm.showMsg("I0023", {CStr(10000), CStr(10001), Nothing})
            End If

            ' The row count is passed to the macro as its argument. Str puts a leading space
            ' before a non-negative number, so 25 rows are passed as " 25".
            strLedgerSheetNm = {Str(irowCount)}

            '=========================================================================
            ' excel オブジェクトの生成
            '=========================================================================
            Using xlApp As New clsExcel(pPrintFlg)

                Dim updRangeObj As New clsExcel.PosInfo(CST_INT_ONE, CST_INT_ONE)
                '----------------------------------------------------------
                ' excel books オブジェクトの生成
                '----------------------------------------------------------
                Using xlBooks As New clsExcelBooks(xlApp, pPrintFlg)

                    '=====================================================
                    '雛型ファイルのオープン
                    '=====================================================
                    Using xlTplBook As New clsExcelBook(xlBooks, pPrintFlg)

                        Try

                            '-----------------------------------------------------
                            ' 当帳票に合せた excel book オブジェクトの生成
                            '-----------------------------------------------------
                            Using xlTplSheets As New clsExcelSheets(xlTplBook)

                                Using xlTplSheet As New clsExcelSheet

                                    '-----------------------------------------------------
                                    ' 雛型コピー(雛型ファイルをコピーする)
                                    '-----------------------------------------------------
                                    excelFunc.initExcel(xlTplSheets, xlTplSheet)
                                    ' Sheet 1 of the working book becomes the current sheet before
                                    ' the template file at pFilePath is opened and its sheets
                                    ' copied.
                                    xlTplSheet.SetSheet(xlTplSheets, CST_INT_ONE)

                                    Using xlBook As New clsExcelBook(xlBooks, pFilePath, True)
                                        Try
                                            '---------------------------------------
                                            ' SheetsをNEW
                                            '---------------------------------------
                                            Using xlSheets As New clsExcelSheets(xlBook)

                                                xlSheets.CopyAfterSheets(xlTplSheet)

                                            End Using

                                        Catch ex As Exception
                                            xlBook.setError()
                                            Throw
                                        End Try
                                    End Using

                                    Using xlRange As New clsExcelRange()
                                        Using xlRow As New clsExcelRow()

                                            '=========================================================================
                                            ' パラメータシートに対する処理
                                            '=========================================================================

                                            'パラメータシートを選択
                                            xlTplSheet.SetSheet(xlTplSheets, "パラメータ")

                                            ' Each parameter cell is addressed by its column and
                                            ' row index, formatted with FmtType and then set to
                                            ' SetValue.
                                            For iPrmCnt As Integer = 0 To pPrmShtInfo.GetUpperBound(0)
                                                With pPrmShtInfo(iPrmCnt)
                                                    '----------------------------------------------
                                                    ' セル位置に対する書式設定を求める
                                                    '----------------------------------------------
                                                    retStr = xlApp.getCellStyle(updRange, New clsExcel.PosInfo(.ColIdx, .RowIdx))
                                                    '----------------------------------------------
                                                    ' 対象範囲に書式設定
                                                    '----------------------------------------------
                                                    xlRange.SetMultiFormat(xlTplSheet, retStr, .FmtType)
                                                    '----------------------------------------------
                                                    ' 対象範囲に値を設定
                                                    '----------------------------------------------
                                                    xlRange.SetRangeValue(xlTplSheet, retStr, .SetValue)
                                                End With
                                            Next

                                            '=========================================================================
                                            ' データシートに対する処理
                                            '=========================================================================

                                            'データシートを選択
                                            xlTplSheet.SetSheet(xlTplSheets, "データ")

                                            '書式設定
                                            SetFormat(pFrm, xlApp, xlRange, xlTplSheet, pPutStartCol, endColNum, endRowNum, pPutStartRow, "@")

                                            ' After the whole area is set to text ("@"), any
                                            ' column whose FmtType differs gets its own format.
                                            ' Its position is i + 1, counted from column 1.
                                            For i As Integer = CST_INT_ZERO To pDataColInfo.GetUpperBound(0)
                                                If pDataColInfo(i).FmtType <> "@" Then
                                                    SetFormat(pFrm, xlApp, xlRange, xlTplSheet, i + execPrtNumber, i + execPrtNumber, endRowNum, pPutStartRow, pDataColInfo(i).FmtType)
                                                End If
                                            Next

                                            'エクセルに書き込み
                                            xlRange.SetAreaValue(xlTplSheet.Worksheet, pPutStartCol, pPutStartRow, endColNum, endRowNum + pPutStartRow, arr)

                                        End Using
                                    End Using

                                    'パラメータシートをコピーしたのち削除する
                                    xlTplSheet.SetSheet(xlTplSheets, CST_INT_ONE)
                                    ' Sheet 1 of the working book is deleted once both sheets are
                                    ' written, before any macro or print step runs.
                                    xlTplSheet.Delete()

                                    '=========================================================================
                                    ' 印刷処理実行
                                    '=========================================================================
                                    '----------------------------------------------
                                    '実行モードを判定
                                    '----------------------------------------------
                                    Select Case pRunMacroMode
                                        ' PrintMacro with pPrintFlg True loops NUMBERPRINTED
                                        ' times; with pPrintFlg False it runs the macro once and
                                        ' shows the workbook. NoMacro matches no case, so with it
                                        ' the workbook is neither printed nor shown here.
                                        Case Enum_RunMacroMode.PrintMacro
                                            '----------------------------------------------
                                            '実行：印刷実行時にマクロを実行する
                                            '----------------------------------------------
                                            If pPrintFlg Then
                                                If Not String.IsNullOrEmpty(pRunMacro) Then
                                                    For printNumberLoopCount As Integer = 1 To pPrtSetting.NUMBERPRINTED
                                                        ' For ledger codes E010, E011 and E080, each pass
                                                        ' only runs the macro on the parameter sheet and
                                                        ' prints nothing here. For other codes, each pass
                                                        ' runs the macro, selects SHEET_NM and prints one
                                                        ' copy, so NUMBERPRINTED 3 gives three single-copy
                                                        ' print jobs.
                                                        If (pPrtSetting.LEDGERSHEET_CD = PRT_ID_ZALVANO020E010) OrElse
                                                           (pPrtSetting.LEDGERSHEET_CD = PRT_ID_ZALVANO020E011) OrElse
                                                           (pPrtSetting.LEDGERSHEET_CD = PRT_ID_ZALVANO020E080) Then

                                                            '---------------------------------------------------------------------
                                                            ' パラメータシートを選択してマクロを実行
                                                            '---------------------------------------------------------------------
                                                            xlTplSheet.SetSheet(xlTplSheets, "パラメータ")
                                                            xlTplSheet.SheetSelect()

                                                            ' The macro reference is built as book name, "!",
                                                            ' sheet name, ".", macro name, giving the form
                                                            ' <book>!<sheet>.Run_PageSet, and the row count text
                                                            ' is passed as the argument.
                                                            xlApp.MacroRun(xlTplBook.getName & CST_EXCLAMATION_MARK & xlTplSheet.getName & CST_DOT & pRunMacro, strLedgerSheetNm)
                                                        Else
                                                            '---------------------------------------------------------------------
                                                            'エクセルマクロの実行前に必ず実行するエクセルマクロを定義してください
                                                            '       パラメータシートでのエクセルマクロの実行が必須です。
                                                            xlTplSheet.SetSheet(xlTplSheets, "パラメータ")
                                                            xlTplSheet.SheetSelect()

                                                            xlApp.MacroRun(xlTplBook.getName & CST_EXCLAMATION_MARK & xlTplSheet.getName & CST_DOT & pRunMacro, strLedgerSheetNm)

                                                            xlTplSheet.SetSheet(xlTplSheets, pPrtSetting.SHEET_NM)
                                                            xlTplSheet.SheetSelect()
                                                            ' The right footer is cleared on the first pass
                                                            ' only; later passes print with the sheet as it
                                                            ' already is.
                                                            If printNumberLoopCount = 1 Then
                                                                xlTplSheet.setRightFooter(Nothing)
                                                            End If

                                                            xlTplSheet.putPrintOut(1)
                                                        End If

                                                    Next
                                                End If
                                            Else
                                                xlTplSheet.SetSheet(xlTplSheets, "パラメータ")
                                                xlTplSheet.SheetSelect()

                                                If Not String.IsNullOrEmpty(pRunMacro) Then
                                                    '---------------------------------------------------------------------
                                                    'エクセルマクロの実行前に必ず実行するエクセルマクロを定義してください
                                                    '       パラメータシートでのエクセルマクロの実行が必須です。
                                                    xlApp.MacroRun(xlTplBook.getName & CST_EXCLAMATION_MARK & xlTplSheet.getName & CST_DOT & pRunMacro, strLedgerSheetNm)
                                                End If

                                                xlTplSheet.SetSheet(xlTplSheets, pPrtSetting.SHEET_NM)
                                                xlTplSheet.SheetSelect()
                                                xlTplSheet.setRightFooter(Nothing)

                                                xlApp.setVisible(True, pFrm)
                                            End If
                                        ' NotPrintMacro runs the macro once on the parameter sheet
                                        ' and clears the right footer of SHEET_NM. It then prints
                                        ' NUMBERPRINTED copies in one call, or makes Excel visible
                                        ' when not printing.
                                        Case Enum_RunMacroMode.NotPrintMacro
                                            '----------------------------------------------
                                            '実行：データ印字してからマクロを実行
                                            '----------------------------------------------
                                            xlTplSheet.SetSheet(xlTplSheets, "パラメータ")
                                            xlTplSheet.SheetSelect()

                                            If Not String.IsNullOrEmpty(pRunMacro) Then
                                                ' excelマクロの実行
                                                xlApp.MacroRun(xlTplBook.getName & CST_EXCLAMATION_MARK & xlTplSheet.getName & CST_DOT & pRunMacro, strLedgerSheetNm)
                                            End If

                                            xlTplSheet.SetSheet(xlTplSheets, pPrtSetting.SHEET_NM)
                                            xlTplSheet.SheetSelect()
                                            xlTplSheet.setRightFooter(Nothing)

                                            If pPrintFlg Then
                                                xlTplSheet.putPrintOut(pPrtSetting.NUMBERPRINTED)
                                            Else
                                                xlApp.setVisible(True, pFrm)
                                            End If

                                    End Select
                                End Using
                            End Using
                        Catch ex As Exception
                            ' Each Excel wrapper is flagged with setError before the exception is
                            ' rethrown, so the Using blocks dispose them with that flag set.
                            xlApp.setError()
                            xlBooks.setError()
                            xlTplBook.setError()
                            Throw
                        End Try
                    End Using
                End Using

            End Using

        Catch ex As Exception
            Throw
        Finally
            excelFunc = Nothing
            arr = Nothing
            strLedgerSheetNm = Nothing
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Applies strFormat to the block from column From_X, row pPutStartRow to column To_X, row To_Y
    ''' + pPutStartRow. With start row 2 and endRowNum 2 (three data rows), the block covers rows 2
    ''' to 4.
    ''' </summary>
    Private Sub SetFormat(ByRef pFrm As ZALVANO020F010,
                          ByRef xlApp As BRIVIVEL.clsExcel,
                          ByRef xlRange As BRIVIVEL.clsExcelRange,
                          ByRef xlOSheet As BRIVIVEL.clsExcelSheet,
                          ByVal From_X As Integer,
                          ByVal To_X As Integer,
                          ByVal To_Y As Integer,
                          ByVal pPutStartRow As Integer,
                          ByVal strFormat As String)
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, Nothing, "Excel書式設定 Start")

        Dim retStr As String = Nothing

        Try

            '-------------------------------------
            ' 書式設定範囲
            '-------------------------------------
            retStr = xlApp.getMultiCellStyle(New clsExcel.PosInfo(CST_INT_ONE, CST_INT_ONE),
                                             New clsExcel.PosInfo(From_X, pPutStartRow),
                                             New clsExcel.PosInfo(To_X, To_Y + pPutStartRow))
            '-------------------------------------
            ' 範囲オブジェクト生成
            '-------------------------------------
            xlRange.SetMultiFormat(xlOSheet, retStr, strFormat)

        Catch ex As Exception
            Throw
        Finally
            retStr = Nothing
        End Try

    End Sub

    ''' <summary>Excel表示用コード・名称</summary>
    Public Structure ExcelDspCdInfo
        ''' <summary>
        ''' Code shown beside Nm in Excel headers. Several fields pass integers or add 1 to a Cd,
        ''' which relies on implicit conversions; ReturnOrder_12 gets ReturnOrder_11.Cd + 1, which
        ''' is "3". Because fields initialize in declaration order, each chained field must follow
        ''' the one it reads.
        ''' </summary>
        Public Cd As String
        Public Nm As String

        Public Sub New(pCd As String, pNm As String)
            Cd = pCd
            Nm = pNm
        End Sub
    End Structure

    ''' <summary>レポートパラメータ情報</summary>
    Public Structure RptPrmInfo
        ''' <summary>
        ''' Pairs a report parameter name with the source column and its database type.
        ''' </summary>
        Public PrmNm_To As String
        Public ColNm_From As String
        Public DbType As clsDB.Enum_dbType

        Public Sub New(pPrmNm_To As String, pColNm_From As String, pDbType As clsDB.Enum_dbType)
            PrmNm_To = pPrmNm_To
            ColNm_From = pColNm_From
            DbType = pDbType
        End Sub
    End Structure

    ''' <summary>Excelパラメータシート情報</summary>
    Public Structure ExcelPrmInfo
        ''' <summary>
        ''' Column and row indexes of a parameter-sheet cell, both 1-based, as Col_B = 2 and Row_1 =
        ''' 1 show. FmtType is the Excel number format, such as "@" for text or "General".
        ''' </summary>
        Public ColIdx As Integer
        Public RowIdx As Integer
        Public FmtType As String
        Public SetValue As String

        Public Sub New(pColIdx As Integer, pRowIdx As Integer, pFmtType As String, pSetValue As String)
            ColIdx = pColIdx
            RowIdx = pRowIdx
            FmtType = pFmtType
            SetValue = pSetValue
        End Sub
    End Structure

    ''' <summary>Excelデータ列情報</summary>
    Public Structure ExcelDataColInfo
        ''' <summary>
        ''' Source column in the data table and its Excel format. exePutExcel writes the columns in
        ''' array order starting from pPutStartCol.
        ''' </summary>
        Public ColNm_From As String
        Public FmtType As String

        Public Sub New(pColNm_From As String, pFmtType As String)
            ColNm_From = pColNm_From
            FmtType = pFmtType
        End Sub
    End Structure

    ''' <summary>集計用グルーピングキー情報</summary>
    Public Structure CntGrpKeyInfo
        ''' <summary>
        ''' Column names whose values fill GRP1 to GRP5. Nothing or an empty name leaves that GRP
        ''' column empty (0 for GRP5). As a structure it is copied on assignment.
        ''' </summary>
        Public GrpKey_1 As String
        Public GrpKey_2 As String
        Public GrpKey_3 As String
        Public GrpKey_4 As String
        Public GrpKey_5 As String

        Public Sub New(pGrpKey_1 As String, pGrpKey_2 As String, pGrpKey_3 As String, pGrpKey_4 As String, pGrpKey_5 As String)
            GrpKey_1 = pGrpKey_1
            GrpKey_2 = pGrpKey_2
            GrpKey_3 = pGrpKey_3
            GrpKey_4 = pGrpKey_4
            GrpKey_5 = pGrpKey_5
        End Sub
    End Structure

    ''' <summary>返却督促 共通列情報</summary>
    Private Structure ColInfo_Back
        ''' <summary>
        ''' Names of the columns that SetInfoBack copies into GROUP1 to GROUP3 and DESTINATION1/2.
        ''' GROUP1 has only a code column and no display-order column.
        ''' </summary>
        Public ColGrp1_Cd As String
        Public ColGrp2_DspOrder As String
        Public ColGrp2_Cd As String
        Public ColGrp3_DspOrder As String
        Public ColGrp3_Cd As String
        Public ColDestination1 As String
        Public ColDestination2 As String
        Public DspDestination As Boolean
        Public DspName As Boolean
        Public UrgedBack_Dt As String
    End Structure

    ''' <summary>返却督促準備 共通列情報</summary>
    Private Structure ColInfo_Prepare
        Public DspName As Boolean
    End Structure

    ''' <summary>返納督促 共通列情報</summary>
    Private Structure ColInfo_Return
        ''' <summary>
        ''' The interval texts are written unchanged into FROM_INTERVAL and TO_INTERVAL. The Col*
        ''' fields name the source columns, and Nothing or empty means none.
        ''' </summary>
        Public Interval_From As String
        Public Interval_To As String
        Public ColGrp1_DspOrder As String
        Public ColGrp1_Cd As String
        Public ColGrp2_DspOrder As String
        Public ColGrp2_Cd As String
        Public ColDestination1 As String
        Public ColDestination2 As String
        Public DspDestination As Boolean
        Public DspName As Boolean
    End Structure

    ''' <summary>返却督促 出力条件</summary>
    Public Structure ConditionInfo_Back
        Public DspDestination As Boolean
        Public DspByoreki As Boolean
        Public DspName As Boolean
        Public PrtId_Report As String
        Public PrtId_Excel As String
        Public Dpm_Nm As String
        Public ByorekiNoTitle As String
        Public UB_UrgedBack_Dt As String
        Public UB_Order_Cd As String
        ''' <summary>
        ''' Has nine slots (0 to CST_MAX_ORDER_NM) after GetConditionInfoBack runs; unused slots
        ''' hold empty strings.
        ''' </summary>
        Public UB_Order_Nm() As String
        Public UB_Days As String
        Public UB_PutCount As Integer
    End Structure

    ''' <summary>返却督促準備 出力条件</summary>
    Public Structure ConditionInfo_Prepare
        Public DspByoreki As Boolean
        Public DspName As Boolean
        Public PrtId_Report As String
        Public PrtId_Excel As String
        Public Dpm_Nm As String
        Public ByorekiNoTitle As String
        Public UB_PutCount As Integer
    End Structure

    ''' <summary>返納督促 出力条件</summary>
    Public Structure ConditionInfo_Return
        Public LendItemCd As String
        Public UnitCd As String
        Public DspDestination As Boolean
        Public DspByoreki As Boolean
        Public DspName As Boolean
        Public PrtId_Report As String
        Public PrtId_Excel As String
        Public Dpm_Nm As String
        Public ByorekiNoTitle As String
        Public UB_Item As ExcelDspCdInfo
        Public UB_Target As ExcelDspCdInfo
        Public UB_Interval_From As String
        Public UB_Interval_To As String
        Public UB_Dept As ExcelDspCdInfo
        Public UB_Not As ExcelDspCdInfo
        Public UB_Order As ExcelDspCdInfo
        Public UB_Days As String
        ''' <summary>
        ''' Row count of the table the conditions were built from: selected rows for the list, group
        ''' rows for the count table.
        ''' </summary>
        Public UB_PutCount As Integer
    End Structure

    ''' <summary>サマリステータス</summary>
    Private Structure SummaryStatus
        ''' <summary>
        ''' Status code from the chart's item record and its MNGSTATUS1_RNM from dtStatus. Either
        ''' can be Nothing when no code or no master row is found.
        ''' </summary>
        Public StatusCd As String
        Public StatusRnm1 As String
    End Structure

End Class
