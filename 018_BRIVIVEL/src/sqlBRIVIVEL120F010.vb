' Holds search queries over the disease form master MTM_DISEASE_FORM, plus two lookup lists. The
' code, name and English-name searches all bind the same @SEARCH_CD, and the caller's pattern
' decides the match. For example, 'AB%' keeps every value starting with AB, while 'AB' with no
' wildcard keeps only the exact value AB. Each search sorts on the column it filters.
Option Strict On
Option Explicit On

Public NotInheritable Class sqlBRIVIVEL120F010
#Region "String定数定義"
    '項目名(データテーブル) FORM_CD	書式コード
    Public Const itmFORM_CD As String = "FORM_CD"
    '項目名(データテーブル) FORM_NM	書式名
    Public Const itmFORM_NM As String = "FORM_NM"
    '項目名(データテーブル) FORM_ENGLISHNM	書式英名
    Public Const itmFORM_ENGLISHNM As String = "FORM_ENGLISHNM"
    '項目名(データテーブル) FORM_GRP_CD	書式分類コード
    Public Const itmFORM_GRP_CD As String = "FORM_GRP_CD"
    '項目名(データテーブル) MNG_DIV	データ管理区分
    Public Const itmMNG_DIV As String = "MNG_DIV"
    '項目名(データテーブル) MNG_NO	対応病名管理番号
    Public Const itmMNG_NO As String = "MNG_NO"

    'パラメタ(SQL) SEARCH_CD
    Public Const prmSEARCH_CD As String = "@SEARCH_CD"
#End Region

#Region "SQL定数定義"

    '書式マスタをコードの前方一致で検索するＳＱＬ文定数
    '@SEARCH_CD はコードの最初から一致するという事なので、
    '後ろに%を加えて完全一致とするか前方一致にするか決定する
    Public Const sqlMTM_DISEASE_FORM_CD = _
    "SELECT FORM_CD, FORM_NM, FORM_ENGLISHNM, FORM_GRP_CD, MNG_DIV, MNG_NO  " & _
    " FROM MTM_DISEASE_FORM " & _
    " WHERE ( FORM_CD LIKE @SEARCH_CD ) ORDER BY FORM_CD"

    ''' <summary>
    ''' Returns the same columns as the code search, but matches the pattern against FORM_NM.
    ''' </summary>
    Public Const sqlMTM_DISEASE_FORM_NM = _
    "SELECT FORM_CD, FORM_NM, FORM_ENGLISHNM, FORM_GRP_CD, MNG_DIV, MNG_NO  " & _
    " FROM MTM_DISEASE_FORM " & _
    " WHERE ( FORM_NM LIKE @SEARCH_CD ) ORDER BY FORM_NM"

    ''' <summary>
    ''' Matches the pattern against FORM_ENGLISHNM, so a name search in English uses this query
    ''' rather than the FORM_NM one.
    ''' </summary>
    Public Const sqlMTM_DISEASE_FORM_ENGLISHNM = _
    "SELECT FORM_CD, FORM_NM, FORM_ENGLISHNM, FORM_GRP_CD, MNG_DIV, MNG_NO  " & _
    " FROM MTM_DISEASE_FORM " & _
    " WHERE ( FORM_ENGLISHNM LIKE @SEARCH_CD ) ORDER BY FORM_ENGLISHNM"

    ''' <summary>
    ''' Takes no parameter and returns every form, sorted by code like the code search.
    ''' </summary>
    Public Const sqlMTM_DISEASE_FORM_ALL = _
    "SELECT FORM_CD, FORM_NM, FORM_ENGLISHNM, FORM_GRP_CD, MNG_DIV, MNG_NO  " & _
    " FROM MTM_DISEASE_FORM " & _
    " ORDER BY FORM_CD"

    Public Const sqlMTM_DISEASE_FORM_6DIG_CD = _
    " SELECT FORM6_CD, FORM6_NM FROM MTM_DISEASE_FORM_6DIG_CD ORDER BY FORM6_CD "

    ''' <summary>
    ''' FORM_GRP_CD is also returned by the form searches above, so this list gives the names for
    ''' those group codes.
    ''' </summary>
    Public Const sqlMTM_DISEASE_FORM_DIV = _
    " SELECT FORM_GRP_CD, FORM_GRP_NM FROM MTM_DISEASE_FORM_DIV " & _
    " ORDER BY FORM_GRP_CD "

#End Region
End Class
