''' <summary>
''' 先行品目一覧表印刷処理 
''' </summary>
Public Class MRP170R030 : Inherits MRP170R000

    ''' <summary>
    ''' This constructor adds nothing beyond the base call, so any validation of pDgv, pTitle or the
    ''' lend values happens inside MRP170R000, if anywhere.
    ''' </summary>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                   ByVal pPrint As Boolean, _
                   ByVal pDgv As System.Windows.Forms.DataGridView, _
                   ByVal pTitle As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pMakeWork As Boolean, _
                   ByVal pLendItem As String, _
                   ByVal pLendUnit As String)

        ' The parameters are handed on by position; keep this list aligned with the MRP170R000
        ' constructor signature whenever either one changes.
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork, pLendItem, pLendUnit)

    End Sub

End Class
