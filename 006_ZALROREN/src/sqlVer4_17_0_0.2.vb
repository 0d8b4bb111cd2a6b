Option Strict Off
Option Explicit On

Imports TELREMEX
Imports BRIVIVEL

Partial Public Class sqlVer4_17_0_0
End Class
