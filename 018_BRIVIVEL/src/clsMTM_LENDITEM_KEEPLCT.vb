' Reads the MTM_LENDITEM_KEEPLCT table, whose rows carry a KEEPLCT_CD under a LENDITEM_CD, and
' answers lookups on it. getAll loads KEEPLCT_CD, KEEPLCT_NM, LENDITEM_CD, KEEPLCT_RNM, FIXED_CD
' and FIXED_CD2 into a DataTable ordered by DSPORDER then KEEPLCT_CD. getDefaultCdFromFix,
' getDefaultDataRowFromFix and getDataRow each filter by the lend item first, then by FIXED_CD or
' KEEPLCT_CD. They work on the caller's table when one is passed and call getAll, which queries
' the database, when it is not. FIXED_CD2 is loaded, but none of these lookups filter on it.
Option Strict On
Option Explicit On

Imports XCM.cfSQL
Imports XCM.cfDirectory
Imports TELREMEX.clsConst

Public NotInheritable Class clsMTM_LENDITEM_KEEPLCT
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
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' 全検診種別情報取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getAll() As DataTable
        Try
            Dim cDt As New DataTable
            ' A fresh connection per call; the Using block releases it even when execQueryDa
            ' throws.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                db.setSQLDa("SELECT  KEEPLCT_CD, " & _
                                   " KEEPLCT_NM, " & _
                                   " LENDITEM_CD, " & _
                                   " KEEPLCT_RNM, " & _
                                   " FIXED_CD, " & _
                                   " FIXED_CD2" & _
                                   " FROM MTM_LENDITEM_KEEPLCT" & _
                                   " ORDER BY DSPORDER, KEEPLCT_CD", False)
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
    Public Function getDefaultCdFromFix(ByVal eLendItem As Enum_Lenditem, ByVal eFix As Enum_LendItemKeepLct_Fix1, Optional ByVal dtFrom As DataTable = Nothing) As String
        Dim cCom As clsCom
        Try
            cCom = New clsCom()

            Dim dt_Data As DataTable
            If dtFrom Is Nothing Then
                dt_Data = getAll()
            Else
                dt_Data = dtFrom
            End If

            If Not dt_Data Is Nothing Then
                ' Enum values turn into their numeric text, e.g. item 4 with fixed class 2 selects
                ' rows whose LENDITEM_CD is '4' and FIXED_CD is '2'.
                Dim SrcRows() As DataRow = dt_Data.Select("LENDITEM_CD = '" & cCom.getDtItmValue(CType(eLendItem, String)) & "' AND FIXED_CD = '" & cCom.getDtItmValue(CType(eFix, String)) & "'")
                Dim DstTable As DataTable = cCom.getTableFromRows(dt_Data, SrcRows)
                If Not DstTable Is Nothing AndAlso DstTable.Rows.Count > 0 Then
                    ' Only the first match's KEEPLCT_CD is returned; no match gives Nothing.
                    Return DstTable.Rows(0).Item("KEEPLCT_CD").ToString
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
    Public Function getDefaultDataRowFromFix(ByVal eLendItem As Enum_Lenditem, ByVal eFix As Enum_LendItemKeepLct_Fix1, Optional ByVal dtFrom As DataTable = Nothing) As DataRow
        Dim cCom As clsCom
        Try
            cCom = New clsCom()

            Dim dt_Data As DataTable
            If dtFrom Is Nothing Then
                dt_Data = getAll()
            Else
                dt_Data = dtFrom
            End If

            If Not dt_Data Is Nothing Then
                ' Same filter as getDefaultCdFromFix, so given the same table both agree on which
                ' row is the default.
                Dim SrcRows() As DataRow = dt_Data.Select("LENDITEM_CD = '" & cCom.getDtItmValue(CType(eLendItem, String)) & "' AND FIXED_CD = '" & cCom.getDtItmValue(CType(eFix, String)) & "'")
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
    ''' <param name="eLendItem"></param>
    ''' <param name="strKeepLct_Cd"></param>
    ''' <param name="dtFrom"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDataRow(ByVal eLendItem As Enum_Lenditem, ByVal strKeepLct_Cd As String, Optional ByVal dtFrom As DataTable = Nothing) As DataRow
        Dim cCom As clsCom
        Try
            cCom = New clsCom()

            Dim dt_Data As DataTable
            If dtFrom Is Nothing Then
                dt_Data = getAll()
            Else
                dt_Data = dtFrom
            End If

            If Not dt_Data Is Nothing Then
                ' Looks a row up by its own code within one item; the same KEEPLCT_CD stored under
                ' a different item is not returned.
                Dim SrcRows() As DataRow = dt_Data.Select("LENDITEM_CD = '" & cCom.getDtItmValue(CType(eLendItem, String)) & "' AND KEEPLCT_CD = '" & cCom.getDtItmValue(strKeepLct_Cd) & "'")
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

End Class
