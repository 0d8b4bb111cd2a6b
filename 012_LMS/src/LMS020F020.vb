''' <summary>
''' 管理物のグループ（LTM_MNGITEM_GRP）の保守。LMS020F010 のグループボタン(btn121)から開く。
''' </summary>
Public Class LMS020F020
    Inherits LMS000F020

    Public Sub New()
        ' The base form gets title, table, column stem and False; both division-group forms pass
        ' True.
        MyBase.New("管理物グループ", "LTM_MNGITEM_GRP", "MNGITEM_GRP", False)
    End Sub
End Class
