''' <summary>
''' Second disease list report variant, also passing inputs to MRP060R000 unchanged; its type name
''' picks its print settings row.
''' </summary>
Public Class MRP060R020
    Inherits MRP060R000

    Public Sub New(ByVal pForm As TELREMEX.frmBase,
                   ByVal pPrint As Boolean,
                   ByVal pDgv As DataGridView,
                   ByVal pTitle As String,
                   ByVal pPrivacy As Boolean,
                   ByVal pMakeWork As Boolean)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
    End Sub

End Class
