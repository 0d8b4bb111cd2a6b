''' <summary>
''' Empty class that declares a type name and has no members.
''' </summary>
Public Class clsString

End Class
