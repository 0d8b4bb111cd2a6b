Imports TELREMEX

''' <summary>
''' MTM_ASST1_ITMをハンドルするクラス(DAO)
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMTM_ASST1_ITM
    Implements IDisposable
    'IDisposable
    Protected disposed As Boolean = False
    ''' <summary>
    ''' There is nothing to release; the flag only makes repeated Dispose calls harmless.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub
#Region " IDisposable Support "
    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
    ''' <summary>
    ''' 第１項目名称マスタの情報を取得する
    ''' </summary>
    ''' <returns>結果セットを戻り値とする - ArrayList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, GRP_CD, ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst1ItmInfo() As ArrayList
        Try
            ' Opens and closes its own connection. Use the clsDB overload to share a caller's
            ' connection.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getAsst1ItmInfo(db)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 第１項目名称マスタの情報を取得する
    ''' </summary>
    ''' <param name="db">実行するDBトランザクション<see cref="TELREMEX.clsDB"/></param>
    ''' <returns>結果セットを戻り値とする - ArrayList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, GRP_CD, ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst1ItmInfo(ByVal db As clsDB) As ArrayList
        Dim rtn_cnt As Integer
        Dim res As ArrayList
        Try
            res = New ArrayList
            ' There is no filter, so every row of MTM_ASST1_ITM is returned, ordered by ITEM_CD.
            db.setSQL("SELECT ITEM_CD, GRP_CD, ITEM_NM, ITEM_RNM, DSPORDER " & _
                      "FROM MTM_ASST1_ITM " & _
                          "ORDER BY ITEM_CD")
            rtn_cnt = db.execQuery(GetType(datMTM_ASST1_ITM), res, True)
        Catch ex As Exception
            Throw
        End Try
        Return res
    End Function
    ''' <summary>
    ''' 第１項目名称マスタの情報を取得する。並び順は入力画面の画面項目の並び順とする
    ''' </summary>
    ''' <returns>結果セットを戻り値とする - ArrayList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, GRP_CD, ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst1ItmDspOrder() As ArrayList
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getAsst1ItmDspOrder(db)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 第１項目名称マスタの情報を取得する。並び順は入力画面の画面項目の並び順とする
    ''' </summary>
    ''' <param name="db">実行するDBトランザクション<see cref="TELREMEX.clsDB"/></param>
    ''' <returns>結果セットを戻り値とする - ArrayList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, GRP_CD, ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst1ItmDspOrder(ByVal db As clsDB) As ArrayList
        Dim rtn_cnt As Integer
        Dim res As ArrayList
        Try
            res = New ArrayList
            ' ITEM_CD breaks ties between items with the same DSPORDER, so the order is the same
            ' on every call.
            db.setSQL("SELECT ITEM_CD, GRP_CD, ITEM_NM, ITEM_RNM, DSPORDER " & _
                      "FROM MTM_ASST1_ITM " & _
                          "ORDER BY DSPORDER, ITEM_CD")
            rtn_cnt = db.execQuery(GetType(datMTM_ASST1_ITM), res, True)
        Catch ex As Exception
            Throw
        End Try
        Return res
    End Function
    ''' <summary>
    ''' 第１項目名称マスタの情報をSortedListに取得する。並び順は入力画面の画面項目の並び順とする
    ''' </summary>
    ''' <returns>結果セットを戻り値とする - SortedList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, GRP_CD, ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst1ItmSortedList() As SortedList
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getAsst1ItmSortedList(db)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 第１項目名称マスタの情報をSortedListに取得する。並び順は入力画面の画面項目の並び順とする
    ''' </summary>
    ''' <param name="db">実行するDBトランザクション<see cref="TELREMEX.clsDB"/></param>
    ''' <returns>結果セットを戻り値とする - SortedList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, GRP_CD, ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst1ItmSortedList(ByVal db As clsDB) As SortedList
        Dim asstList As ArrayList = Nothing
        Dim key As Integer = 0
        Try
            ' An empty table gives an empty SortedList, never Nothing.
            Dim rtn As New SortedList
            ' This type must match the type passed to execQuery in getAsst1ItmDspOrder. For Each
            ' casts each element and throws InvalidCastException on any other type.
            Dim result As datMTM_ASST1_ITM
            asstList = getAsst1ItmDspOrder(db)
            If Not (asstList Is Nothing) Then
                For Each result In asstList
                    ' Keys run from 1 in display order. For example, rows (DSPORDER 2, ITEM_CD A),
                    ' (1, B) and (1, C) become 1=B, 2=C, 3=A, and the SortedList enumerates in
                    ' that key order.
                    key += 1
                    rtn.Add(key, result)
                Next
            End If
            Return rtn
        Catch ex As Exception
            Throw
        Finally
            asstList = Nothing
        End Try
    End Function
End Class
