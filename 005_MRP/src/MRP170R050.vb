' Defines a report class that keeps only a constructor, passing every argument unchanged to
' MRP170R000, so all its printing behavior comes from that base class.
Imports XCM.ClsComVar

''' <summary>
''' 品目使用状況一覧表印刷処理
''' </summary>
Public Class MRP170R050 : Inherits MRP170R000

    ''' <summary>
    ''' No argument is checked, altered or stored here; the base constructor receives exactly what
    ''' the caller passed.
    ''' </summary>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                   ByVal pPrint As Boolean, _
                   ByVal pDgv As System.Windows.Forms.DataGridView, _
                   ByVal pTitle As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pMakeWork As Boolean, _
                   ByVal pLendItem As String, _
                   ByVal pLendUnit As String)

        ' The positional order must match MRP170R000, because swapped Booleans or Strings would
        ' compile without error.
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork, pLendItem, pLendUnit)

    End Sub

End Class
