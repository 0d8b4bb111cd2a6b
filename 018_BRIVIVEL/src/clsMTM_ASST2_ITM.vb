Imports TELREMEX

''' <summary>
''' MTM_ASST2_ITMをハンドルするクラス(DAO)
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMTM_ASST2_ITM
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
    ''' 第２項目名称マスタの情報を取得する
    ''' </summary>
    ''' <returns>結果セットを戻り値とする - ArrayList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst2ItmInfo() As ArrayList
        Try
            ' Opens and closes its own connection. Use the clsDB overload to share a caller's
            ' connection or transaction.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getAsst2ItmInfo(db)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 第２項目名称マスタの情報を取得する
    ''' </summary>
    ''' <param name="db">実行するDBトランザクション<see cref="TELREMEX.clsDB"/></param>
    ''' <returns>結果セットを戻り値とする - ArrayList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst2ItmInfo(ByVal db As clsDB) As ArrayList
        Dim rtn_cnt As Integer
        Dim res As ArrayList
        Try
            res = New ArrayList
            ' There is no filter, so every row of MTM_ASST2_ITM is returned, ordered by ITEM_CD.
            db.setSQL("SELECT ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER " & _
                      "FROM MTM_ASST2_ITM " & _
                          "ORDER BY ITEM_CD")
            rtn_cnt = db.execQuery(GetType(datMTM_ASST2_ITM), res, True)
        Catch ex As Exception
            Throw
        End Try
        Return res
    End Function
    ''' <summary>
    ''' 第２項目名称マスタの情報を取得する。並び順は入力画面の画面項目の並び順とする
    ''' </summary>
    ''' <returns>結果セットを戻り値とする - ArrayList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst2ItmDspOrder() As ArrayList
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getAsst2ItmDspOrder(db)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 第２項目名称マスタの情報を取得する。並び順は入力画面の画面項目の並び順とする
    ''' </summary>
    ''' <param name="db">実行するDBトランザクション<see cref="TELREMEX.clsDB"/></param>
    ''' <returns>結果セットを戻り値とする - ArrayList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst2ItmDspOrder(ByVal db As clsDB) As ArrayList
        Dim rtn_cnt As Integer
        Dim res As ArrayList
        Try
            res = New ArrayList
            ' ITEM_CD breaks ties between items with equal DSPORDER, so items sharing a display
            ' position always come out in the same order.
            db.setSQL("SELECT ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER " & _
                      "FROM MTM_ASST2_ITM " & _
                          "ORDER BY DSPORDER, ITEM_CD")
            rtn_cnt = db.execQuery(GetType(datMTM_ASST2_ITM), res, True)
        Catch ex As Exception
            Throw
        End Try
        Return res
    End Function
    ''' <summary>
    ''' 第２項目名称マスタの情報をSortedListに取得する。並び順は入力画面の画面項目の並び順とする
    ''' </summary>
    ''' <returns>結果セットを戻り値とする - SortedList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム -  ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst2ItmSortedList() As SortedList
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getAsst2ItmSortedList(db)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 第２項目名称マスタの情報をSortedListに取得する。並び順は入力画面の画面項目の並び順とする
    ''' </summary>
    ''' <param name="db">実行するDBトランザクション<see cref="TELREMEX.clsDB"/></param>
    ''' <returns>結果セットを戻り値とする - SortedList </returns>
    ''' <remarks>
    ''' <para>制限条件 - なし</para>
    ''' <para>取得カラム - ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsst2ItmSortedList(ByVal db As clsDB) As SortedList
        Dim asstList As ArrayList = Nothing
        Dim key As Integer = 0
        Try
            ' An empty table gives an empty SortedList, never Nothing.
            Dim rtn As New SortedList
            ' This type must match the type passed to execQuery in getAsst2ItmDspOrder. For Each
            ' casts each element and throws InvalidCastException on any other type.
            Dim result As datMTM_ASST2_ITM
            asstList = getAsst2ItmDspOrder(db)
            If Not (asstList Is Nothing) Then
                For Each result In asstList
                    ' Keys are 1-based positions in display order, not DSPORDER values. For
                    ' example, rows (DSPORDER 5, ITEM_CD X) and (3, Y) become 1=Y, 2=X, and the
                    ' SortedList enumerates in that key order.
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
