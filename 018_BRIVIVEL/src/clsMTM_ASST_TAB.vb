Imports TELREMEX

''' <summary>
''' MTM_ASST_TABをハンドルするクラス(DAO)
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMTM_ASST_TAB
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
    ''' 指定されたタイトル名称マスタのタイトル名を取得する
    ''' </summary>
    ''' <param name="TAB_CD">タイトル区分コード</param>
    ''' <returns>結果セットを戻り値とする - String </returns>
    ''' <remarks>
    ''' <para>制限条件 - TAB_CD</para>
    ''' <para>取得カラム - TAB_NM </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsstTabtmInfo(ByVal TAB_CD As String) As String
        Dim asstTab As datMTM_ASST_TAB = Nothing
        Try
            ' Opens its own connection, which is closed once the title has been read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                asstTab = getAsstTabItmInfo(db, TAB_CD)
                ' Only the title text is returned. Nothing means TAB_CD matched no row.
                If (asstTab Is Nothing) Then
                    Return Nothing
                Else
                    Return asstTab.TAB_NM
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 指定されたタイトル名称マスタ取得する
    ''' </summary>
    ''' <param name="db">実行するDBトランザクション<see cref="TELREMEX.clsDB"/></param>
    ''' <param name="TAB_CD">タイトル区分コード</param>
    ''' <returns>結果セットを戻り値とする - datMTM_ASST_TAB</returns>
    ''' <remarks>
    ''' <para>制限条件 - TAB_CD</para>
    ''' <para>取得カラム - TAB_NM </para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getAsstTabItmInfo(ByVal db As clsDB, ByVal TAB_CD As String) As datMTM_ASST_TAB
        Dim res As datMTM_ASST_TAB = Nothing
        Dim rtn_cnt As Integer
        Dim rtn As ArrayList
        Try
            rtn = New ArrayList
            ' Only TAB_NM is selected, so it is the only column the returned record is filled
            ' from.
            db.setSQL("SELECT TAB_NM " & _
                      "FROM MTM_ASST_TAB WHERE TAB_CD =@TAB_CD")
            db.setParam("@TAB_CD", SqlDbType.NVarChar)
            db.setVal("@TAB_CD", TAB_CD)
            rtn_cnt = db.execQuery(GetType(datMTM_ASST_TAB), rtn, True)
            ' With no matching row rtn stays empty and Nothing is returned; otherwise only the
            ' first row is used.
            If (rtn_cnt > 0) Then
                res = CType(rtn.Item(0), datMTM_ASST_TAB)
            Else
                res = Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
        Return res
    End Function
End Class
