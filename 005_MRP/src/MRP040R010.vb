' Prints the base admission report unchanged; its own type name picks its settings row and header
' id.
Imports System.Windows.Forms
Imports TELREMEX

''' <summary>
''' 入退院一覧表（概略）
''' </summary>
Public Class MRP040R010
    Inherits MRP040R000

#Region "コンストラクタ"
    Public Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
    End Sub
#End Region


End Class
