' Provides a length check and a dump of a DataTable to the application log: one header entry, then
' one entry per row with each column as name=value and DBNull shown as null.
Imports System.Text

Namespace Common
Public Class StringUtil

    ''' <summary>
    ''' 文字列長チェック
    ''' </summary>
    ''' <remarks>チェックOKな場合、Trueが返る</remarks>
    Public Shared Function checkLength(ByVal s As String, ByVal length As Integer) As Boolean
        ' Null or empty always passes; otherwise characters, not bytes, are counted:
        ' checkLength("abc", 3) is True and checkLength("abc", 2) is False.
        If String.IsNullOrEmpty(s) Then
            Return True
        End If

        If s.Length <= length Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' データの内容をダンプする
    ''' </summary>
    Public Shared Sub traceDataTable(ByVal table As DataTable)

        My.Application.Log.WriteEntry(table.TableName & "のデータ一覧")
        For Each row As DataRow In table.Rows
            Dim sb As New StringBuilder()
            For Each col As DataColumn In table.Columns
                sb.Append(col.ColumnName + "=" + toDisplayString(row(col.ColumnName)) + " ")
            Next
            My.Application.Log.WriteEntry(sb.ToString())
        Next

    End Sub

    Private Shared Function toDisplayString(ByVal item As Object) As String
        If Convert.IsDBNull(item) Then
            Return "null"
        Else
            Return item.ToString()
        End If
    End Function


End Class
End Namespace
