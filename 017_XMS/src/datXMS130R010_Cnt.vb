' Holds a single count, CNT, which stays 0 until a caller assigns it.
Option Strict On
Option Explicit On

Public NotInheritable Class datXMS130R010_Cnt
    ''' <summary>件数</summary>
    Public CNT As Int32 = 0
End Class
