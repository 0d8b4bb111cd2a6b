' Exception whose message is the column name followed by はNOT NULLです.
Namespace Common
Public Class NotNullException
    Inherits ApplicationException

    Public Sub New(ByVal columnName As String)
        MyBase.New(columnName & "はNOT NULLです")
    End Sub

End Class
End Namespace
