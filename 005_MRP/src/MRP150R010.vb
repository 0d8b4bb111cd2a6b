' Report variant that reuses all of MRP150R000 unchanged; its own class name selects its own print
' setting and header id.
Imports System.Runtime.ConstrainedExecution
Public Class MRP150R010
    Inherits MRP150R000
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
    End Sub
End Class
