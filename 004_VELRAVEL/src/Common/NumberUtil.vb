' Rounds halves away from zero instead of to even, either to a given number of decimal places by
' scaling with a power of ten or to a whole Long.
Namespace Common
Public Class NumberUtil


    ''' <summary>
    ''' COBOL的想定の四捨五入
    ''' VBの標準四捨五入「Round」では．５などのケースで、偶数に丸められてしまう問題があります
    ''' 例）Round(1.235,2) = 1.24
    ''' </summary>
    Public Shared Function round(ByVal value As Double, ByVal digits As Integer) As Decimal

        '丸める桁数の倍率を作成
        '例 digits=2なら100（倍）にする
        digits = Math.Pow(10, digits)

        ' With digits 2, 1.235 gives Int(123.5 + 0.5) / 100 = 1.24, and -1.235 takes the negative
        ' branch to -1.24.
        If value = 0 Then
            Return 0
        ElseIf value > 0 Then
            '正の数
            Return Int(CDec(value) * digits + 0.5D) / digits
        Else
            '負の数

            '値の絶対値をとって、四捨五入を行った後
            '符号を元に戻してから返す
            Return - (Int(-CDec(value) * digits + 0.5D) / digits)
        End If

    End Function

    ''' <summary>
    ''' 小数点以下を四捨五入する
    ''' </summary>
    Public Shared Function round(ByVal value As Double) As Long
        If value = 0 Then
            Return 0
        ElseIf value > 0 Then
            Return Int(value + 0.5)
        Else
            Return -(Int(-value + 0.5))
        End If
    End Function
End Class
End Namespace
