' Reads the LENDCMB, LENDTEXT and LENDCHK title columns of LTM_LENDFREEITEM together with the
' last-update columns. getLendFreeItemOneRec maps the first row into a datLTM_LENDFREEITEMOneRec
' object through execQuery. The getLendFreeItem overloads return every row as a DataTable; one
' opens its own clsDB and the other uses the caller's. The class implements IDisposable so it can
' be used in a Using block, but its Dispose only sets a flag.
Imports TELREMEX

Public Class clsLTM_LENDFREEITEM

    Implements IDisposable

    ''' <summary>
    ''' Set to True by the first Dispose call and never reset; only Dispose(Boolean) reads it.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' The If block is empty, so whatever the argument, this call only marks the object as
    ''' disposed.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' Tells the garbage collector not to finalize this instance after explicit disposal.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' 契約基本マスタからのレコード取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendFreeItemOneRec() As datLTM_LENDFREEITEMOneRec
        Dim dt As datLTM_LENDFREEITEMOneRec = Nothing
        Dim al As ArrayList = Nothing
        Dim lngCnt As Long

        Try
            al = New ArrayList()

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' TOP 1 without ORDER BY means that if the table holds several rows, the database
                ' decides which one comes back. Unlike getLendFreeItem, this query also selects
                ' LASTUPD_DT.
                db.setSQL("SELECT  TOP 1 " &
                          " LENDCMB1TITLE_NM, " &
                          " LENDCMB1TITLE_RNM, " &
                          " LENDCMB2TITLE_NM, " &
                          " LENDCMB2TITLE_RNM, " &
                          " LENDTEXT1TITLE_NM, " &
                          " LENDTEXT1TITLE_RNM, " &
                          " LENDTEXT2TITLE_NM, " &
                          " LENDTEXT2TITLE_RNM, " &
                          " LENDCHK1TITLE_NM, " &
                          " LENDCHK1TITLE_RNM, " &
                          " LENDCHK2TITLE_NM, " &
                          " LENDCHK2TITLE_RNM, " &
                          " LASTUPDUSER_CD, " &
                          " LASTUPD_DT " &
                          " FROM LTM_LENDFREEITEM ", False)
                ' execQuery puts datLTM_LENDFREEITEMOneRec instances into al and returns the row
                ' count. Only al(0) is used.
                lngCnt = db.execQuery(GetType(datLTM_LENDFREEITEMOneRec), al, True)
                If lngCnt > 0 Then
                    dt = DirectCast(al(0), datLTM_LENDFREEITEMOneRec)
                Else
                    ' When no row is found the function returns Nothing, so callers must check for
                    ' it before reading fields.
                    dt = Nothing
                End If
            End Using
        Catch ex As Exception
            Throw
        Finally
            ' Clearing the locals here does not affect dt, which already holds the result.
            al = Nothing
            lngCnt = 0
        End Try

        Return dt
    End Function

    ''' <summary>
    ''' 自由項目名称マスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendFreeItem() As DataTable
        Try

            Dim dt As New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Returns every row rather than TOP 1, and leaves out LASTUPD_DT.
                Call db.setSQLDa( _
                        "SELECT LENDCMB1TITLE_NM, LENDCMB1TITLE_RNM, LENDCMB2TITLE_NM, LENDCMB2TITLE_RNM," _
                      & " LENDTEXT1TITLE_NM, " _
                      & " LENDTEXT1TITLE_RNM," _
                      & " LENDTEXT2TITLE_NM," _
                      & " LENDTEXT2TITLE_RNM," _
                      & " LENDCHK1TITLE_NM," _
                      & " LENDCHK1TITLE_RNM, " _
                      & " LENDCHK2TITLE_NM," _
                      & " LENDCHK2TITLE_RNM," _
                      & " LASTUPDUSER_CD" _
                      & " FROM LTM_LENDFREEITEM", False _
                        )
                Call db.execQueryDa(dt)
            End Using
            Return dt

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' 自由項目名称マスタを取得する
    ''' </summary>
    ''' <param name="db">[IN]DBアクセスクラス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendFreeItem(ByVal db As clsDB) As DataTable
        Try

            Dim dt As New DataTable

            ' Uses the same SQL as the overload above, on the caller's clsDB, which is not
            ' disposed here.
            Call db.setSQLDa( _
                        "SELECT LENDCMB1TITLE_NM, LENDCMB1TITLE_RNM, LENDCMB2TITLE_NM, LENDCMB2TITLE_RNM," _
                      & " LENDTEXT1TITLE_NM, " _
                      & " LENDTEXT1TITLE_RNM," _
                      & " LENDTEXT2TITLE_NM," _
                      & " LENDTEXT2TITLE_RNM," _
                      & " LENDCHK1TITLE_NM," _
                      & " LENDCHK1TITLE_RNM, " _
                      & " LENDCHK2TITLE_NM," _
                      & " LENDCHK2TITLE_RNM," _
                      & " LASTUPDUSER_CD" _
                      & " FROM LTM_LENDFREEITEM", False _
                        )
            Call db.execQueryDa(dt)

            Return dt

        Catch ex As Exception

            Throw

        End Try

    End Function

End Class
