' Reads a text file one line at a time, decoding with Encoding.Default, and splits each line on
' tab characters. Call Read until it returns False, taking that line's fields from Item in
' between. Read returns False both at end of file and at the first empty line, so nothing after a
' blank line is ever returned. Fields are kept exactly as split, with no quote handling or
' trimming.
Imports System.IO

Namespace Common
Public Class CsvReader
    Implements IDisposable
    Private reader As StreamReader
    Private items() As String
    Public Sub New(ByVal path As String)
        reader = New System.IO.StreamReader(path, System.Text.Encoding.Default)
    End Sub
    Public Function Read() As Boolean
        Dim line As String = reader.ReadLine()

        If String.IsNullOrEmpty(line) Then
            items = Nothing
            Return False
        Else
            items = line.Split(vbTab.ToCharArray())
            Return True
        End If
    End Function

    Public ReadOnly Property Item() As String()
        Get
            Return items
        End Get
    End Property
#Region " IDisposable Support "

    ' 重複した呼び出しを検知するには
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' 明示的に呼び出されたときにマネージ リソースを解放します
                If Not reader Is Nothing Then
                    reader.Close()
                    reader = Nothing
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
