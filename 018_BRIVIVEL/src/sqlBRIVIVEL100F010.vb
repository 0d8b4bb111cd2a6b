' Defines the column and parameter names and one search query over the medical-agency master,
' which is LEFT JOINed to its group table so each agency comes back with its group name. Each
' filter is guarded by a _CHK parameter. Binding the check to DBNull.Value makes IS NULL true and
' turns that filter off, and any other value applies the filter. For example, a non-null
' @MED_AGENCY_NM_CHK with @MED_AGENCY_NM = 'A%' keeps only names starting with A. The group code
' is compared with = rather than LIKE, so a % in it matches only a literal %.
Option Strict On
Option Explicit On

Public NotInheritable Class sqlBRIVIVEL100F010
#Region "String定数定義"
    '項目名(データテーブル) MED_AGENCY_CD	医療機関コード PK
    Public Const itmMED_AGENCY_CD As String = "MED_AGENCY_CD"
    '項目名(データテーブル) MED_AGENCY_GRP_CD	医療機関分類コード 
    Public Const itmMED_AGENCY_GRP_CD As String = "MED_AGENCY_GRP_CD"
    ''' <summary>
    ''' This value is read from the joined group table, so it is null when an agency's group code
    ''' has no row there.
    ''' </summary>
    Public Const itmMED_AGENCY_GRP_NM As String = "MED_AGENCY_GRP_NM"

    'パラメタ(SQL) MED_AGENCY_CD
    Public Const prmMED_AGENCY_CD As String = "@MED_AGENCY_CD"
    'パラメタ(SQL) MED_AGENCY_CD_CHK
    Public Const prmMED_AGENCY_CD_CHK As String = "@MED_AGENCY_CD_CHK"
    'パラメタ(SQL) MED_AGENCY_NM
    Public Const prmMED_AGENCY_NM As String = "@MED_AGENCY_NM"
    'パラメタ(SQL) MED_AGENCY_NM_CHK
    Public Const prmMED_AGENCY_NM_CHK As String = "@MED_AGENCY_NM_CHK"
    'パラメタ(SQL) TELNUMBER
    Public Const prmTELNUMBER As String = "@TELNUMBER"
    'パラメタ(SQL) TELNUMBER_CHK
    Public Const prmTELNUMBER_CHK As String = "@TELNUMBER_CHK"
    'パラメタ(SQL) MED_AGENCY_GRP_CD
    Public Const prmMED_AGENCY_GRP_CD As String = "@MED_AGENCY_GRP_CD"
    'パラメタ(SQL) MED_AGENCY_GRP_CD_CHK
    Public Const prmMED_AGENCY_GRP_CD_CHK As String = "@MED_AGENCY_GRP_CD_CHK"
#End Region

#Region "SQL定数定義"

    ''' <summary>
    ''' 病院マスタを検索するＳＱＬ文定数
    ''' </summary>
    ''' <remarks>
    ''' ※ ADO.NETにてバインド変数の形式は @ で指定する事
    ''' </remarks>
    Public Const sqlMTM_MED_AGENCY = _
    "SELECT AG.MED_AGENCY_CD, AG.MED_AGENCY_NM, AG.ADDRESS_NM, " & _
    " AG.MED_AGENCY_GRP_CD, GRP.MED_AGENCY_GRP_NM, AG.TELNUMBER,AG.DSPORDER " & _
    " FROM (MTM_MED_AGENCY AG LEFT JOIN MTM_MED_AGENCY_GRP GRP ON AG.MED_AGENCY_GRP_CD=GRP.MED_AGENCY_GRP_CD ) " & _
    "WHERE ( @MED_AGENCY_CD_CHK IS NULL OR AG.MED_AGENCY_CD LIKE @MED_AGENCY_CD ) " & _
    "AND ( @MED_AGENCY_NM_CHK IS NULL OR AG.MED_AGENCY_NM LIKE @MED_AGENCY_NM ) " & _
    "AND ( @TELNUMBER_CHK IS NULL OR AG.TELNUMBER LIKE @TELNUMBER ) " & _
    "AND ( @MED_AGENCY_GRP_CD_CHK IS NULL OR AG.MED_AGENCY_GRP_CD=@MED_AGENCY_GRP_CD ) " & _
    "ORDER BY DSPORDER,MED_AGENCY_CD"

#End Region
End Class
