''' <summary>
''' Returns the whole MTM_INFECTION code list, INFECTION_CD and INFECTION_NM sorted by code, as
''' datMTM_INFECTION objects. One overload opens its own clsDB from clsSysMst.ctlConfigData and
''' delegates to the other. The other overload runs on a connection the caller already holds and
''' leaves it open.
''' </summary>
Public NotInheritable Class clsMTM_INFECTION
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

    Public Function getInfectionInfo() As ArrayList
        Try
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Returning from inside Using still disposes db, but only after the overload below
                ' has finished filling the list.
                Return getInfectionInfo(db)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Unlike the disease list reads, an empty table gives an empty ArrayList and never Nothing, so
    ''' callers can read Count directly. The caller keeps ownership of db.
    ''' </summary>
    Public Function getInfectionInfo(ByVal db As TELREMEX.clsDB) As ArrayList
        Dim result As Integer
        Dim bilship_d As ArrayList
        Try

            'ARRAYIST初期化
            bilship_d = New ArrayList


            db.setSQL("SELECT INFECTION_CD, INFECTION_NM FROM MTM_INFECTION" & _
                       " ORDER BY INFECTION_CD", False)

            '=== SQL文の実行 ==========
            result = db.execQuery(GetType(datMTM_INFECTION), bilship_d, True)

        Catch ex As Exception
            Throw
        End Try

        Return bilship_d
    End Function

End Class
