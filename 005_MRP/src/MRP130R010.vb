' Reuses MRP130R000's print flow unchanged; only its runtime class name, which selects the
' settings row and PRT_ID, differs.
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst
Imports TELREMEX.clsDB


Public Class MRP130R010
    Inherits MRP.MRP130R000

#Region "プロパティ"

    Public Sub New( _
        ByVal pForm As frmBase, _
        ByVal pPrint As Boolean, _
        ByVal pDgv As DataGridView, _
        ByVal pTitle As String, _
        ByVal pPrivacy As Boolean, _
        ByVal pMakeWork As Boolean)

        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)

    End Sub

#End Region

End Class
