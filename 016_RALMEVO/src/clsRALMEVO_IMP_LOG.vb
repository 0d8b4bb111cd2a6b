''' <summary>
''' Holds one log row as five string fields, with a reset step and a dispose step that drops the
''' field references. No constructor calls clear, so every field is Nothing until clear runs.
''' </summary>
Public Class clsRALMEVO_IMP_LOG
    Implements IDisposable
    Protected disposedValue As Boolean

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.SERIAL_NO = Nothing
                Me.ERR_FLG = Nothing
                Me.ERR_CD = Nothing
                Me.MESSAGE = Nothing
                Me.MODULE_CD = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Property"

    Public Property SERIAL_NO As String
    Public Property ERR_FLG As String
    Public Property ERR_CD As String
    Public Property MESSAGE As String
    Public Property MODULE_CD As String

#End Region

#Region "Function"

    ''' <summary>
    ''' Overridable so a derived log can reset more fields. ERR_FLG resets to "0" instead of empty,
    ''' so a cleared row reads as that flag value and not as a missing flag.
    ''' </summary>
    Public Overridable Sub clear()
        Me.SERIAL_NO = String.Empty
        Me.ERR_FLG = "0"
        Me.ERR_CD = String.Empty
        Me.MESSAGE = String.Empty
        Me.MODULE_CD = String.Empty
    End Sub


#End Region
End Class
