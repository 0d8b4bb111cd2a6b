''' <summary>
''' Reads the whole MTM_VARIANCE_REASON table for a list, sorted by DSPORDER and then REASON_CD, and
''' names the code, name and order columns.
''' </summary>
Public NotInheritable Class sqlMTM_VARIANCE_REASON

#Region "Item"
    Public Const itmREASON_CD As String = "REASON_CD"               ''不備理場コード
    Public Const itmREASON_NM As String = "REASON_NM"               ''不備理由名称
    ''' <summary>
    ''' REASON_CD breaks ties between rows with equal DSPORDER, so (2,'B') and (2,'A') return 'A'
    ''' first.
    ''' </summary>
    Public Const itmDSPORDER As String = "DSPORDER"                 ''表示順序
#End Region

#Region "Parameter"
    Public Const prmREASON_CD As String = "@REASON_CD"              '不備理場コード
    Public Const prmREASON_NM As String = "@REASON_NM"              '不備理由名称
#End Region

#Region "SQL文"
    ' 不備理由マスタリスト
    Public Const sqlReasonList _
        = " SELECT REASON_CD, REASON_NM, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT " _
        & "FROM MTM_VARIANCE_REASON " _
        & " ORDER BY DSPORDER, REASON_CD"

#End Region

End Class
