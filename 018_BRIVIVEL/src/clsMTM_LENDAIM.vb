' Reads the MTM_LENDAIM master table and answers lookups on it. getAll loads every row into a
' DataTable ordered by DSPORDER and then LENDAIM_CD. The three lookup functions filter either a
' table the caller passes in or a fresh getAll result, which opens its own connection and queries
' again on every call. Each lookup turns its enum argument into text and filters with
' DataTable.Select. It copies the matches through clsCom.getTableFromRows, takes only the first
' one, and gives Nothing when none match. getAllLendAim runs the same query but fills an ArrayList
' of datMTM_LENDAIM records instead of a table.
Option Strict On
Option Explicit On

Imports XCM.cfSQL
Imports XCM.cfDirectory
Imports TELREMEX.clsConst

Public NotInheritable Class clsMTM_LENDAIM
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
        Dispose(True)
        ' SuppressFinalize keeps the runtime from running a finalizer for this object once Dispose
        ' has been called.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' 全ビジット目的情報取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getAll() As DataTable
        Try
            Dim cDt As New DataTable
            ' A new connection is built from the system configuration on each call, and Using
            ' releases it even when the query throws.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                db.setSQLDa("SELECT  LENDAIM_CD, " & _
                                   " LENDAIM_NM, " & _
                                   " LENDAIM_RNM, " & _
                                   " LENDDAYS, " & _
                                   " FIXED_CD, " & _
                                   " DSPORDER" & _
                                   " FROM MTM_LENDAIM" & _
                                   " ORDER BY DSPORDER, LENDAIM_CD", False)
                db.execQueryDa(cDt)
            End Using
            Return cDt

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 固定分類１からデフォルトの項目コード取得
    ''' </summary>
    ''' <param name="eFix"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDefaultCdFromFix(ByVal strLendAim_Cd As String, ByVal eFix As Enum_LendAim_Fix1, Optional ByVal dtFrom As DataTable = Nothing) As String
        Dim cCom As New clsCom()
        Try
            Dim dt_Data As DataTable
            ' Passing dtFrom, for example a table already loaded by getAll, avoids a database
            ' round trip per call; with Nothing the table is queried anew.
            If dtFrom Is Nothing Then
                dt_Data = getAll()
            Else
                dt_Data = dtFrom
            End If

            If Not dt_Data Is Nothing Then
                ' CType on an enum gives its numeric value as text, so a member whose value is 1
                ' matches only FIXED_CD '1'. Because LENDAIM_CD must also equal strLendAim_Cd, the
                ' result is that same code as stored when its row carries the fixed class, and
                ' Nothing otherwise.
                Dim SrcRows() As DataRow = dt_Data.Select("LENDAIM_CD = '" & cCom.getDtItmValue(strLendAim_Cd) & "' AND FIXED_CD = '" & cCom.getDtItmValue(CType(eFix, String)) & "'")
                Dim DstTable As DataTable = cCom.getTableFromRows(dt_Data, SrcRows)
                If Not DstTable Is Nothing AndAlso DstTable.Rows.Count > 0 Then
                    ' When several rows match, only the first row of the copied table is used.
                    Return DstTable.Rows(0).Item("LENDAIM_CD").ToString
                End If
                Return Nothing
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        Finally
            cCom = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 固定分類１からデフォルトデータロー取得
    ''' </summary>
    ''' <param name="eFix"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDefaultDataRowFromFix(ByVal eFix As Enum_LendAim_Fix1, Optional ByVal dtFrom As DataTable = Nothing) As DataRow
        Dim cCom As New clsCom()
        Try
            Dim dt_Data As DataTable
            If dtFrom Is Nothing Then
                dt_Data = getAll()
            Else
                dt_Data = dtFrom
            End If

            If Not dt_Data Is Nothing Then
                ' Only FIXED_CD is tested, so the row returned is the first of possibly several
                ' aims carrying that fixed class.
                Dim SrcRows() As DataRow = dt_Data.Select("FIXED_CD = '" & cCom.getDtItmValue(CType(eFix, String)) & "'")
                Dim DstTable As DataTable = cCom.getTableFromRows(dt_Data, SrcRows)
                If Not DstTable Is Nothing AndAlso DstTable.Rows.Count > 0 Then
                    Return DstTable.Rows(0)
                End If
                Return Nothing
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        Finally
            cCom = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 取得
    ''' </summary>
    ''' <param name="strLendAim_Cd"></param>
    ''' <param name="dtFrom"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDataRow(ByVal strLendAim_Cd As String, Optional ByVal dtFrom As DataTable = Nothing) As DataRow
        Dim cCom As New clsCom()
        Try
            Dim dt_Data As DataTable
            If dtFrom Is Nothing Then
                dt_Data = getAll()
            Else
                dt_Data = dtFrom
            End If

            If Not dt_Data Is Nothing Then
                ' Looks up by code alone; a code absent from the table gives Nothing rather than
                ' an exception.
                Dim SrcRows() As DataRow = dt_Data.Select("LENDAIM_CD = '" & cCom.getDtItmValue(strLendAim_Cd) & "'")
                Dim DstTable As DataTable = cCom.getTableFromRows(dt_Data, SrcRows)
                If Not DstTable Is Nothing AndAlso DstTable.Rows.Count > 0 Then
                    Return DstTable.Rows(0)
                End If
                Return Nothing
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        Finally
            cCom = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 全ビジット目的情報を返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getAllLendAim() As ArrayList
        Dim zloDatMTM_LENDAIM As New ArrayList

        Dim zlnCnt As Long
        Try
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                db.setSQL("SELECT  LENDAIM_CD, " & _
                                   " LENDAIM_NM, " & _
                                   " LENDAIM_RNM, " & _
                                   " LENDDAYS, " & _
                                   " FIXED_CD, " & _
                                   " DSPORDER" & _
                                   " FROM MTM_LENDAIM" & _
                                   " ORDER BY DSPORDER, LENDAIM_CD", False)
                ' execQuery is given the record type datMTM_LENDAIM and the list to fill, so
                ' callers get typed records rather than DataRows.
                zlnCnt = db.execQuery(GetType(datMTM_LENDAIM), zloDatMTM_LENDAIM, True)
            End Using
            Return zloDatMTM_LENDAIM
        Catch ex As Exception
            Throw
        Finally
            zlnCnt = Nothing
        End Try
    End Function

End Class
