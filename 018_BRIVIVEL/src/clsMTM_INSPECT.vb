''' <summary>
''' Loads every row of MTM_INSPECT into a DataTable, sorted by DSPORDER with INSPECT_CD breaking
''' ties. It uses the Da family of clsDB calls on a connection opened for each call and closed by
''' Using.
''' </summary>
Public NotInheritable Class clsMTM_INSPECT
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
    ''' Returns the filled table; because tbl is created before the query, a table with no rows
    ''' comes back empty rather than as Nothing. The query takes no parameters, so no setParamDa or
    ''' setValDa calls are made.
    ''' </summary>
    Public Function getAll() As DataTable

        Dim tbl As DataTable
        Try
            '=== 変数初期化 ==========
            tbl = New DataTable


            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                db.setSQLDa("SELECT " & _
                            " INSPECT_CD, " & _
                            " GRP_NM, " & _
                            " ITEM_NM, " & _
                            " ITEM_RNM, " & _
                            " DOCTOR_NM, " & _
                            " NEED_FLG, " & _
                            " CHKCOUNT, " & _
                            " DSPORDER" & _
                            " FROM MTM_INSPECT ORDER BY DSPORDER, INSPECT_CD", False)


                ' execQueryDa fills tbl in place, so the same object created above is the one
                ' returned.
                db.execQueryDa(tbl)

            End Using
        Catch ex As Exception
            Throw
        Finally
            '=== 終了処理 ==========
        End Try

        Return tbl

    End Function

End Class
