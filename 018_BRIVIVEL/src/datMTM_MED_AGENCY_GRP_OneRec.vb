''' <summary>
''' 医療機関区分マスタクラス(MTM_MED_AGENCY_GRP)
''' </summary>
Public NotInheritable Class datMTM_MED_AGENCY_GRP_OneRec
    ''' <summary>
    ''' 医療機関区分コード
    ''' </summary>
    Public MED_AGENCY_GRP_CD As String = Nothing
    ''' <summary>
    ''' 医療機関区分名
    ''' </summary>
    Public MED_AGENCY_GRP_NM As String = Nothing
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
