''' <summary>
''' 管理物ごとの区分１グループ（LTM_DIV1_GRP）の保守。LMS080F010 の区分グループ保守ボタン(btn027、区分1)から開く。
''' </summary>
Public Class LMS080F020
    Inherits LMS000F020

    Public Sub New()
        ' Same base form as the managed-item group, with True as the last argument.
        MyBase.New("区分１グループ", "LTM_DIV1_GRP", "DIV1_GRP", True)
    End Sub
End Class
