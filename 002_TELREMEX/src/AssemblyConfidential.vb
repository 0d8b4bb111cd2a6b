''' <summary>
''' アセンブリ機密情報属性
''' </summary>
''' <remarks></remarks>
<AttributeUsage(AttributeTargets.All)> _
Public Class AssemblyConfidential
    Inherits Attribute

    ''' <summary>
    ''' The argument is accepted but never stored, so nothing can read it back.
    ''' </summary>
    Public Sub New(ByVal confString As String)
    End Sub

End Class
