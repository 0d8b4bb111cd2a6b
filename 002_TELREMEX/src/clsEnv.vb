Imports TELREMEX.clsConst


Public Class clsEnv
    ''' <summary>
    ''' 環境設定値マスタの取得
    ''' </summary>
    ''' <param name="db">XSQLClass</param>
    ''' <returns>環境設定値</returns>
    Public Function getEnv(ByVal db As clsDB) As datEnv
        Dim d As DataTable = Nothing
        Try
            d = New DataTable
            With db
                .setSQLDa("SELECT OPERATING_SET_CD, SET_VAL FROM XTM_ENV", False)
                .execQueryDa(d)
            End With
            ' DataTable.Copy gives datEnv its own table, independent of d, which is released in
            ' Finally.
            getEnv = New datEnv(d.Copy)
        Catch ex As Exception
            Throw
        Finally
            d = Nothing
        End Try
    End Function

End Class
