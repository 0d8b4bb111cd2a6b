Imports TELREMEX

''' <summary>
''' MTM_ADDRESSをハンドルするクラス(DAO)
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMTM_ADDRESS
    Implements IDisposable
    'IDisposable
    Protected disposed As Boolean = False
    ''' <summary>
    ''' There is nothing to release; the flag only makes a second Dispose call do nothing more.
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
        ' Tells the runtime not to finalize this instance after an explicit Dispose.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
    ''' <summary>
    ''' 住所マスタから引数(PREFECTURE_CD + MUNICIPALITY_CD + DISTRICT_CD)一致の一行と取得する
    ''' </summary>
    ''' <param name="PREFECTURE_CD">存在するキー - 都道府県コード</param>
    ''' <param name="MUNICIPALITY_CD">存在するキー - 市区町村コード</param>
    ''' <param name="DISTRICT_CD">存在するキー - 住所コード</param>
    ''' <returns>結果セットを戻り値とする - datMTM_ADDRESS_OneRec </returns>
    ''' <remarks>
    ''' <para>制限条件 - 主キーが対象</para>
    ''' <para>取得カラム - PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM, AREA_CD</para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getMTM_ADDRESS_OneRec(ByVal PREFECTURE_CD As String _
                                    , ByVal MUNICIPALITY_CD As String _
                                    , ByVal DISTRICT_CD As String _
                                    ) As datMTM_ADDRESS_OneRec
        Try
            ' Opens its own connection from clsSysMst.ctlConfigData and closes it when Using ends,
            ' after the result is read. Use the clsDB overload to run on a caller's connection or
            ' transaction.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getMTM_ADDRESS_OneRec(db, PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD)
            End Using
        Catch ex As Exception
            ' Throw alone rethrows the same exception with its stack trace kept.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 住所マスタから引数(PREFECTURE_CD + MUNICIPALITY_CD + DISTRICT_CD)一致の一行と取得する
    ''' </summary>
    ''' <param name="PREFECTURE_CD">存在するキー - 都道府県コード</param>
    ''' <param name="MUNICIPALITY_CD">存在するキー - 市区町村コード</param>
    ''' <param name="DISTRICT_CD">存在するキー - 住所コード</param>
    ''' <returns>結果セットを戻り値とする - datMTM_ADDRESS_OneRec </returns>
    ''' <remarks>
    ''' <para>制限条件 - 主キーが対象</para>
    ''' <para>取得カラム - PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM, AREA_CD</para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getMTM_ADDRESS_OneRec(ByVal db As clsDB _
                                    , ByVal PREFECTURE_CD As String _
                                    , ByVal MUNICIPALITY_CD As String _
                                    , ByVal DISTRICT_CD As String _
                                    ) As datMTM_ADDRESS_OneRec
        Dim res As datMTM_ADDRESS_OneRec = Nothing
        Dim rtn As ArrayList
        Dim cnt As Long
        Try
            rtn = New ArrayList
            ' A null, empty or whitespace-only value in any of the three codes returns Nothing
            ' before any SQL is set. For example, DISTRICT_CD = " " never reaches the database.
            If String.IsNullOrWhiteSpace(PREFECTURE_CD) OrElse _
                String.IsNullOrWhiteSpace(MUNICIPALITY_CD) OrElse _
                String.IsNullOrWhiteSpace(DISTRICT_CD) Then
                Return Nothing
            End If
            db.setSQL("SELECT PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM, ZIP_CD, AREA_CD " & _
                      "FROM MTM_ADDRESS " & _
                          "WHERE PREFECTURE_CD = @PREFECTURE_CD AND MUNICIPALITY_CD = @MUNICIPALITY_CD AND DISTRICT_CD = @DISTRICT_CD")
            ' Parameters are declared before their values are set. The names must match the
            ' placeholders in the SQL text exactly.
            db.setParam("@PREFECTURE_CD", SqlDbType.NVarChar)
            db.setParam("@MUNICIPALITY_CD", SqlDbType.NVarChar)
            db.setParam("@DISTRICT_CD", SqlDbType.NVarChar)
            db.setVal("@PREFECTURE_CD", PREFECTURE_CD)
            db.setVal("@MUNICIPALITY_CD", MUNICIPALITY_CD)
            db.setVal("@DISTRICT_CD", DISTRICT_CD)
            ' The count decides whether rtn.Item(0) may be read. With zero rows rtn stays empty
            ' and Nothing is returned.
            cnt = db.execQuery(GetType(datMTM_ADDRESS_OneRec), rtn, True)
            If (cnt > 0) Then
                ' All three codes are matched, so only the first row is taken.
                res = CType(rtn.Item(0), datMTM_ADDRESS_OneRec)
            Else
                res = Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            rtn = Nothing
            cnt = 0
        End Try
        Return res
    End Function
    ''' <summary>
    ''' 住所マスタから引数一致の一行と取得する ※固定参照テーブル
    ''' </summary>
    ''' <param name="ZIP_CD">存在するキー - 郵便番号</param>
    ''' <returns>結果セットを戻り値とする - arraylist </returns>
    ''' <remarks>
    ''' <para>制限条件 - ZIP_CDが対象</para>
    ''' <para>取得カラム - PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM, AREA_CD</para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getMTM_ADDRESS_Zip(ByVal ZIP_CD As String) As ArrayList
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getMTM_ADDRESS_Zip(db, ZIP_CD)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 住所マスタから引数一致のリストと取得する ※固定参照テーブル
    ''' </summary>
    ''' <param name="db">実行するDBトランザクション<see cref="TELREMEX.clsDB"/></param>
    ''' <param name="ZIP_CD">存在するキー - 郵便番号</param>
    ''' <returns>結果セットを戻り値とする - arraylist </returns>
    ''' <remarks>
    ''' <para>制限条件 - ZIP_CDが対象</para>
    ''' <para>取得カラム - PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM, AREA_CD</para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getMTM_ADDRESS_Zip(ByVal db As clsDB, ByVal ZIP_CD As String) As ArrayList
        Dim rec_cnt As Long = 0
        Dim res As ArrayList
        Try
            res = New ArrayList
            ' A blank postal code returns Nothing. A code that matches no rows returns an empty
            ' list instead, so callers must handle both.
            If String.IsNullOrWhiteSpace(ZIP_CD) Then
                Return Nothing
            End If
            ' One postal code can match several address rows. The ORDER BY keeps them in the same
            ' order on every call.
            db.setSQL("SELECT PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM, ZIP_CD, AREA_CD " & _
                      "FROM MTM_ADDRESS " & _
                          "WHERE ZIP_CD = @ZIP_CD " & _
                          "ORDER BY PREFECTURE_CD, MUNICIPALITY_CD, DISTRICT_CD")
            db.setParam("@ZIP_CD", SqlDbType.NVarChar)
            db.setVal("@ZIP_CD", ZIP_CD)
            rec_cnt = db.execQuery(GetType(datMTM_ADDRESS_OneRec), res, True)
        Catch ex As Exception
            Throw
        End Try
        Return res
    End Function
End Class
