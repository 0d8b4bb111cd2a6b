Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BRIVIVEL140F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when disposing the container throws; without
        ' it the base form's window handle and resources would stay held.
        Try
            ' components stays Nothing when the designer placed nothing in a container, and
            ' disposing is False on the finalizer path, where other managed objects must not be
            ' touched.
            If disposing AndAlso components IsNot Nothing Then
                ' Releases every component registered in the container, along with this form.
                components.Dispose()
            End If
        Finally
            ' Always reached, whether disposing is True or False and whether the container's
            ' Dispose succeeded.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn049BRIVIVEL140F010 As System.Windows.Forms.Button
    Friend WithEvents lbl050BRIVIVEL140F010 As System.Windows.Forms.Label
    Friend WithEvents dgv051BRIVIVEL140F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl052BRIVIVEL140F010 As System.Windows.Forms.Label
    Friend WithEvents lbl053BRIVIVEL140F010 As System.Windows.Forms.Label
    Friend WithEvents lbl054BRIVIVEL140F010 As System.Windows.Forms.Label
    Friend WithEvents lbl055BRIVIVEL140F010 As System.Windows.Forms.Label
    Friend WithEvents lbl056BRIVIVEL140F010 As System.Windows.Forms.Label
    Friend WithEvents lbl057BRIVIVEL140F010 As System.Windows.Forms.Label
    ''' <summary>
    ''' The constant C_M_GRP_CD holds this field's name as a string, so any lookup of the column by
    ''' that string depends on the two being the same. Renaming this field without changing the
    ''' constant breaks that lookup.
    ''' </summary>
    Friend WithEvents c01038BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02038BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03038BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The constant C_L_GRP_CD holds this field's name as a string. Keep the two the same when
    ''' renaming, or the column can no longer be found by name.
    ''' </summary>
    Friend WithEvents c01037BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02037BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01051BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02051BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03051BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The constant C_MNG_NO holds this field's name as a string, so keep the two the same when
    ''' renaming. This is the only button column among the grid columns declared here. A click on
    ''' one of its buttons raises the grid's CellContentClick event rather than a Click event on the
    ''' column.
    ''' </summary>
    Friend WithEvents c04051BRIVIVEL140F010 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents c05051BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06051BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07051BRIVIVEL140F010 As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "定数宣言"

    ''' <summary>
    ''' ワイルドカード
    ''' </summary>
    ''' <remarks></remarks>
    Private Const WILDCARDCHAR As String = "%"

    ''' <summary>
    ''' 区切り語句(AND)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ANDENZAN As String = " AND "
    ''' <summary>
    ''' 区切り語句(OR)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ORENZAN As String = " OR "

    ''' <summary>
    ''' 大分類コードグリッドカラム名
    ''' </summary>
    ''' <remarks></remarks>
    Private Const C_L_GRP_CD As String = "c01037BRIVIVEL140F010"
    ''' <summary>
    ''' 中分類コードグリッドカラム名
    ''' </summary>
    ''' <remarks></remarks>
    Private Const C_M_GRP_CD As String = "c01038BRIVIVEL140F010"
    ''' <summary>
    ''' 管理記号グリッドカラム名
    ''' </summary>
    ''' <remarks></remarks>
    Private Const C_MNG_NO As String = "c04051BRIVIVEL140F010"


    ''' <summary>
    ''' SQL文の開始式
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STARTSQL As String = "( "

    ''' <summary>
    ''' SQL文の終了式
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ENDSQL As String = " )"

    ''' <summary>
    ''' 表示条件(表示分類フラグ１)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const DSP_GRP1_FLG As String = "DSP_GRP1_FLG <> 0"
    ''' <summary>
    ''' 表示条件(表示分類フラグ２)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const DSP_GRP2_FLG As String = "DSP_GRP2_FLG <> 0"
    ''' <summary>
    ''' 表示条件(表示分類フラグ３)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const DSP_GRP3_FLG As String = "DSP_GRP3_FLG <> 0"
    ''' <summary>
    ''' 表示条件(表示分類フラグ４)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const DSP_GRP4_FLG As String = "DSP_GRP4_FLG <> 0"
    ''' <summary>
    ''' 表示条件(表示分類フラグ５)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const DSP_GRP5_FLG As String = "DSP_GRP5_FLG <> 0"

    ''' <summary>
    ''' 非表示フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Const NONDSP_FLG As String = "NONDSP_FLG = 0"

    ''' <summary>
    ''' 管理記号Ｆ
    ''' </summary>
    ''' <remarks></remarks>
    Private Const MNG_DIV_F As String = "MNG_DIV = 'F'"
    ''' <summary>
    ''' 管理記号Ｕ
    ''' </summary>
    ''' <remarks></remarks>
    Private Const MNG_DIV_U As String = "MNG_DIV = 'U'"

    ''' <summary>
    ''' ICD9CM1コード'
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ICD9CM1_CD As String = " ICD9CM1_CD LIKE "

    ''' <summary>
    ''' 手術等カナ名
    ''' </summary>
    ''' <remarks></remarks>
    Private Const OPE_KNM As String = " OPE_KNM LIKE "

    ''' <summary>
    ''' 手術等漢字名
    ''' </summary>
    ''' <remarks></remarks>
    Private Const OPE_KANJI As String = " OPE_KANJI LIKE "

    ''' <summary>
    ''' 英訳名称
    ''' </summary>
    ''' <remarks></remarks>
    Private Const SOCIETY_ENGLISH_NM As String = " SOCIETY_ENGLISH_NM LIKE "

    ''' <summary>
    ''' 管理番号
    ''' </summary>
    ''' <remarks></remarks>
    Private Const MNG_NO As String = " MNG_NO_STR LIKE "

    ''' <summary>
    ''' レセ電算コード'
    ''' </summary>
    ''' <remarks></remarks>
    Private Const RECEIPT_CD As String = " RECEIPT_CD LIKE "

    ''' <summary>
    ''' Ｋコード'
    ''' </summary>
    ''' <remarks></remarks>
    Private Const K_CD As String = " K_CD LIKE "

    ''' <summary>
    ''' ソートＳＱＬ(ICD9CM1コード)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ORDER_ICD9CM1_CD As String = " ICD9CM1_CD "

    ''' <summary>
    ''' ソートＳＱＬ(手術等カナ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ORDER_OPE_KNM As String = " OPE_KNM "

    ''' <summary>
    ''' ソートＳＱＬ(手術等漢字)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ORDER_OPE_KANJI As String = " OPE_KANJI "

    ''' <summary>
    ''' ソートＳＱＬ(英訳名称)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ORDER_SOCIETY_ENGLISH_NM As String = " SOCIETY_ENGLISH_NM "

    ''' <summary>
    ''' ソートＳＱＬ(管理番号)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ORDER_MNG_NO As String = " MNG_NO "

    ''' <summary>
    ''' ソートＳＱＬ(レセ電算コード)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ORDER_RECEIPT_CD As String = " RECEIPT_CD "

    ''' <summary>
    ''' ソートＳＱＬ(Ｋコード)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ORDER_K_CD As String = " K_CD "

    ''' <summary>
    ''' CSV出力メッセージ
    ''' </summary>
    ''' <remarks></remarks>
    Private Const CST_MSG_EXEC_CSV As String = "CSV出力実行中です。"

#End Region
#Region "CSV出力用変数"
    ''' <summary> 定数 0</summary>
    Private Const CST_INT_ZERO As Integer = 0					'定数 0
    ''' <summary> 定数 コンマ(,)</summary>
    Private Const CST_STR_COMMA As String = ","					'定数 コンマ(,)
    ''' <summary> 定数 アンダーバー(_)</summary>
    Private Const CST_STR_UNDERBAR As String = "_"				'定数 アンダーバー(_)
    ''' <summary> CSVタイトル 手術名ﾏｽﾀ(手術名検索).CSV</summary>
    Private Const CST_CSV_TITLE_DATA As String = "手術名マスタ(手術名検索).CSV"	'CSVタイトル 手術名ﾏｽﾀ(手術名検索).CSV
    ''' <summary> CSVヘッダタイトル</summary>
    Private Const CST_CSV_HEADER As String = "管理記号,管理番号,ICD9CM,手術等漢字,手術等カナ,大分類コード,中分類コード,３桁" & _
                                             "分類コード,レセ電算コード,Ｋコード,非表示フラグ,表示分類フラグ１,表示分類フラグ２,表示分類フラグ３,表示分類" & _
                                             "フラグ４,表示分類フラグ５"       'CSVヘッダタイトル

#End Region
#Region "プロパティ"

    ''' <summary>
    ''' 手術名検索の管理記号を設定と取得
    ''' </summary>
    ''' <remarks>11-保険適用手術（週点算定)
    '''              12-保険適用手術
    '''              14-非保険適用手術)</remarks>
    Private _MNG_DIV As String
    ''' <summary>
    ''' 手術名検索の管理番号を設定し取得
    ''' </summary>
    Private _MNG_NO As Integer

    ''' <summary>
    ''' DBから返された一行分のデータを取得
    ''' </summary>
    Private _MTM_OPE_NMOneRec As Collections.DictionaryEntry
    ''' <summary>
    ''' オーナーコントロール名を設定と取得する
    ''' </summary>
    Private _OwnerCtl As String

    ''' <summary>
    ''' 性別を設定　Prpoperty Gender As String
    ''' </summary>
    Private _PGender As String
    ''' <summary>
    ''' 漢字名称を設定　Property Japanese As clsConst_Enum_OverWrite
    ''' </summary>
    Private _PJapanese As TELREMEX.clsConst.Enum_OverWrite
    ''' <summary>
    ''' 部位を設定　Property Point_code As clsConst_Enum_OverWrite
    ''' </summary>
    Private _PPoint_code As TELREMEX.clsConst.Enum_OverWrite
    ''' <summary>
    ''' 手術等漢字名を設定　Property Opr_kanji As String
    ''' </summary>
    Private _POpe_kanji As String

    ''' <summary>
    ''' ダブルクリックイベントに渡すフォームオブジェクト
    ''' </summary>
    Private OwnerForm As TELREMEX.frmBase

    ''' <summary>
    ''' ソート
    ''' </summary>
    Private cliGridSort As clsGridSort
    ''' <summary>
    ''' グリッドスタイル
    ''' </summary>
    Private cliGridStyle As clsGridStyle
    ''' <summary>
    ''' CommonClass
    ''' </summary>
    Private cliBmp As TELREMEX.clsBmp

#Region "定義変数"

    ''' <summary>
    ''' 手術名マスター（Key部分）
    ''' </summary>
    Private DataMTM_OPE_NM As DataTable

    ''' <summary>
    ''' 手術名・手術名英訳マスター（Key部分）
    ''' </summary>
    Private DataMTM_OPE_NM_SE As DataTable

    ''' <summary>
    ''' 手術名・手術名中国語マスター（Key部分）
    ''' </summary>
    Private DataMTM_OPE_NM_CH As DataTable

    ''' <summary>
    ''' 手術名・中分類コードマスター（Key部分）
    ''' </summary>
    Private DataMTM_OPE_NM_M_GRP As DataTable

    ''' <summary>
    ''' 手術名・表示分類マスター（Key部分）
    ''' </summary>
    Private DataMTM_OPE_NM_DIV_DSP_ITM As DataTable

#End Region

    ''' <summary>
    ''' 手術名検索区分
    ''' </summary>
    ''' <remarks></remarks>
    Private SearchMode As Enum_Mode

    ''' <summary>
    ''' 返却用ArrayList
    ''' </summary>
    ''' <remarks></remarks>
    Private Returnsar As ArrayList

    ''' <summary>
    ''' 画面項目の初期化に使用
    ''' </summary>
    Private cliCom As clsCom

#End Region

End Class
