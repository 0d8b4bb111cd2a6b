''' <summary>
''' Thin subclass of MRP070R000 that passes its constructor arguments straight to the base class.
''' Its own type name becomes the key for the print setting lookup and the header row.
''' </summary>
Public Class MRP070R020
    Inherits MRP070R000

    '******************************************************************************
    '* 処理概要   : 手術情報一覧（Report）コンストラクタ
    '* 戻り値     : void
    '* 作成日     : 2010.10.28
    '******************************************************************************
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
    End Sub

End Class
