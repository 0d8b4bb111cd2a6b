' Declares the field side of a partial form class that inherits BRIVIVEL000F010. It holds
' designer-managed controls, ReadOnly arrays of strings and integers, format and message
' constants, mode flags, helper instances, and DataTable caches. The controls are WinForms labels
' and a panel plus TELREMEX buttons and multi-combo boxes. The ReadOnly arrays and the color can
' be set only by a declaration initializer or by a constructor of this class, so whatever they
' hold is fixed once an instance is built. The List, DataTable, ArrayList and scalar fields stay
' open to reassignment for the form's lifetime.
Imports TELREMEX
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BRIVIVEL160F010
    Inherits BRIVIVEL000F010

    'Windows フォーム デザイナーで必要です。

    Friend WithEvents lbl265BRIVIVEL160F010 As System.Windows.Forms.Label
    ''' <summary>
    ''' The numeric infix of these labels falls by 11 from 265 down to 089. WithEvents lets any
    ''' method of this class bind their events through a Handles clause, and reassigning one of
    ''' these fields moves such handlers to the new control.
    ''' </summary>
    Friend WithEvents lbl254BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl243BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl232BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl221BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl210BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl199BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl188BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl177BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl166BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl155BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl144BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl133BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl122BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl111BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl100BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl089BRIVIVEL160F010 As System.Windows.Forms.Label
    ''' <summary>
    ''' Panel container: controls placed in its Controls collection are positioned relative to it
    ''' and are hidden whenever the panel is hidden.
    ''' </summary>
    Friend WithEvents pnl323BRIVIVEL160F010 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Unlike the step-11 numbering around them, these two labels carry adjacent numbers, 348 and
    ''' 347.
    ''' </summary>
    Friend WithEvents lbl348BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents lbl347BRIVIVEL160F010 As System.Windows.Forms.Label
    ''' <summary>
    ''' Fifteen TELREMEX button and multi-combo box pairs follow. Each pair has consecutive numbers
    ''' (564 and 565), and each next pair starts 11 lower (553, 542 and so on down to 410). The
    ''' label after a combo box is numbered one higher than it, as with lbl566.
    ''' </summary>
    Friend WithEvents btn564BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb565BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl566BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn553BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb554BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl555BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn542BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb543BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl544BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn531BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb532BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl533BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn520BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb521BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl522BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn509BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb510BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl511BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn498BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb499BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl500BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn487BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb488BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl489BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn476BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb477BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl478BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn465BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb466BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl467BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn454BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb455BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl456BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn443BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb444BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl445BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn432BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb433BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl434BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn421BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb422BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl423BRIVIVEL160F010 As System.Windows.Forms.Label
    Friend WithEvents btn410BRIVIVEL160F010 As TELREMEX.BT_Button
    Friend WithEvents cmb411BRIVIVEL160F010 As TELREMEX.BT_MultiComboBox

    '------------------------------------------------------------------------------
    ' Private定数宣言
    '------------------------------------------------------------------------------

    '記録に使用するスペシャルコード格納用コントロール群
    Private ReadOnly LastValueCtl() As String

    '下線
    Private ReadOnly C_UNDERLINE() As String
    '区分グループ名称
    Private ReadOnly C_GROUP_NM() As String
    '区分項目名称
    Private ReadOnly C_ITEM_NM() As String
    '監査１
    Private ReadOnly C_INSPECT1() As String
    '監査２
    Private ReadOnly C_INSPECT2() As String
    '監査３
    Private ReadOnly C_INSPECT3() As String
    '監査１区分コンボラベル 
    Private ReadOnly C_INSPECT_LBL1() As String
    '監査２区分コンボラベル
    Private ReadOnly C_INSPECT_LBL2() As String
    '監査３区分コンボラベル
    Private ReadOnly C_INSPECT_LBL3() As String
    '医師ボタン
    Private ReadOnly C_DOCTOR_BTN() As String
    '医師コンボ
    Private ReadOnly C_DOCTOR() As String
    '医師ラベル
    Private ReadOnly C_DOCTOR_LBL() As String
    '科コンテナ
    Private ReadOnly C_CTL_CONT() As String
    '科開始コントロール位置
    Private ReadOnly C_CTL_START() As Integer
    '科コントロール数
    Private Const C_CTL_COUNT As Integer = 20
    '-リソースキー-------------------------------------------------
    ' メッセージに使用するアイテム名

    '監査１フォーマット
    Private Const C_ITM_INSPECT1 As String = "INSPECT{0}_1"
    '監査２フォーマット
    Private Const C_ITM_INSPECT2 As String = "INSPECT{0}_2"
    '監査３フォーマット
    Private Const C_ITM_INSPECT3 As String = "INSPECT{0}_3"
    '医師
    Private Const C_ITM_DOCTOR As String = "DOCTOR{0}_CD"
    '貸出物マスタ
    Private Const C_MSG_MTM_LENDITEM As String = "貸出物マスタ"
    '監査マスタ
    Private Const C_MSG_MTM_INSPECT As String = "監査マスタ"
    '引数
    Private Const C_MSG_MTM_ARG As String = "引数"
    '医師区分マスタ
    Private Const C_MSG_DOCTOR_DIV_NOTFOUND As String = "医師区分マスタ"
    '科歴情報
    Private Const C_MSG_CH_NOTFOUND As String = "科歴情報"
    '入退院情報
    Private Const C_MSG_HSP_NOTFOUND As String = "入退院情報"
    '貸出物情報
    Private Const C_MSG_LENDITM As String = "貸出物情報"

    ''' <summary>
    ''' Plain message text kept as a Const, so unlike the ReadOnly arrays above it is fixed at its
    ''' declaration and is the same for every instance.
    ''' </summary>
    Private Const C_MSG_TERM As String = "終了"

    ''' <summary>
    ''' ReadOnly Color structure: it holds the structure's default value until a constructor of this
    ''' class assigns it, and no other method can change it afterwards.
    ''' </summary>
    Private ReadOnly C_COLOR_OFF As System.Drawing.Color

    '更新モード
    Private peUpdateMode As Enum_UpdateMode
    '実行モード
    Private peExecMode As Enum_ExecMode
    ''' <summary>
    ''' 監査情報の入力クラス
    ''' </summary>
    ''' <remarks></remarks>
    Private pdatIN_Inspect As List(Of clsIN_Inspect)
    ''' <summary>
    ''' 戻り値用監査情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Private pRetData As List(Of clsOUT_Inspect)

    ''' <summary>
    ''' 表示するデータの格納クラス
    ''' </summary>
    ''' <remarks></remarks>
    Private pdatOutIns As clsOUT_Inspect

    ''' <summary>
    ''' 占有フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private pbExclusive As Boolean


    ''' <summary>
    ''' Helper instances held for the form's lifetime; none has an initializer in its declaration,
    ''' so each must be assigned before its first use.
    ''' </summary>
    Private cliComboCom As clsComboCom
    Private cliBmp As TELREMEX.clsBmp

    ''' <summary>
    ''' Further helper fields, one per type, also declared without initializers.
    ''' </summary>
    Private cliMTM_LENDITEM As clsMTM_LENDITEM
    Private cliMTM_INSPECT As clsMTM_INSPECT
    Private cliLORRIRIA_LendItm As clsLORRIRIA_LENDITM
    Private cliStaff As clsStaff
    Private cliMain_Doctor As clsMAIN_DOCTOR

    Private cliXTM_User As clsXTM_USER

    ''' <summary>
    ''' These two fields share the type clsMTM_LENDITEM_KEEPLCT but are separate references, so code
    ''' that reads or assigns one must name the intended field; setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Private cliLendItem_KeepLct As clsMTM_LENDITEM_KEEPLCT
    Private cliMTM_LendItem_KeepLct As clsMTM_LENDITEM_KEEPLCT
    Private cliLendItem_MngStatus As clsMTM_LENDITEM_MNGSTATUS
    Private cliLendItem_ArgStatus As clsMTM_LENDITEM_ARG_STATUS

    ''' <summary>
    ''' Declared without an initializer like the helpers above, so it must be assigned before any
    ''' member of it is used.
    ''' </summary>
    Private cliCom As clsCom
    '-取得データ用--------------------------------------------------
    '監査情報
    Private pdtInspect As DataTable

    '科別監査情報(監査１)
    Private pdtInspect1() As DataTable
    '科別監査情報(監査２)
    Private pdtInspect2() As DataTable
    '科別監査情報(監査３)
    Private pdtInspect3() As DataTable
    '医師情報
    Private pdtDoctor() As DataTable
    '管理状態履歴データ
    Private pdtRecord_MngStatus As DataTable
    '管理状態サマリデータ
    Private pdtSummary_MngStatus As DataTable
    '補足状態履歴データ
    Private pdtRecord_Arg_Status As DataTable
    '補足状態サマリデータ
    Private pdtSummaryDoctor As DataTable
    '職員情報
    Private pdtStaff As DataTable
    '患者基本情報
    Private pdtPatientInfo As DataTable
    '貸出物管理状態マスタ
    Private pdtLendItem_MngStatus As DataTable
    '貸出物補足状態マスタ
    Private pdtLendItem_Arg_Status As DataTable
    '貸出物保管場所マスタ
    Private pdtLendItem_KeepLct As DataTable
    '監査項目タブマスタ
    Private pdtMTM_Inspect_Tab As DataTable
    '監査項目マスタ
    Private pdtMTM_Inspect As DataTable
    '監査情報
    Private pdtInspectInfo As DataTable

    '引数.画面モード
    Private pbSetLastValue As Boolean

    ''' <summary>
    ''' ArrayList stores its elements as Object, so adding an item checks no element type, and each
    ''' read needs a cast that fails at run time if the stored item has a different type.
    ''' </summary>
    Private parLendItem As ArrayList
    Private parLendInfo As ArrayList

    ''' <summary>
    ''' Integer fields start at 0 before they are assigned, which cannot be told apart from a real
    ''' index or number of 0, so a value of 0 cannot show that a field was never set.
    ''' </summary>
    Private piCurrentIdx As Integer
    ''' <summary>
    ''' Starts as Nothing until assigned, so calling a String method on it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private pstrPatient_No As String
    Private piHsp_History_No As Integer
    Private piCh_No As Integer
    ''' <summary>
    ''' Two separate strings that both start as Nothing; assigning one does not change the other, so
    ''' any code that needs both in step must set each explicitly.
    ''' </summary>
    Private pstrPrevDoctor As String
    Private pstrInitDoctor As String

    '例外発生時フラグ
    Private pbExError As Boolean
    ''' <summary>
    ''' 監査情報更新フラグ
    ''' true：更新する false:更新しない
    ''' </summary>
    ''' <remarks></remarks>
    Private pbForceTerm As Boolean
End Class
