' Loads every MTM_LENDITEM_LCT row, ordered by DSPORDER then LCT_CD, as an ArrayList of
' datMTM_LENDITEM_LCT records, on a connection opened and released within getAll.
Option Strict On
Option Explicit On
Imports XCM.cfSQL

Public NotInheritable Class clsMTM_LENDITEM_LCT
    Implements IDisposable

    '========================================
    '　デストラクタ
    '========================================
    ''' <summary>
    ''' [機能]デストラクタ
    ''' </summary>
    ''' <remarks>[留意点]なし</remarks>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' [機能]デストラクタ
    ''' </summary>
    ''' <param name="disposing">[in]</param>
    ''' <remarks>[留意点]なし</remarks>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not (Me.disposed) Then
            If (disposing) Then
            End If
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' [機能]デストラクタ
    ''' </summary>
    ''' <remarks>[留意点]なし</remarks>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' Dispose(True) marks the object disposed, and SuppressFinalize stops any finalization of
        ' it afterward.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' 全情報を返す
    ''' </summary>
    ''' <returns>ArrayList :datMTM_LENDITEM_LCT</returns>
    ''' <remarks>
    ''' [機能]全情報を返す
    ''' </remarks>
    Public Function getAll() As ArrayList
        Try
            Dim zloDatMTM_LENDITEM_LCT As New ArrayList
            Dim zlnCnt As Integer
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                db.setSQL("SELECT " & _
                          "LCT_CD,LCT_NM,LCT_RNM,FIXED_CD,DSPORDER FROM MTM_LENDITEM_LCT" & _
                          " ORDER BY DSPORDER,LCT_CD", False)
                ' execQuery is given the record type and the list to fill, so callers get
                ' datMTM_LENDITEM_LCT objects rather than DataRows.
                zlnCnt = db.execQuery(GetType(datMTM_LENDITEM_LCT), zloDatMTM_LENDITEM_LCT, True)
            End Using
            Return zloDatMTM_LENDITEM_LCT
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
