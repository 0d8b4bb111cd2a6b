Option Strict On
Option Explicit On
'------------------------------------------------------------------------------
'機能：画面用SQL文定数定義
'------------------------------------------------------------------------------
Public NotInheritable Class sqlBRIVIVEL140F010
#Region "カラム"
    'MTM_OPE_NM_ONEのカラム
    Public Const itmMNG_DIV As String = "MNG_DIV" '管理区分
    ''' <summary>
    ''' Each constant's value is the column name itself, so these can address columns of the rows
    ''' returned by the list queries below by name; SOCIETY_ENGLISH_NM and MNG_NO_STR are also
    ''' returned but have no constant here.
    ''' </summary>
    Public Const itmMNG_NO As String = "MNG_NO"    '管理番号
    Public Const itmOPE_KANJI As String = "OPE_KANJI"    '漢字名
    Public Const itmOPE_KNM As String = "OPE_KNM"    '名称（カナ）
    ''' <summary>
    ''' Both list queries sort their rows by this column.
    ''' </summary>
    Public Const itmICD9CM1_CD As String = "ICD9CM1_CD"    '施術コード
    ''' <summary>
    ''' Codes here match L_GRP_CD in the large-group query further down.
    ''' </summary>
    Public Const itmL_GRP_CD As String = "L_GRP_CD"    '大分類コード
    ''' <summary>
    ''' Codes here match M_GRP_CD in the middle-group query, which also returns L_GRP_CD so each
    ''' middle group can be tied to its large group.
    ''' </summary>
    Public Const itmM_GRP_CD As String = "M_GRP_CD"    '中分類コード
    Public Const itmDIGS3_GRP_CD As String = "DIGS3_GRP_CD"  '実施科
    Public Const itmRECEIPT_CD As String = "RECEIPT_CD"  'レセプト電算処理システムコード
    Public Const itmK_CD As String = "K_CD"  'K_CD
    ''' <summary>
    ''' Neither list query filters on this flag, so rows marked hidden are still returned.
    ''' </summary>
    Public Const itmNONDSP_FLG As String = "NONDSP_FLG" '非表示
    Public Const itmDSP_GRP1_FLG As String = "DSP_GRP1_FLG" 'キーワード
    ''' <summary>
    ''' The five display-group flags are selected together, in order 1 to 5, by both list queries.
    ''' </summary>
    Public Const itmDSP_GRP2_FLG As String = "DSP_GRP2_FLG"
    Public Const itmDSP_GRP3_FLG As String = "DSP_GRP3_FLG"
    Public Const itmDSP_GRP4_FLG As String = "DSP_GRP4_FLG"
    Public Const itmDSP_GRP5_FLG As String = "DSP_GRP5_FLG"
#End Region

#Region "パラメータ"
    ''' <summary>
    ''' Only parameter in this class, bound by sqlMTM_OPE_NM_ALL_GE.
    ''' </summary>
    Public Const prmGENDER_NM As String = "@GENDER_NM" '男女区分
#End Region

#Region "データ取得用"

    ''' <summary>
    ''' Rows with no GENDER_NM are always kept. For example, binding 'F' keeps the NULL rows and the
    ''' 'F' rows but drops other values. Binding NULL makes the equality unknown, so only the NULL
    ''' rows come back.
    ''' </summary>
    Public Const sqlMTM_OPE_NM_ALL_GE As String = _
        "SELECT MNG_DIV, MNG_NO, OPE_KANJI, OPE_KNM, ICD9CM1_CD, L_GRP_CD, M_GRP_CD, SOCIETY_ENGLISH_NM," & _
        " RECEIPT_CD, K_CD, " & _
        " DSP_GRP1_FLG, DSP_GRP2_FLG, DSP_GRP3_FLG, DSP_GRP4_FLG, DSP_GRP5_FLG," & _
        " NONDSP_FLG, DIGS3_GRP_CD, CONVERT(varchar, MNG_NO) AS MNG_NO_STR " & _
        " FROM MTM_OPE_NM " & _
        " WHERE ((GENDER_NM IS NULL) OR (GENDER_NM = @GENDER_NM )) ORDER BY ICD9CM1_CD"

    ''' <summary>
    ''' Same columns and ORDER BY ICD9CM1_CD as the gender-filtered query, so the two lists can
    ''' replace each other without changing column handling.
    ''' </summary>
    Public Const sqlMTM_OPE_NM_ALL As String = _
        "SELECT MNG_DIV, MNG_NO, OPE_KANJI, OPE_KNM, ICD9CM1_CD, L_GRP_CD, M_GRP_CD," & _
        " SOCIETY_ENGLISH_NM, RECEIPT_CD, K_CD, " & _
        " DSP_GRP1_FLG, DSP_GRP2_FLG, DSP_GRP3_FLG, DSP_GRP4_FLG, DSP_GRP5_FLG," & _
        " NONDSP_FLG, DIGS3_GRP_CD, CONVERT(varchar, MNG_NO) AS MNG_NO_STR " & _
        " FROM MTM_OPE_NM " & _
        " ORDER BY ICD9CM1_CD"

    '表示設定項目に適した内容を取得するSQL文
    Public Const sqlMTM_OPE_NM_DIV_DSP_ITM As String = " SELECT ITEM_CD, ITEM_NM FROM MTM_OPE_GRP_DSP_ITM "

    '大分類を取得するSQL文
    Public Const sqlMTM_OPE_LGRP As String = " SELECT L_GRP_CD, L_GRP_NM FROM MTM_OPE_LGRP "

    '中分類を取得するSQL文(-20090914)
    Public Const sqlMTM_OPE_MGRP As String = " SELECT M_GRP_CD, M_GRP_NM, L_GRP_CD FROM MTM_OPE_MGRP "
#End Region

End Class
