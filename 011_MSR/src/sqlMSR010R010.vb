Public NotInheritable Class sqlMSR010R010
    ''' <summary>
    ''' Work rows are scoped by HOST_NM. Delete this host's rows before inserting a new list, so
    ''' earlier entries do not remain.
    ''' </summary>
    Public Const sqlDel As String = _
                    "DELETE FROM MTW_SEARCH_CND_WORK" & _
                     " WHERE HOST_NM=@HOST_NM"
    ''' <summary>
    ''' One row per chosen set. SERIAL_NO keeps the order the sets were listed in.
    ''' </summary>
    Public Const sqlIns As String = _
                    "INSERT INTO MTW_SEARCH_CND_WORK ( " & _
                                                         "HOST_NM," & _
                                                         "SERIAL_NO," & _
                                                         "SEARCH_NO," & _
                                                         "LASTUPDUSER_CD," & _
                                                         "LASTUPD_DT" & _
                                                      ") " & _
                                              "VALUES ( @HOST_NM," & _
                                                      "@SERIAL_NO," & _
                                                      "@SEARCH_NO," & _
                                                      "@LASTUPDUSER_CD," & _
                                                      "@LASTUPD_DT" & _
                                                     ")"
End Class
