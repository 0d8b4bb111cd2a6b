<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ZALVANO020F010
    Inherits ZALVANO.ZALVANO000F010

    'デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This column is declared without WithEvents, so a Handles clause cannot name it. Any event
    ''' from it has to be attached with AddHandler. The same applies to c15053 and c16120.
    ''' </summary>
    Friend c15156ZALVANO020F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    Friend c15053ZALVANO020F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    Friend c16120ZALVANO020F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn

    ''' <summary>共通下位クラス</summary>
    Private cliCom As BRIVIVEL.clsCom
    ''' <summary>コンボ用共通下位クラス</summary>
    Private cliCombo As BRIVIVEL.clsComboCom
    ''' <summary>職員下位クラス</summary>
    Private cliStaff As BRIVIVEL.clsStaff
    ''' <summary>イメージクラス</summary>
    Private cliBmp As TELREMEX.clsBmp
    ''' <summary>貸出データ(詳細データ)下位クラス</summary>
    Private cliMTM_LENDITEM As BRIVIVEL.clsMTM_LENDITEM
    ''' <summary>貸出データ(明細データ)下位クラス</summary>
    Private cliLORRIRIA_LEND As BRIVIVEL.clsLORRIRIA_LEND
    ''' <summary>貸出データ(履歴データ)下位クラス</summary>
    Private cliLORRIRIA_LENDITM As BRIVIVEL.clsLORRIRIA_LENDITM
    ''' <summary>貸出目的マスタ下位クラス</summary>
    Private cliMTM_LENDAIM As BRIVIVEL.clsMTM_LENDAIM
    ''' <summary>貸出データ(特定目的・項目等)下位クラス</summary>
    Private cliMTM_LENDITEM_MNGSTATUS As BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS
    ''' <summary>管理項目貸出単位下位クラス</summary>
    Private cliMTM_LENDITEM_LCT As BRIVIVEL.clsMTM_LENDITEM_LCT
    ''' <summary>職員課室マスタ</summary>
    Private cliXTM_STAFFDIV As BRIVIVEL.clsXTM_STAFFDIV

    ''' <summary>【ソート順】下位クラス作成</summary>
    Private cliGridSort As BRIVIVEL.clsGridSort
    ''' <summary>【スタイル】下位クラス作成</summary>
    Private cliGridStyle As BRIVIVEL.clsGridStyle

    ''' <summary>
    ''' Both fields are Nothing until assigned, so check them before use.
    ''' </summary>
    Private cliZALVANO020F020 As ZALVANO.clsZALVANO020F020
    Private frmZALVANO020F020 As ZALVANO.ZALVANO020F020

    '=========================================
    'トランザクション関連
    '=========================================


    '------------------------------------------------------------------
    'Form変数定義
    '------------------------------------------------------------------
    ''' <summary>
    ''' 検索No.
    ''' </summary>
    ''' <remarks></remarks>
    Private pSearch_No As Integer        '検索No.
    ''' <summary>
    ''' 動作モードを退避します。
    ''' </summary>
    ''' <remarks></remarks>
    Private peExeMode As Enum_ExeMode        '動作モードを退避します

    ''' <summary>
    ''' All six flags start as False, so any state they track reads as off on a newly created form
    ''' until it is set.
    ''' </summary>
    Private pMngItemMode1 As Boolean     '[QN_ADD] 貸出物１の指定
    Private pMngItemMode2 As Boolean     '[QN_ADD] 貸出物２の指定
    Private pMngItemMode3 As Boolean     '[QN_ADD] 貸出物３の指定
    Private pMngItemMode4 As Boolean     '[QN_ADD] 貸出物４の指定
    Private pMngItemMode5 As Boolean     '[QN_ADD] 貸出物５の指定
    Private pSettingReceiptDt As Boolean '[QN_ADD] 受領済も含む(受領日あり)

    '2009/08/25【1461】受領,承認の各操作における仮登録時の日付設定
    ''' <summary>
    ''' 呼び出し元のフォームを保持します。
    ''' </summary>
    ''' <remarks></remarks>
    Private pFrm As TELREMEX.frmBase

    ''' <summary>
    ''' サマリの返却基準日
    ''' </summary>
    ''' <remarks></remarks>
    Private pReturnBaseDay_Summary As String
    ''' <summary>
    ''' 診療録の返却基準日
    ''' </summary>
    ''' <remarks></remarks>
    Private pReturnBaseDay_Medical As String
    ''' <summary>
    ''' 貸出期限N日(受取基準日を過ぎたもの→全般)
    ''' </summary>
    ''' <remarks></remarks>
    Private pReturnLimitDays As String
    ''' <summary>
    ''' 「歴番号」「入番」等のタイトル名(修飾文字を含む) 項目数分
    ''' </summary>
    ''' <remarks></remarks>
    Public pByorekiNoTitle As String
    ''' <summary>リアルタイム表示モード</summary>
    Private pDspCh As Boolean 'LiveDisp.2014/11/11

    Private rFormReturn As TELREMEX.frmBase.Enum_FormReturn

    '返納データテーブル
    Private pdtReturn As DataTable
    '返却データテーブル
    Private pdtBack As DataTable
    '返送準備データテーブル
    Private pdtPrepare As DataTable
    '貸出データビュー格納バッファの状態をデフォルトに戻す用の初期状態の格納
    ''' <summary>
    ''' An ArrayList holds Object, so every item read back must be cast. Nothing stops an item of
    ''' the wrong type from being added.
    ''' </summary>
    Private csRowIndex As ArrayList
    Private csRowEnabled As ArrayList
    Private csRowDisabled As ArrayList   'データがすべて0件より大きいのなら、delを増やし、0なら削除する
    Private csTextColPatientNo As System.Windows.Forms.DataGridViewColumn  '患者ID列 更新行を削除する時使う

    'DataGridView列名を格納するためのHashテーブル
    Private htDgvColNmReturn As Hashtable
    ''' <summary>
    ''' There is one table per grid: Return, Back and Prepare, matching pdtReturn, pdtBack and
    ''' pdtPrepare. Read and write the table that belongs to the grid being handled.
    ''' </summary>
    Private htDgvColNmBack As Hashtable
    Private htDgvColNmPrepare As Hashtable

    '貸出用ユーザ権限フラグ。BRIVIVEL.clsXTM_USER.Enum_Authorityの列挙可能列挙詞が_M_LEND(貸出)ならTRUE。
    Private pAuthorized_M_Lend As Boolean
    '貸出追加用ユーザ権限フラグ
    Private pAuthorized_M_Append As Boolean

    '使用するマスタのスタックを行う、ハッシュテーブル。
    'Key:取り出すマスタのテーブル名
    'Value:取り出すフィールドの名前
    Private phtLendItem As Hashtable    '貸出項目
    ''' <summary>
    ''' A Hashtable returns Nothing for a key it does not hold and does not throw. A missing master
    ''' table name therefore shows up as Nothing rather than as an error.
    ''' </summary>
    Private phtLendAim As Hashtable     '貸出目的
    Private phtLendLct As Hashtable     '貸出単位
    Private phtStaffDiv As Hashtable    '課室

    Private pdtStaffInfo As DataTable

    'NumericUpDown用 単位が異なる項目と共に登録時、true
    Private pbMixedMngItemUnitCd As Boolean

    '未登録時の表示文字列
    Private pNotMatchText As String

    '定数宣言
    Const CST_INT_ZERO As Integer = 0
    Const CST_STR_ONE As String = "1"
    Const CST_STR_COMMA As String = ","

    ''' <summary>
    ''' Unlike the constants around it, this is a variable. It is Nothing until it is assigned.
    ''' </summary>
    Private DT_EMPTYDATE As String

    'データグリッドビューのパネル内へコントロールを移動するため、
    '  前回フォーカス設定を行ったコントロール名を退避する
    ''' <summary>
    ''' This is a jagged array. Each element is a separate String array, and the inner arrays may
    ''' differ in length, so check the bounds of each one on its own.
    ''' </summary>
#If False Then ' 重複定義（別ピースのものを使う）
    Private ReadOnly C_GRID_NAME_COL()() As String
#End If


    '歴番号、開始日、終了日、終経路、終転帰の列名をタブ毎に定数化する
    '返納
    Const C_RETURN_COL_HISTORY_NO As String = "c03053ZALVANO020F010"
    ''' <summary>
    ''' Each of these strings must equal the Name of a declared column: c03053, c08053, c09053,
    ''' c10053 and c11053. If one of those columns is renamed and this string is not updated,
    ''' lookups by name stop finding the column, and the compiler cannot catch the mismatch.
    ''' </summary>
    Const C_RETURN_COL_START As String = "c08053ZALVANO020F010"
    Const C_RETURN_COL_END As String = "c09053ZALVANO020F010"
    Const C_RETURN_COL_CNL As String = "c10053ZALVANO020F010"
    Const C_RETURN_COL_OUTCOME As String = "c11053ZALVANO020F010"

    '項目追加時文字列----------------------------------------------------------------------
    Private Const ADDNM_RECEIPT_DT As String = "受領日"
    Private Const ADDNM_APPROVAL_DT As String = "承認日"
    '項目追加時文字列----------------------------------------------------------------------

    'カラムを文字列でなく定数で指定する

    '項目名初期化--------------------------------------------------------------------------
    '返納
    Const C_GRD_T_HISTORY_NO_1 As String = "歴番号"
    ''' <summary>
    ''' The _1 titles (返納) and the _2 titles (返送) list the same five columns in the same order:
    ''' history number, start date, end date, route and outcome. Keep the two sets aligned entry for
    ''' entry.
    ''' </summary>
    Const C_GRD_T_START_1 As String = "開始日"
    ''' <summary>
    ''' C_LBL_T_DATE_END_1 carries the same text, 終了日, and C_LBL_T_DATE_END_2 carries the same text
    ''' as C_GRD_T_END_2. Changing one text without the other makes the label and the grid title
    ''' disagree.
    ''' </summary>
    Const C_GRD_T_END_1 As String = "終了日"
    Const C_GRD_T_CNL_1 As String = "終経路"
    Const C_GRD_T_OUTCOME_1 As String = "終転帰"
    '返送
    Const C_GRD_T_HISTORY_NO_2 As String = "入番"
    Const C_GRD_T_START_2 As String = "入院日"
    Const C_GRD_T_END_2 As String = "退院日"
    Const C_GRD_T_CNL_2 As String = "退経路"
    Const C_GRD_T_OUTCOME_2 As String = "退転帰"


    '項目名------------------------------------------------------------------------------------------
    '返納------------------------------------------------------------------------------------------------------------------------------------
    Const C_LBL_T_DATE_END_1 As String = "終了日"           '返納
    '返送------------------------------------------------------------------------------------------------------------------------------------
    Const C_LBL_T_DATE_END_2 As String = "退院日"           '返送

    Const C_LBL_T_FROM_SEARCH As String = "検索からの督促"

    ''' <summary>
    ''' The texts 日付項目名 and xx inside this string are the placeholders named by
    ''' C_LBL_T_LIMITDAY_REPLACE_STR1 and STR2, so keep them exactly as written.
    ''' C_LBL_T_LIMITDAY_END begins with 日, so a day count has to go between the two parts. For
    ''' example, replacing the placeholders with 終了日 and 30, then adding 7, END and END_ALL, gives
    ''' ：返納基準日(終了日から30日)を7日以上過ぎたもの（全科）.
    ''' </summary>
    Const C_LBL_T_LIMITDAY_BEGIN As String = "：返納基準日(日付項目名からxx日)を"
    Const C_LBL_T_LIMITDAY_REPLACE_STR1 As String = "日付項目名"
    Const C_LBL_T_LIMITDAY_REPLACE_STR2 As String = "xx"
    Const C_LBL_T_LIMITDAY_END As String = "日以上過ぎたもの"
    Const C_LBL_T_LIMITDAY_END_ALL As String = "（全科）"
    Const C_LBL_T_LIMITDAY_END_MAIN As String = "（主科のみ）"

    '選択患者関連の項目
    Const C_LBL_T_DEPT_1 As String = "診療科"               '返納,返送
    Const C_LBL_T_DEPT_2 As String = "主科の診療科"         '返納のみ
    Const C_LBL_T_WARD_1 As String = "主病棟"               '返納,返送
    Const C_LBL_T_WARD_2 As String = "主科の主病棟"         '返納のみ

    '返納 
    '返却 
    '返送準備     

    Private Const MSG_PRM_FROM_TO As String = "日付From、日付To"
    Private Const MSG_PRM_DATE_COMP As String = "日付From＞日付Toの"
    ''' <summary>
    ''' REP_STR_DATE appears twice in MSG_PRM_FROM_TO and once in MSG_PRM_DATE_COMP. String.Replace
    ''' changes every occurrence, so replacing it with 貸出日 turns the first message into
    ''' 貸出日From、貸出日To and the second into 貸出日From＞貸出日Toの.
    ''' </summary>
    Private Const REP_STR_DATE As String = "日付"

    '返納

    'チェックで必須診療科番号とその名前を格納する変数

    'DataGridView列名を格納するためのHashテーブル用の文字列
    'DataGridViewの場合欲しいのはProperty.NAMEなのでそのデータを、
    '見出しを文字通り取りたい場合、プロパティのDataPropertyNameを使用する
    '返納
    '複数列ソート用変数

    '見出しにゴミ箱列を登録します。そのフィールドをArrayListのKeyとする
    Private Const CST_COL_TRASH As String = "ゴミ箱列"

    ''' <summary>
    ''' A Const of an enum type is copied as a value into this class when it is built. If the
    ''' members of BRIVIVEL.clsXTM_USER.Enum_Authority are renumbered, this form must be rebuilt to pick
    ''' up the new values.
    ''' </summary>
    Private Const C_AUTHORITY_M_LEND As BRIVIVEL.clsXTM_USER.Enum_Authority = BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Zyuryou_Kasidasi
    Private Const C_AUTHORITY_M_APPEND As BRIVIVEL.clsXTM_USER.Enum_Authority = BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Touroku

    '返却 

    '返送準備用

End Class
