''' <summary>
''' Attribute usable on any code element; its constructor ignores its string argument.
''' </summary>
<AttributeUsage(AttributeTargets.All)> _
Public Class AssemblyConfidential
    Inherits Attribute

    Public Sub New(ByVal confString As String)
    End Sub
End Class
