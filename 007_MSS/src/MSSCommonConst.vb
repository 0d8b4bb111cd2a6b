''' <summary>
''' MSS共通定数
''' </summary>
Public Class MSSCommonConst
    ''' <summary>XTM_ENV 00026 診療録の基準日 1:退院日（入院基準）</summary>
    Public Const COMMON_ENV_26_1 As String = "1"
    ''' <summary>XTM_ENV 00026 診療録の基準日 2:終了日（終了基準）</summary>
    Public Const COMMON_ENV_26_2 As String = "2"
End Class
