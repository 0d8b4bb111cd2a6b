''' <summary>
''' 医療機関マスタクラス(MTM_MED_AGENCY)
''' </summary>
Public NotInheritable Class datMTM_MED_AGENCY_OneRec
    ''' <summary>
    ''' 医療機関コード
    ''' </summary>
    Public MED_AGENCY_CD As String = Nothing
    ''' <summary>
    ''' 医療機関名
    ''' </summary>
    Public MED_AGENCY_NM As String = Nothing
    ''' <summary>
    ''' 医療機関区分コード
    ''' </summary>
    Public MED_AGENCY_GRP_CD As String = Nothing
    ''' <summary>
    ''' 地区名コード
    ''' </summary>
    Public ZIP_CD As String = Nothing
    ''' <summary>
    ''' 圏域コード
    ''' </summary>
    Public AREA_CD As String = Nothing
    ''' <summary>
    ''' 住所
    ''' </summary>
    Public ADDRESS_NM As String = Nothing
    ''' <summary>
    ''' 電話番号
    ''' </summary>
    Public TELNUMBER As String = Nothing
    ''' <summary>
    ''' 表示順
    ''' </summary>
    Public DSPORDER As System.Nullable(Of Integer) = Nothing
    ''' <summary>
    ''' 最終更新ユーザーコード
    ''' </summary>
    Public LASTUPDUSER_CD As String = Nothing
    ''' <summary>
    ''' 最終更新日
    ''' </summary>
    Public LASTUPD_DT As DateTime = Nothing
End Class
