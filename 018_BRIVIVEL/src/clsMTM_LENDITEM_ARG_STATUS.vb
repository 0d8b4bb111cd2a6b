' Reads the MTM_LENDITEM_ARG_STATUS table, whose rows carry an ARG_STATUS_CD under a LENDITEM_CD,
' and looks rows up per lend item. getAll loads ARG_STATUS_CD, ARG_STATUS_NM, LENDITEM_CD,
' ARG_STATUS_RNM and FIXED_CD into a DataTable sorted by DSPORDER then ARG_STATUS_CD; DSPORDER is
' sorted on but not returned. Every lookup filters a caller-supplied table or a fresh getAll
' result, narrows to one lend item, and returns only the first match or Nothing. The two
' getDefaultDataRowFromFix overloads differ by their second argument: the fixed-class enum selects
' by FIXED_CD, a string by ARG_STATUS_CD.
Option Strict On
Option Explicit On

Imports XCM.cfSQL
Imports XCM.cfDirectory
Imports TELREMEX.clsConst

Public NotInheritable Class clsMTM_LENDITEM_ARG_STATUS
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
            ' Each call opens a new connection, so callers doing repeated lookups can pass this
            ' table back in as dtFrom instead of re-querying.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                db.setSQLDa("SELECT  ARG_STATUS_CD, " & _
                                   " ARG_STATUS_NM, " & _
                                   " LENDITEM_CD, " & _
                                   " ARG_STATUS_RNM, " & _
                                   " FIXED_CD" & _
                                   " FROM MTM_LENDITEM_ARG_STATUS" & _
                                   " ORDER BY DSPORDER, ARG_STATUS_CD", False)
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
    Public Function getDefaultCdFromFix(ByVal eLendItem As Enum_Lenditem, ByVal eFix As Enum_LendITemArgStatus_Fix1, Optional ByVal dtFrom As DataTable = Nothing) As String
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
                ' Both enums become their numeric values as text, so item value 2 with fixed value
                ' 1 matches only rows with LENDITEM_CD '2' and FIXED_CD '1'. Including the item
                ' keeps one item's fixed class from matching another item's row.
                Dim SrcRows() As DataRow = dt_Data.Select("LENDITEM_CD = '" & cCom.getDtItmValue(CType(eLendItem, String)) & "' AND FIXED_CD = '" & cCom.getDtItmValue(CType(eFix, String)) & "'")
                Dim DstTable As DataTable = cCom.getTableFromRows(dt_Data, SrcRows)
                If Not DstTable Is Nothing AndAlso DstTable.Rows.Count > 0 Then
                    ' Returns only the ARG_STATUS_CD of the first match; getDefaultDataRowFromFix
                    ' with the same arguments gives the whole row.
                    Return DstTable.Rows(0).Item("ARG_STATUS_CD").ToString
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
    Public Function getDefaultDataRowFromFix(ByVal eLendItem As Enum_Lenditem, ByVal eFix As Enum_LendITemArgStatus_Fix1, Optional ByVal dtFrom As DataTable = Nothing) As DataRow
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
                ' Uses the same filter as getDefaultCdFromFix, so on the same table both pick the
                ' same row.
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
    ''' <param name="strArg_Status_Cd"></param>
    ''' <param name="dtFrom"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDefaultDataRowFromFix(ByVal eLendItem As Enum_Lenditem, ByVal strArg_Status_Cd As String, Optional ByVal dtFrom As DataTable = Nothing) As DataRow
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
                ' Option Strict On forbids implicit enum-to-String conversion, so a string
                ' argument always lands in this overload. The code is matched within the given
                ' item, and a code that exists only under another item returns Nothing.
                Dim SrcRows() As DataRow = dt_Data.Select("LENDITEM_CD = '" & cCom.getDtItmValue(CType(eLendItem, String)) & "' AND ARG_STATUS_CD = '" & cCom.getDtItmValue(strArg_Status_Cd) & "'")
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
