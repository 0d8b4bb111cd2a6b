' Rewrites the display name FIELDDSP_NM in MTM_SEARCH_FIELD from two item-name tables after the
' transfer has finished. Two UPDATE … FROM joins run in order on one connection inside one
' transaction. Rows with TABLE_CD 14 take names from MTM_ASST1_ITM, and rows with TABLE_CD 15 take
' them from MTM_ASST2_ITM, matched where FIELD_CD equals ITEM_CD + 3, so item 5 updates field 8. A
' null or empty ITEM_NM falls back to the first 20 characters of FIELD_NM. ASST1 copies ITEM_NM
' whole, while ASST2 cuts it to 20 characters.
Option Strict On

Imports VELRAVEL.Common


Namespace Db
Public Class MTM_SEARCH_FIELD

#Region "定数定義"

    '終了後処理SQL文（枝番：ASST1）
    Private Const sqlUpdateASST1 As String = _
     "UPDATE MTM_SEARCH_FIELD " _
    & "SET FIELDDSP_NM = CASE WHEN ISNULL(ASST1.ITEM_NM, '') = '' THEN SUBSTRING(FIELD_NM, 1, 20) ELSE ASST1.ITEM_NM END " _
    & "FROM MTM_SEARCH_FIELD " _
    & "INNER JOIN ( " _
    & " SELECT ITEM_CD, ITEM_NM  " _
    & " FROM MTM_ASST1_ITM " _
    & ") ASST1 " _
    & "ON  TABLE_CD = 14 " _
    & "AND FIELD_CD = ASST1.ITEM_CD + 3"

    '終了後処理SQL文（枝番：ASST2）
    Private Const sqlUpdateASST2 As String = _
     "UPDATE MTM_SEARCH_FIELD " _
    & "SET FIELDDSP_NM = CASE WHEN ISNULL(ASST2.ITEM_NM, '') = '' THEN SUBSTRING(FIELD_NM, 1, 20) ELSE SUBSTRING(ASST2.ITEM_NM, 1, 20) END " _
    & "FROM MTM_SEARCH_FIELD " _
    & "INNER JOIN ( " _
    & " SELECT ITEM_CD, ITEM_NM  " _
    & " FROM MTM_ASST2_ITM " _
    & ") ASST2 " _
    & "ON  TABLE_CD = 15 " _
    & "AND FIELD_CD = ASST2.ITEM_CD + 3"

#End Region

    ''' <summary>
    ''' 振替処理終了後の項目編集
    ''' </summary>
    ''' <param name="mssqlConnectionString">MsSQL用コネクション文字列</param>
    ''' <param name="cmdTimeout">コマンドタイムアウト指定(秒)</param>
    Public Sub UpdateConvertAfter(ByVal mssqlConnectionString As String, ByVal cmdTimeout As Integer)

        ' Declared outside the Try so the Catch can reach it; it stays Nothing when the failure
        ' comes before BeginTransaction, such as a failed Open, and then no rollback is attempted.
        Dim tx As SqlClient.SqlTransaction = Nothing
        Try

            '----STEP1----
            ' ＭＴＭテーブル更新
            '-------------
            My.Application.Log.WriteEntry( _
                "MTM_検索処理フィールドマスタテーブル開始")

            'ログ　MTM_テーブル更新処理開始
            Common.Logger.getInstance().Write( _
                Now.ToString() & Space(1) & _
                "MTM_検索処理フィールドマスタテーブル  処理開始")

            'ＳＱＬコネクション、トランザクション開始
            Using currentConnection As SqlClient.SqlConnection = _
                New SqlClient.SqlConnection(mssqlConnectionString)

                currentConnection.Open()
                ' Both UPDATE statements run under this transaction, so nothing is committed
                ' unless both finish without an exception.
                tx = currentConnection.BeginTransaction()

                Using cmd As New SqlClient.SqlCommand()
                    cmd.Connection = currentConnection
                    cmd.Transaction = tx
                    cmd.CommandTimeout = cmdTimeout

                    '枝番（ASST1）の項目名で表示名を更新
                    cmd.CommandText = sqlUpdateASST1
                    cmd.ExecuteNonQuery()

                    '枝番（ASST2）の項目名で表示名を更新
                    cmd.CommandText = sqlUpdateASST2
                    ' The two statements touch disjoint rows (TABLE_CD 14 versus 15), so running
                    ' ASST2 after ASST1 does not change either result.
                    cmd.ExecuteNonQuery()

                End Using

                'コミット
                tx.Commit()
                currentConnection.Close()

            End Using

            'ログ　MTM_検索処理フィールドマスタテーブル更新処理終了
            Common.Logger.getInstance().Write( _
                Now.ToString() & Space(1) & _
                "MTM_検索処理フィールドマスタテーブル  更新完了")

            My.Application.Log.WriteEntry( _
                "MTM_検索処理フィールドマスタテーブル終了")

        Catch ex As Exception
            'ロールバック
            Try
                If Not tx Is Nothing Then
                    ' Any error raised by the rollback itself is swallowed, so the exception
                    ' rethrown below is the original one.
                    tx.Rollback()
                End If
            Catch ex2 As Exception
            End Try
            ' A bare Throw keeps the original stack trace, so callers see the SQL failure itself.
            Throw
        End Try

    End Sub

End Class
End Namespace
