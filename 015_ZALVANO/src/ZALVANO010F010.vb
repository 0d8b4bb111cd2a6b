' Declares the fields and constants of a form derived from ZALVANO000F010, and declares no
' methods. Its column-name constants fall into six groups: within each group, every name shares
' the same three digits after the two-digit prefix (038 Receipt, 162 Lend, 241 Back, 292 Update,
' 397 LendUpdate, 474 Inspect). The DataTables are split by the same suffixes, with five numbered
' copies of the status and location tables for Receipt and Update. Each reference field here is
' declared without New, so it is Nothing until assigned.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports XCM.clsDataGridViewOriginalCellStyle
Imports BRIVIVEL.clsGridStyle

Imports XCM.clsCstm.ComboCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ZALVANO010F010
    Inherits ZALVANO.ZALVANO000F010

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These six column fields have the same text as the six C_COL_*_DEL constants below, one per
    ''' group; for example, c16241 matches C_COL_BACK_DEL and c14038 matches C_COL_RECEIPT_DEL.
    ''' </summary>
    Friend c16241ZALVANO010F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    Friend c14038ZALVANO010F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    Friend c15162ZALVANO010F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    Friend c14292ZALVANO010F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    Friend c15397ZALVANO010F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    Friend c16474ZALVANO010F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    ''' <summary>
    ''' This is the only control here declared WithEvents, so it is the only one whose events a
    ''' method can take through a Handles clause.
    ''' </summary>
    Friend WithEvents btn492ZALVANO010F010 As System.Windows.Forms.Button

#Region " 定数定義 "
    ''' <summary>
    ''' The width is the same 86 as the byoreki-number width below and C_WIDTH_SLIP_CD; the barcode
    ''' width is 166.
    ''' </summary>
    Private Const C_WIDTH_PATIENT_NO As Integer = 86
    Private Const C_WIDTH_BYOREKI_NO As Integer = 86

#End Region

#Region " フィールド "

    ''' <summary>
    ''' These two are references to other forms, typed with their own classes; ZALVANO020F020 also
    ''' appears as text in C_FRM_ZALVANO020F020.
    ''' </summary>
    Private frmZALVANO020F020 As ZALVANO020F020
    Private frmBCP010F010 As BCP.BCP010F010
    Private piSearch_No As Integer
    ''' <summary>
    ''' Typed with the base form's enum, so its values are defined in ZALVANO000F010.
    ''' </summary>
    Private peExeMode As ZALVANO000F010.Enum_ExeMode
    ''' <summary> 貸出帳票品名１印刷済フラグ </summary>
    Private pbLendItem1 As Boolean
    ''' <summary> 貸出帳票品名２印刷済フラグ </summary>
    Private pbLendItem2 As Boolean
    ''' <summary> 貸出帳票品名３印刷済フラグ </summary>
    Private pbLendItem3 As Boolean
    ''' <summary> 貸出帳票品名４印刷済フラグ </summary>
    Private pbLendItem4 As Boolean
    ''' <summary> 貸出帳票品名５印刷済フラグ </summary>
    Private pbLendItem5 As Boolean
#End Region

#Region " クラス内変数の定義 "
    ''' <summary>
    ''' These helper objects from the BRIVIVEL and TELREMEX libraries are declared without New, so
    ''' calling a member on one before it is assigned raises a NullReferenceException.
    ''' </summary>
    Private cliCom As BRIVIVEL.clsCom
    Private cliBmp As TELREMEX.clsBmp
    Private cliComboCom As BRIVIVEL.clsComboCom
    Private cliGridStyle As BRIVIVEL.clsGridStyle
    Private cliMTM_LendItem As BRIVIVEL.clsMTM_LENDITEM
    Private cliBarcode As BRIVIVEL.clsBarcode
    Private cliMTM_LendItem_MngStatus As BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS
    Private cliMTM_LendItem_KeepLct As BRIVIVEL.clsMTM_LENDITEM_KEEPLCT
    Private cliMTM_LendItem_Arg_Status As BRIVIVEL.clsMTM_LENDITEM_ARG_STATUS
    Private cliLORRIRIA_LendItm As BRIVIVEL.clsLORRIRIA_LENDITM
    Private cliMain_Doctor As BRIVIVEL.clsMAIN_DOCTOR
    Private cliGridSort As BRIVIVEL.clsGridSort
    Private cliLorriria_Lend As BRIVIVEL.clsLORRIRIA_LEND
    Private cliStaff As BRIVIVEL.clsStaff
    Private cliXTM_User As BRIVIVEL.clsXTM_USER
    Private cliZALVANO020F020 As clsZALVANO020F020

#End Region

#Region " プロパティ "

#End Region

#Region " メンバー変数 "


    ''' <summary>貸出備品マスタのデータを保持</summary>
    Private parLendItem As ArrayList

    ''' <summary>
    ''' Each DataTable is Nothing until assigned; the suffix ties it to one group (Receipt, Lend,
    ''' Back, Update, LendUpdate, Inspect).
    ''' </summary>
    Private pdtReceipt As DataTable
    Private pdtLend As DataTable
    Private pdtBack As DataTable
    Private pdtUpdate As DataTable
    Private pdtLendUpdate As DataTable
    Private pdtInspect As DataTable
    Private pdtStaffInfo As DataTable
    Private pdtMTM_LendItem_MngStatus As DataTable
    Private pdtMTM_LendItem_Arg_Status As DataTable
    Private pdtMTM_LendItem_KeepLct As DataTable
    Private pdtDept_Receipt As DataTable
    Private pdtDept_Lend As DataTable
    Private pdtDept_Update As DataTable
    Private pdtDept_Inspect As DataTable

    ''' <summary>
    ''' There are five numbered tables each for Receipt and Update, for both management status and
    ''' keep location, numbered 1 to 5 like the pbLendItem flags.
    ''' </summary>
    Private pdtMngStatus1_Receipt As DataTable
    Private pdtMngStatus2_Receipt As DataTable
    Private pdtMngStatus3_Receipt As DataTable
    Private pdtMngStatus4_Receipt As DataTable
    Private pdtMngStatus5_Receipt As DataTable
    Private pdtMngStatus1_Update As DataTable
    Private pdtMngStatus2_Update As DataTable
    Private pdtMngStatus3_Update As DataTable
    Private pdtMngStatus4_Update As DataTable
    Private pdtMngStatus5_Update As DataTable
    Private pdtKeepLct1_Receipt As DataTable
    Private pdtKeepLct2_Receipt As DataTable
    Private pdtKeepLct3_Receipt As DataTable
    Private pdtKeepLct4_Receipt As DataTable
    Private pdtKeepLct5_Receipt As DataTable
    Private pdtKeepLct1_Update As DataTable
    Private pdtKeepLct2_Update As DataTable
    Private pdtKeepLct3_Update As DataTable
    Private pdtKeepLct4_Update As DataTable
    Private pdtKeepLct5_Update As DataTable
    Private pdtArg_Status_Receipt As DataTable
    Private pdtArg_Status_Update As DataTable
    Private pdtLendAim_Lend As DataTable
    Private pdtLendAim_LendUpdate As DataTable
    Private pdtLct_Lend As DataTable
    Private pdtLct_LendUpdate As DataTable
    ''' <summary>
    ''' The staff and staff-division tables come in parallel _Lend and _LendUpdate pairs for each
    ''' role (lend clerk, taker, borrower); the back clerk has a single table.
    ''' </summary>
    Private pdtStaff As DataTable
    Private pdtStaff_Recipient_Receipt As DataTable
    Private pdtStaff_Recipient_Update As DataTable
    Private pdtDoctor_Maker_Receipt As DataTable
    Private pdtDoctor_Maker_Update As DataTable
    Private pdtStaff_LendClerk_Lend As DataTable
    Private pdtStaff_BackClerk As DataTable
    Private pdtStaff_LendClerk_LendUpdate As DataTable
    Private pdtStaff_Taker_Lend As DataTable
    Private pdtStaff_Taker_LendUpdate As DataTable
    Private pdtStaff_Borrower_Lend As DataTable
    Private pdtStaff_Borrower_LendUpdate As DataTable
    Private pdtStaffDiv As DataTable
    Private pdtStaffDiv_Taker_Lend As DataTable
    Private pdtStaffDiv_Taker_LendUpdate As DataTable
    Private pdtStaffDiv_Borrower_Lend As DataTable
    Private pdtStaffDiv_Borrower_LendUpdate As DataTable

    ''' <summary>貸出単位から数えた場合、コードの開始位置</summary>
    Private pLendUnit As TELREMEX.clsConst.Enum_LendUnit

    ''' <summary>
    ''' These settings are typed with enums, so each holds only a named member of its enum, while
    ''' the title and date type are plain strings.
    ''' </summary>
    Private peBarcode_Use As Enum_YesNo
    Private pstrBarcode_DateType As String
    Private peBarcode_Recipt_Print As Enum_YesNo
    Private peLct_Cd_Require As TELREMEX.clsConst.Enum_Required_Flg
    Private peSummaryTani As TELREMEX.clsConst.Enum_SummaryMakeRetDt
    Private peLendPrepare_Use As TELREMEX.clsConst.Enum_UseLendPrepare
    Private pstrByoreki_No_Title As String
    ''' <summary>
    ''' The ArrayLists are untyped; with Option Strict On, each item comes back as Object and needs
    ''' an explicit conversion before use.
    ''' </summary>
    Private parLendItem_Cd_Patient As ArrayList
    Private csRowIndex As ArrayList
    Private csRowEnabled As ArrayList
    Private csRowDisabled As ArrayList
    ''' <summary>
    ''' The borrower and taker codes, names and division codes are kept twice, once with a _Lend
    ''' suffix and once with a _LendUpdate suffix, so changing one side does not overwrite the
    ''' other.
    ''' </summary>
    Private pstrStaff_Borrower_Cd_Lend As String
    Private pstrStaff_Taker_Cd_Lend As String
    Private pstrStaff_Borrower_Nm_Lend As String
    Private pstrStaff_Taker_Nm_Lend As String
    Private pstrBorrowerDiv_CD_Lend As String
    Private pstrTakerDiv_CD_Lend As String
    Private pstrStaff_Borrower_Cd_LendUpdate As String
    Private pstrStaff_Taker_Cd_LendUpdate As String
    Private pstrStaff_Borrower_Nm_LendUpdate As String
    Private pstrStaff_Taker_Nm_LendUpdate As String
    Private pstrBorrowerDiv_CD_LendUpdate As String
    Private pstrTakerDiv_CD_LendUpdate As String
    Private pstrLct_Cd_Require As String
    ''' <summary>
    ''' This is the only Public instance field in the class, so code outside the assembly can read
    ''' or change it directly.
    ''' </summary>
    Public pstrSlip_Cd As String
    Private pstrLEND_LENDAIM_CD As String
    Private pstrLENDUPDATE_LENDAIM_CD As String
    Private pstrLEND_ISSUE_DT As String
    Private pstrLENDUPDATE_ISSUE_DT As String
#If False Then ' 重複定義（別ピースのものを使う）
    Private ReadOnly C_GRID_NAME_COL()() As String
#End If
    ''' <summary>
    ''' There are two sets of start and end headers, one with admission and discharge wording
    ''' (入院/退院) and one with plain start and end wording; only the end date has a label variant.
    ''' </summary>
    Private Const C_GRDTITLE_START_KONZAI As String = "入院(開始)日"
    Private Const C_GRDTITLE_END_KONZAI As String = "退院(終了)日"
    Private Const C_GRDTITLE_START As String = "開始日"
    Private Const C_GRDTITLE_END As String = "終了日"
    Private Const C_LBLTITLE_END_KONZAI As String = "退院日"
    Private Const C_LBLTITLE_END As String = "終了日"

    ''' <summary>各画面、各グリッド１行目用</summary>
    Private Const C_INIT_SU As Integer = 1

#End Region

#Region " 列名の定義 "

    ''' <summary>
    ''' The Back group has only an end-date column, while the other five groups each have a start
    ''' and an end column.
    ''' </summary>
    Private Const C_COL_RECIPT_START_DT As String = "c07038ZALVANO010F010"
    Private Const C_COL_RECIPT_END_DT As String = "c08038ZALVANO010F010"
    Private Const C_COL_LEND_START_DT As String = "c08162ZALVANO010F010"
    Private Const C_COL_LEND_END_DT As String = "c09162ZALVANO010F010"
    Private Const C_COL_BACK_END_DT As String = "c08241ZALVANO010F010"
    Private Const C_COL_UPDATE_START_DT As String = "c07292ZALVANO010F010"
    Private Const C_COL_UPDATE_END_DT As String = "c08292ZALVANO010F010"
    Private Const C_COL_LENDUPDATE_START_DT As String = "c08397ZALVANO010F010"
    Private Const C_COL_LENDUPDATE_END_DT As String = "c09397ZALVANO010F010"
    Private Const C_COL_INSPECT_START_DT As String = "c07474ZALVANO010F010"
    Private Const C_COL_INSPECT_END_DT As String = "c08474ZALVANO010F010"

    ''' <summary>
    ''' Every selection column uses the c01 prefix, so within each group it sits at the same prefix.
    ''' </summary>
    Private Const C_COL_RECEIPT_SELECTED As String = "c01038ZALVANO010F010"
    Private Const C_COL_LEND_SELECTED As String = "c01162ZALVANO010F010"
    Private Const C_COL_BACK_SELECTED As String = "c01241ZALVANO010F010"
    Private Const C_COL_UPDATE_SELECTED As String = "c01292ZALVANO010F010"
    Private Const C_COL_LENDUPDATE_SELECTED As String = "c01397ZALVANO010F010"
    Private Const C_COL_INSPECT_SELECTED As String = "c01474ZALVANO010F010"

    ''' <summary>
    ''' Receipt, Update and Inspect use prefix c02 for the patient number, and Lend, Back and
    ''' LendUpdate use c03.
    ''' </summary>
    Private Const C_COL_RECEIPT_PATIENT_NO As String = "c02038ZALVANO010F010"
    Private Const C_COL_LEND_PATIENT_NO As String = "c03162ZALVANO010F010"
    Private Const C_COL_BACK_PATIENT_NO As String = "c03241ZALVANO010F010"
    Private Const C_COL_UPDATE_PATIENT_NO As String = "c02292ZALVANO010F010"
    Private Const C_COL_LENDUPDATE_PATIENT_NO As String = "c03397ZALVANO010F010"
    Private Const C_COL_INSPECT_PATIENT_NO As String = "c02474ZALVANO010F010"

    ''' <summary>
    ''' Each group has one management-status column, except Inspect, which has three (record, arg
    ''' and summary).
    ''' </summary>
    Private Const C_COL_RECEIPT_MNGSTATUS As String = "c12038ZALVANO010F010"
    Private Const C_COL_LEND_MNGSTATUS As String = "c13162ZALVANO010F010"
    Private Const C_COL_BACK_MNGSTATUS As String = "c14241ZALVANO010F010"
    Private Const C_COL_UPDATE_MNGSTATUS As String = "c12292ZALVANO010F010"
    Private Const C_COL_LENDUPDATE_MNGSTATUS As String = "c13397ZALVANO010F010"
    ''Upd Start 2011/03/24
    Private Const C_COL_INSPECT_RECORD_MNGSTATUS As String = "c13474ZALVANO010F010"
    Private Const C_COL_INSPECT_ARG_MNGSTATUS As String = "c14474ZALVANO010F010"
    Private Const C_COL_INSPECT_SUMMARY_MNGSTATUS As String = "c15474ZALVANO010F010"
    ''Upd End 2011/03/24

    Private Const C_COL_RECEIPT_DEL As String = "c14038ZALVANO010F010"
    ''' <summary>
    ''' These names are identical to the image-button column fields declared at the top of the
    ''' class.
    ''' </summary>
    Private Const C_COL_LEND_DEL As String = "c15162ZALVANO010F010"
    Private Const C_COL_BACK_DEL As String = "c16241ZALVANO010F010"
    Private Const C_COL_UPDATE_DEL As String = "c14292ZALVANO010F010"
    Private Const C_COL_LENDUPDATE_DEL As String = "c15397ZALVANO010F010"
    Private Const C_COL_INSPECT_DEL As String = "c16474ZALVANO010F010"
#End Region

#Region " 病歴番号、患者IDの列名の定義 "

#End Region

#Region " 定数定義 "
    Private Const C_COL_INSPECT_AUDIT As String = "c10474ZALVANO010F010" '院内備品検収画面用
    Private Const C_COL_INSPECT_FINISH As String = "c11474ZALVANO010F010"


    Private Const C_PATIENT_HISORY_NO As String = "0 - 0"  '病歴番号、枝番
    Private Const C_PATIENT_HSP_HISORY_NO As String = "0"  '病歴番号

    Private Const C_WIDTH_SLIP_CD As Integer = 86
    Private Const C_WIDTH_BARCODE As Integer = 166

    ''' <summary>
    ''' The values 1 to 5 cover Receipt, Lend, Back, Update and LendUpdate; Inspect has no value
    ''' here.
    ''' </summary>
    Public Const C_PRIMESES_RECEIPT As Integer = 1
    Public Const C_PRIMESES_LEND As Integer = 2
    Public Const C_PRIMESES_BACK As Integer = 3
    Public Const C_PRIMESES_UPDATE As Integer = 4
    Public Const C_PRIMESES_LENDUPDATE As Integer = 5

    ''' <summary>
    ''' C_SORT_DEFAULT is C_SORT_INIT with a leading comma, so it can follow another sort column:
    ''' "X" &amp; C_SORT_DEFAULT gives "X, PATIENT_NO, HSP_HISTORY_NO DESC, LENDITEM_CD, CH_NO
    ''' DESC".
    ''' </summary>
    Private Const C_SORT_INIT As String = "PATIENT_NO, HSP_HISTORY_NO DESC, LENDITEM_CD, CH_NO DESC"
    Private Const C_SORT_DEFAULT As String = ", PATIENT_NO, HSP_HISTORY_NO DESC, LENDITEM_CD, CH_NO DESC"
    Private Const C_SORT_NEWRECORD As String = "PATIENT_NO, LENDITEM_CD, HSP_HISTORY_NO, CH_NO"
    ''' <summary>
    ''' The source and destination history sorts come in ascending and descending pairs; the source
    ''' sorts on HISTORY_NO alone, and the destination on CH_NO and then HSP_HISTORY_NO.
    ''' </summary>
    Private Const C_SORT_HISTORY_NO_SRC As String = "HISTORY_NO"
    Private Const C_SORT_HISTORY_NO_SRC_DESC As String = "HISTORY_NO DESC"
    Private Const C_SORT_HISTORY_NO_DST As String = "CH_NO, HSP_HISTORY_NO"
    Private Const C_SORT_HISTORY_NO_DST_DESC As String = "CH_NO DESC, HSP_HISTORY_NO DESC"
    Private Const C_SORT_PATIENT_NO_HSP_HISTORY_NO As String = "PATIENT_NO, HSP_HISTORY_NO"

    ''' <summary>
    ''' These are form names held as text; the ZALVANO020F020 entry matches the class type of the
    ''' frmZALVANO020F020 field.
    ''' </summary>
    Private Const C_FRM_ZALVANO010F100 As String = "ZALVANO010F100"
    Private Const C_FRM_ZALVANO020F020 As String = "ZALVANO020F020"
    Private Const C_FRM_BRIVIVEL080F010 As String = "BRIVIVEL080F010"
    Private Const C_FRM_BRIVIVEL160F010 As String = "BRIVIVEL160F010"
    Private Const C_FRM_BRIVIVEL020F010 As String = "BRIVIVEL020F010"

    ''' <summary>
    ''' C_SQL_AND has a space on each side, so it can sit between two conditions without extra
    ''' spacing.
    ''' </summary>
    Private Const C_SQL_AND As String = " AND "
    Private Const C_OFF As Integer = 0  'OFF
    Private Const C_ON As Integer = 1   'ON

#Region " 貸出データ分類："

#End Region

#Region " メッセージ識別子定数(MSG0300〜)："

    ''' <summary>
    ''' Both limit messages name the monthly maximum of 9999, one for lending and one for lend
    ''' preparation.
    ''' </summary>
    Private Const C_MSG_SLIP_CD_MAXOVER1 As String = "当月は貸出最大数(9999)に達した"
    Private Const C_MSG_RSLIP_CD_MAXOVER1 As String = "当月は貸出準備最大数(9999)に達した"

    ''' <summary>
    ''' These messages are phrases rather than complete sentences (for example, "これ以上貸出" ends
    ''' mid-sentence).
    ''' </summary>
    Private Const C_MSG_SLIP_CD_MAXOVER2 As String = "これ以上貸出"
    Private Const C_MSG_RSLIP_CD_MAXOVER2 As String = "これ以上貸出準備"
    Private Const C_MSG_SLIP_CD_MAXOVER3 As String = "開発元にお問い合わせください。"
    Private Const C_MSG_LEND_DATE_ERR As String = "貸出日＜退院(終了)日の"
    Private Const C_MSG_MNGSTATUS_LENDABLE_ERR As String = "管理状況が貸出禁止かまたは管理状況が設定されていない"
    Private Const C_MSG_PROCESSING As String = "処理途中の"
    Private Const C_MSG_MOVE As String = "へ移動"
    Private Const C_MSG_RECEIPT As String = "受領"
    Private Const C_MSG_LEND As String = "貸出"

    ' *** ADD START 2007.11.7 ***
    Private Const C_MSG_BACK_DATE_ERR As String = "返却日＜貸出日の"
    Private Const C_MSG_BACK As String = "返却"
    Private Const C_MSG_LENDUPDATE As String = "貸出更新"
    Private Const C_MSG_MNGSTATUS_BACK_ERR As String = "貸出物管理状況マスタに返却時、または受領時のデータが存在しない"
    ' *** ADD  END  ***
#End Region
    ''' <summary>
    ''' The slip code is 10 characters long.
    ''' </summary>
    Private Const C_MSG_CODE As String = "コード"
    Private Const C_LEN_SLIP_CD As Integer = 10

#End Region

#Region " 定数定義（処理中管理状況生成用）："
#End Region

    ''' <summary>
    ''' This is the initial value "0" held as a string, unlike the integer C_OFF, which is also 0.
    ''' </summary>
    Private Const C_INIT_VALUE As String = "0"  '初期値「0」

#Region "定数定義"
    ''' <summary>伝票番号</summary>
    Private Const C_SLIP_LABEL As String = "伝票番号"
    ''' <summary>バーコード(チェック)</summary>
    Private Const C_BARCODECHK_LABEL As String = "バーコード(チェック)"
#End Region

End Class
