''' <summary>
''' Looks up a single row of MTM_DISEASE9 by DISEASE_CD and maps it into a datMTM_DISEASE9_OneRec.
''' Each call opens its own clsDB from clsSysMst.ctlConfigData and closes it through Using. The only
''' state the class holds is the disposed flag, and Dispose has nothing to release.
''' </summary>
Public NotInheritable Class clsMTM_DISEASE9
    Implements IDisposable

#Region " Dispose処理 "
    ' 重複する呼び出しを検出するには
    Protected disposed As Boolean = False

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic によって追加されたコードは、破棄可能なパターンを正しく実装するために必要です。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


#End Region

    ''' <summary>
    ''' Returns the record for DISEASE_CD, or Nothing when no row matches; if several rows matched,
    ''' only the first mapped row is returned. Errors from the connection or the query are rethrown
    ''' to the caller unchanged.
    ''' </summary>
    Public Function getMTM_DISEASE9OneRec(ByVal DISEASE_CD As String) As datMTM_DISEASE9_OneRec
        Dim ret As datMTM_DISEASE9_OneRec = Nothing

        Dim lst As ArrayList
        Dim ret1 As Long
        Try
            lst = New ArrayList

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '=== SQL文の設定 ==========
                db.setSQL("SELECT DISEASE_CD, DISEASE_KNM, DISEASE_NM, DISEASE_RNM, GRP_CD1, GRP_CD2, GRP_CD3 " & _
                         " FROM MTM_DISEASE9 " & _
                         " WHERE DISEASE_CD =@DISEASE_CD", False)
                db.setParam("@DISEASE_CD", clsDB.Enum_dbType.dbNVarChar)
                '=== パラメータ値の設定 ==========
                db.setVal("@DISEASE_CD", DISEASE_CD)

                ret1 = db.execQuery(GetType(datMTM_DISEASE9_OneRec), lst, True)

                ' A count of 0 gives Nothing rather than an empty record, so callers must check
                ' before reading fields.
                If ret1 > 0 Then
                    ret = CType(lst(0), datMTM_DISEASE9_OneRec)
                Else
                    ret = Nothing
                End If

            End Using
        Catch ex As Exception
            Throw
        Finally
            lst = Nothing
            ret1 = 0
        End Try

        Return ret

    End Function
End Class
