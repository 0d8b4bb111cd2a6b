Namespace clsFuriganaConv
    ''' <summary>
    ''' Follows what is typed into a TextBox and raises Converted with the reading of each confirmed
    ''' input. Without an IME here the reading is the kana typed (hiragana, katakana or half-width
    ''' katakana); other text gives no reading.
    ''' </summary>
    Public Class Furigana
        Public Event Converted(sender As Object, e As FuriganaCovEventArgs)
        Private WithEvents _txt As TextBox
        Private _lastText As String

        Public Sub New(ByVal txt As TextBox)
            _txt = txt
            _lastText = txt.Text
        End Sub

        Private Sub _txt_TextChanged(sender As Object, e As EventArgs) Handles _txt.TextChanged
            Dim now As String = _txt.Text
            Dim head As Integer = 0
            Do While head < now.Length AndAlso head < _lastText.Length AndAlso now(head) = _lastText(head)
                head += 1
            Loop
            Dim tail As Integer = 0
            Do While tail < now.Length - head AndAlso tail < _lastText.Length - head AndAlso
                     now(now.Length - 1 - tail) = _lastText(_lastText.Length - 1 - tail)
                tail += 1
            Loop
            Dim added As String = now.Substring(head, now.Length - head - tail)
            _lastText = now
            Dim reading As New System.Text.StringBuilder
            For Each c As Char In added
                If c >= "ぁ"c AndAlso c <= "ゖ"c OrElse c >= "ァ"c AndAlso c <= "ヺ"c OrElse c = "ー"c OrElse
                   c >= "ｦ"c AndAlso c <= "ﾟ"c Then
                    reading.Append(c)
                End If
            Next
            If reading.Length > 0 Then
                RaiseEvent Converted(_txt, New FuriganaCovEventArgs(reading.ToString(), added))
            End If
        End Sub
    End Class
End Namespace
