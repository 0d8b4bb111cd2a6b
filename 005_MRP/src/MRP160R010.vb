''' <summary>
''' Reuses all of MRP160R000's report logic; its own class name selects a separate print settings
''' row and header PRT_ID.
''' </summary>
Public Class MRP160R010
    Inherits MRP160R000

    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean, ByVal pLendItem As String, ByVal pLendUnit As String)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork, pLendItem, pLendUnit)
    End Sub

End Class
