''' <summary>
''' Runs MRP160R000's report unchanged; its class name alone gives it its own print settings row and
''' header PRT_ID.
''' </summary>
Public Class MRP160R020
    Inherits MRP160R000

    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean, ByVal pLendItem As String, ByVal pLendUnit As String)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork, pLendItem, pLendUnit)
    End Sub

End Class
