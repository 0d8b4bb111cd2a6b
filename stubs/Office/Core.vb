' Stand-in for Microsoft.Office.Core (office.dll), which can't be had here: the members the parts call; and the
' output folder where the Excel and Access stand-ins put what they are asked to print.
Imports System.IO

Namespace Microsoft.Office.Core

    ''' <summary>The folder printed output goes to: the BT4_OFFICE_OUT environment variable, else Output beside the exe.</summary>
    Friend Module PrintOutput
        Friend Function Folder() As String
            Dim d As String = Environment.GetEnvironmentVariable("BT4_OFFICE_OUT")
            If String.IsNullOrEmpty(d) Then d = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Output")
            Directory.CreateDirectory(d)
            Return d
        End Function
    End Module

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
