''' <summary>
''' 管理物ごとの区分２グループ（LTM_DIV2_GRP）の保守。LMS080F010 の区分グループ保守ボタン(btn027、区分2)から開く。
''' </summary>
Public Class LMS080F030
    Inherits LMS000F020

    Public Sub New()
        ' Differs from LMS080F020 only in title, table and column stem.
        MyBase.New("区分２グループ", "LTM_DIV2_GRP", "DIV2_GRP", True)
    End Sub
End Class
