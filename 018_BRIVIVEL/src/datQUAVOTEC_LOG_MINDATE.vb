''' <summary>
''' Receives the MIN_DATE alias of sqlQUAVOTEC_LOG.sqlSel_MinimumDate, the earliest LASTUPD_DT.
''' </summary>
Public NotInheritable Class datQUAVOTEC_LOG_MINDATE

    Public MIN_DATE As Date

End Class
