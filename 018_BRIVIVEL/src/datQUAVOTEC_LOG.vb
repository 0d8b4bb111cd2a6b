''' <summary>
''' Holds one operation log row. The field names match the columns of sqlQUAVOTEC_LOG.sqlSel_Between.
''' </summary>
Public NotInheritable Class datQUAVOTEC_LOG

    Public HOST_NM As String = Nothing
    Public LOG_DT As Date
    Public SERIAL_NO As Integer
    Public LOGIN_DT As Date
    Public PUTGRP_NO As Integer
    Public USER_CD As String = Nothing
    Public LOG_MODE As String = Nothing
    Public DLL_CD As String = Nothing
    Public FNC_CD As String = Nothing
    Public FNC_POS As String = Nothing
    Public PRD_NM As String = Nothing
    Public FNC_NM As String = Nothing
    Public ACTION_NM As String = Nothing
    Public LASTUPD_DT As Date

End Class
