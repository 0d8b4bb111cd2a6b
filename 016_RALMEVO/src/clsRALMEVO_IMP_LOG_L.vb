''' <summary>
''' Carries one import log entry as five string properties: a serial number, an error flag and code,
''' a message and a module code. Unlike the lending classes, the constructor does not call clear, so
''' a new instance holds Nothing in every property until clear runs.
''' </summary>
Public Class clsRALMEVO_IMP_LOG_L
    Implements IDisposable

    Protected disposedValue As Boolean ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' 明示的に呼び出されたときにマネージ リソースを解放します
                Me.SERIAL_NO = Nothing
                Me.ERR_FLG = Nothing
                Me.ERR_CD = Nothing
                Me.MESSAGE = Nothing
                Me.MODULE_CD = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " Properties Region "

    Public Property [SERIAL_NO] As String
    Public Property [ERR_FLG] As String
    Public Property [ERR_CD] As String
    Public Property [MESSAGE] As String
    Public Property [MODULE_CD] As String

#End Region

    Public Sub New()

    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Public Overridable Sub clear()
        Me.SERIAL_NO = String.Empty
        ' ERR_FLG is the only property reset to a non-empty value, the text "0"; the others become
        ' String.Empty.
        Me.ERR_FLG = "0"
        Me.ERR_CD = String.Empty
        Me.MESSAGE = String.Empty
        Me.MODULE_CD = String.Empty
    End Sub

End Class
