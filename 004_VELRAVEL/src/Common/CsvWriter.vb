' Writes tab-separated lines to a file, replacing any existing content, with Encoding.Default.
' Call Write once per field, then WriteNewLine to end the row. itemIndex counts fields on the
' current line so that a tab precedes every field but the first; for example, Write a, Write b,
' WriteNewLine gives a, tab, b and a line break. Field text is written unchanged, and disposing
' closes the stream, flushing pending output.
Imports System.IO

Namespace Common
Public Class CsvWriter
    Implements IDisposable

    Private writer As StreamWriter
    Private itemIndex As Integer = 0
    Public Sub New(ByVal path As String)
        writer = New System.IO.StreamWriter(path, False, System.Text.Encoding.Default)
    End Sub

    Public Sub Write(ByVal item As String)
        If itemIndex > 0 Then
            writer.Write(vbTab + item)
        Else
            writer.Write(item)
        End If
        itemIndex += 1
    End Sub

    Public Sub WriteNewLine()
        writer.WriteLine()
        itemIndex = 0
    End Sub
#Region " IDisposable Support "

    ' 重複した呼び出しを検知するには
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' 明示的に呼び出されたときにマネージ リソースを解放します
                If Not writer Is Nothing Then
                    writer.Close()
                    writer = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub


    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に入れます
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
End Namespace
