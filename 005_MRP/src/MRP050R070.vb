' Runs the base report from a grid selection without any override. The runtime class name alone
' selects its print-setting row and header PRT_ID.
Imports System.Windows.Forms
Imports TELREMEX
Imports BRIVIVEL
Imports System.Runtime.InteropServices.Marshal

Public Class MRP050R070
    Inherits MRP050R000

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pForm As frmBase, _
                   ByVal pPrint As Boolean, _
                   ByVal pDgv As DataGridView, _
                   ByVal pTitle As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pMakeWork As Boolean)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)

    End Sub

End Class
