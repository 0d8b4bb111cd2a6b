' Looks up one death-cause group row by its group code and returns it as a
' datMTM_CAUSE_GRP_OneRec, or Nothing when no row matches. The lookup opens and closes its own
' clsDB on every call and takes no connection argument, so it always runs outside any caller's
' transaction. The Dispose pair only sets a flag and holds no resources.
Imports TELREMEX

''' <summary>
''' MTM_CAUSE_GRPをハンドルするクラス(DAO)
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMTM_CAUSE_GRP
    Implements IDisposable
    'IDisposable
    Protected disposed As Boolean = False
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
    ''' 死因グループマスタから引数(CAUSE_GRP_CD)で一致する1行を取得する
    ''' </summary>
    ''' <param name="CAUSE_GRP_CD">存在するキー - 死因グループコード</param>
    ''' <returns>結果セットを戻り値とする - datMTM_CAUSE_GRP_OneRec </returns>
    ''' <remarks>
    ''' <para>制限条件 - 主キーが対象</para>
    ''' <para>取得カラム - CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_L_GRP_CD, CAUSE_4GRP_PTN, DEATH_GRP_CD</para>
    ''' <para>該当データがない場合はnullを返す</para>
    ''' </remarks>
    Public Function getMTM_CAUSE_GRPOneRec(ByVal CAUSE_GRP_CD As String _
                                    ) As datMTM_CAUSE_GRP_OneRec
        Dim res As datMTM_CAUSE_GRP_OneRec = Nothing
        Dim rtn As ArrayList
        Dim cnt As Long
        Try
            rtn = New ArrayList
            ' The connection exists only inside this Using block, so it is closed before the
            ' method returns, including when the query throws.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQL("SELECT CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_L_GRP_CD, CAUSE_4GRP_PTN, DEATH_GRP_CD " & _
                          " FROM MTM_CAUSE_GRP " & _
                          " WHERE CAUSE_GRP_CD =@CAUSE_GRP_CD")
                ' The code is bound as given, with no blank check like the address lookups have.
                db.setParam("@CAUSE_GRP_CD", SqlDbType.NVarChar)
                db.setVal("@CAUSE_GRP_CD", CAUSE_GRP_CD)
                ' execQuery fills rtn with one object per returned row and returns the row count.
                ' Only the first object is kept, so a count of 0 leaves res as Nothing.
                cnt = db.execQuery(GetType(datMTM_CAUSE_GRP_OneRec), rtn, True)
                If (cnt > 0) Then
                    res = CType(rtn.Item(0), datMTM_CAUSE_GRP_OneRec)
                Else
                    res = Nothing
                End If
            End Using
        Catch ex As Exception
            Throw
        Finally
            rtn = Nothing
            cnt = 0
        End Try
        Return res
    End Function
End Class
