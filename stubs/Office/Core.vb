' Stand-in for Microsoft.Office.Core (office.dll), which can't be had here: the members the parts call.
Namespace Microsoft.Office.Core

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
    End Enum

    ''' <summary>Command bars of an Access window; there is no window here, so they only keep Enabled.</summary>
    Public Class CommandBars
        Private ReadOnly bars As New Dictionary(Of String, CommandBar)(StringComparer.OrdinalIgnoreCase)
        Default Public ReadOnly Property Item(Index As Object) As CommandBar
            Get
                Dim key As String = CStr(Index)
                If Not bars.ContainsKey(key) Then bars(key) = New CommandBar
                Return bars(key)
            End Get
        End Property
    End Class

    Public Class CommandBar
        Public Property Enabled As Boolean = True
    End Class

End Namespace
