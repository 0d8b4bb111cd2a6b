''' <summary>
''' 使用状況一覧表(品目順)印刷処理
''' </summary>
''' <remarks>レポート帳票名: MRP170R020</remarks>
Public Class MRP170R020 : Inherits MRP170R000

    ''' <summary>
    ''' The body only forwards all eight parameters to the MRP170R000 constructor, so this class
    ''' adds no fields, checks or defaults of its own.
    ''' </summary>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                   ByVal pPrint As Boolean, _
                   ByVal pDgv As System.Windows.Forms.DataGridView, _
                   ByVal pTitle As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pMakeWork As Boolean, _
                   ByVal pLendItem As String, _
                   ByVal pLendUnit As String)

        ' Order matters because pPrivacy and pMakeWork share a type, as do pLendItem and
        ' pLendUnit; a mix-up would compile silently.
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork, pLendItem, pLendUnit)

    End Sub

End Class
