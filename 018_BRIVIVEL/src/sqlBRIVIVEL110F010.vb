Option Strict On
Option Explicit On
'追加要件　辞書メンテナンス.docを見る事

''' <summary>
''' Disease master and index-word lookups. MNG_NO_STR returns MNG_NO converted to varchar
''' alongside the original column.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL110F010
#Region "String定数定義"

    '項目名(データテーブル) MNG_DIV	データ管理区分 PK
    Public Const itmMNG_DIV As String = "MNG_DIV"
    '項目名(データテーブル) MNG_NO	管理番号 PK
    Public Const itmMNG_NO As String = "MNG_NO"
    '項目名(データテーブル) DISEASE_NM    	表現(画面表示用)  PK
    Public Const itmDISEASE_NM As String = "DISEASE_NM"
    '項目名(データテーブル) DISEASE_KNM	表現(画面出力用) PK
    Public Const itmDISEASE_KNM As String = "DISEASE_KNM"

    '項目名(データテーブル) *　ICD10　関連　*
    '項目名(データテーブル) ICD10_CD	ICD10コード 
    Public Const itmICD10_CD As String = "ICD10_CD"
    '項目名(データテーブル) L_GRP_CD	大分類コード 
    Public Const itmL_GRP_CD As String = "L_GRP_CD"
    '項目名(データテーブル) M_GRP_CD	中分類コード 
    Public Const itmM_GRP_CD As String = "M_GRP_CD"
    '項目名(データテーブル) S_GRP_CD	小分類コード 
    Public Const itmS_GRP_CD As String = "S_GRP_CD"
    '項目名(データテーブル) DISEASE_EXCHANGE_CD	(ICD対応)表現参照区分
    Public Const itmDISEASE_EXCHANGE_CD As String = "DISEASE_EXCHANGE_CD"

    '項目名(データテーブル) *　診療報酬関連　*
    '項目名(データテーブル) RECEIPT_CD	病名コード(傷病名コード)
    Public Const itmRECEIPT_CD As String = "RECEIPT_CD"

    '項目名(データテーブル) *　表現の表示、非表示設定関連　*
    '項目名(データテーブル) NONDSP_FLG	表示・非表示(非表示:0 表示:1)
    Public Const itmNONDSP_FLG As String = "NONDSP_FLG"
    '項目名(データテーブル) DSP_GRP1_FLG	表示区分　一般　１(表示:1)
    Public Const itmDSP_GRP1_FLG As String = "DSP_GRP1_FLG"
    '項目名(データテーブル) DSP_GRP2_FLG	表示区分　一般　２(表示:1)
    Public Const itmDSP_GRP2_FLG As String = "DSP_GRP2_FLG"
    '項目名(データテーブル) DSP_GRP3_FLG	表示区分　一般　３(表示:1)
    Public Const itmDSP_GRP3_FLG As String = "DSP_GRP3_FLG"
    '項目名(データテーブル) DSP_GRP4_FLG	表示区分　レセ　１(表示:1)
    Public Const itmDSP_GRP4_FLG As String = "DSP_GRP4_FLG"
    '項目名(データテーブル) DSP_GRP5_FLG	表示区分　レセ　２(表示:1)
    Public Const itmDSP_GRP5_FLG As String = "DSP_GRP5_FLG"

    '項目名(データテーブル) *　病院独自の項目（予備）　*
    '項目名(データテーブル)　ABBREVIATION	略称
    Public Const itmABBREVIATION As String = "ABBREVIATION"
    '項目名(データテーブル)　HSP_DISEASE_CD	病名コード(XHSP)
    Public Const itmHSP_DISEASE_CD As String = "HSP_DISEASE_CD"


    '原因マスタは原因共通定義に定義


    'パラメタ(SQL) SEARCH_CD
    Public Const prmSEARCH_CD As String = "@SEARCH_CD"
    'パラメタ(SQL) KNM_KANJI_DIV_KNM_RDO
    Public Const prmKNM_KANJI_DIV_KNM_RDO As String = "@KNM_KANJI_DIV_KNM_RDO"
    'パラメタ(SQL) KNM_KANJI_DIV_KANJI_RDO
    Public Const prmKNM_KANJI_DIV_KANJI_RDO As String = "@KNM_KANJI_DIV_KANJI_RDO"

#End Region

#Region "SQL定数定義"

    '病名マスタを検索するＳＱＬ文定数
    Public Const sqlMTM_DISEASE_ALL = _
    "SELECT MNG_DIV, MNG_NO, ICD10_CD, DISEASE_NM, DISEASE_KNM, RECEIPT_CD, " & _
    "PLURAL_ICD_CANDIDATE, " & _
    "L_GRP_CD, M_GRP_CD, S_GRP_CD, ICD10_ACCURACY, DISEASE_EXCHANGE_CD, " & _
    " HSP_DISEASE_CD, ABBREVIATION, DSP_GRP1_FLG, DSP_GRP2_FLG, " & _
    "DSP_GRP3_FLG, DSP_GRP4_FLG, DSP_GRP5_FLG, NONDSP_FLG," & _
    "CONVERT(varchar, MNG_NO) as MNG_NO_STR, ICD10_PLURAL_GRP_CD " & _
    " FROM MTM_DISEASE " & _
    " ORDER BY ICD10_CD"

    Public Const sqlMTM_DISEASE_FROM_INDEX_WORD = _
    "SELECT MNG_DIV, MNG_NO, ICD10_CD, DISEASE_NM, DISEASE_KNM, RECEIPT_CD, " & _
    "PLURAL_ICD_CANDIDATE, " & _
    "L_GRP_CD, M_GRP_CD, S_GRP_CD, ICD10_ACCURACY, DISEASE_EXCHANGE_CD, " & _
    " HSP_DISEASE_CD, ABBREVIATION, DSP_GRP1_FLG, DSP_GRP2_FLG, " & _
    "DSP_GRP3_FLG, DSP_GRP4_FLG, DSP_GRP5_FLG, NONDSP_FLG," & _
    "CONVERT(varchar, MNG_NO) as MNG_NO_STR, ICD10_PLURAL_GRP_CD " & _
    " FROM MTM_DISEASE DI RIGHT JOIN ( " & _
    "  SELECT DISTINCT SPT_WORD_CD FROM MTM_DISEASE_INDEX_WORD " & _
    "    WHERE DISEASE_MDFR_DIV = 1 " & _
    "     AND ( @KNM_KANJI_DIV_KNM_RDO IS NULL OR KNM_KANJI_DIV = 2 ) " & _
    "    AND ( @KNM_KANJI_DIV_KANJI_RDO IS NULL OR KNM_KANJI_DIV = 1 ) " & _
    "    AND (  INDEX_WORD LIKE @SEARCH_CD ) " & _
    ") IW ON DI.DISEASE_EXCHANGE_CD = IW.SPT_WORD_CD " & _
    "WHERE ICD10_CD IS NOT NULL ORDER BY MNG_NO"

    ''' <summary>
    ''' Uses the same word filters as sqlMTM_DISEASE_FROM_INDEX_WORD but returns the words
    ''' themselves, without DISTINCT. A word stored more than once comes back more than once.
    ''' </summary>
    Public Const sqlMTM_DISEASE_INDEX_WORD = _
    "SELECT INDEX_WORD, SPT_WORD_CD " & _
    " FROM MTM_DISEASE_INDEX_WORD " & _
    " WHERE DISEASE_MDFR_DIV = 1 " & _
    " AND ( @KNM_KANJI_DIV_KNM_RDO IS NULL OR KNM_KANJI_DIV = 2 ) " & _
    "AND ( @KNM_KANJI_DIV_KANJI_RDO IS NULL OR KNM_KANJI_DIV = 1 ) " & _
    "AND (  INDEX_WORD LIKE @SEARCH_CD ) ORDER BY INDEX_WORD"

    Public Const sqlMTM_DISEASE_INDEX_WORD_ALL = _
    "SELECT INDEX_WORD, SPT_WORD_CD " & _
    " FROM MTM_DISEASE_INDEX_WORD " & _
    " WHERE DISEASE_MDFR_DIV = 1 " & _
    " AND ( @KNM_KANJI_DIV_KNM_RDO IS NULL OR KNM_KANJI_DIV = 2 ) " & _
    "AND ( @KNM_KANJI_DIV_KANJI_RDO IS NULL OR KNM_KANJI_DIV = 1 )" & _
    " ORDER BY INDEX_WORD"

    ''' <summary>
    ''' Same query as sqlBRIVIVEL110F020.sqlMTM_DISEASE_DIV_DSP_ITM apart from trailing whitespace.
    ''' </summary>
    Public Const sqlMTM_DISEASE_DIV_DSP_ITM = _
    " SELECT ITEM_CD, ITEM_NM FROM MTM_DISEASE_DIV_DSP_ITM ORDER BY ITEM_CD "

    ''' <summary>
    ''' Large-group lookup list ordered by code.
    ''' </summary>
    Public Const sqlMTM_DISEASE_L_GRP = _
    " SELECT L_GRP_CD, L_GRP_NM FROM MTM_DISEASE_L_GRP ORDER BY L_GRP_CD "

    ''' <summary>
    ''' Each small group carries the L_GRP_CD of the large group it belongs to.
    ''' </summary>
    Public Const sqlMTM_DISEASE_S_GRP = _
    " SELECT S_GRP_CD, S_GRP_NM, L_GRP_CD FROM MTM_DISEASE_S_GRP ORDER BY S_GRP_CD "

#End Region
End Class
