Imports System.Text
Imports System.Security.Cryptography

''' <summary>
''' 共通関数（setFolderDialog・getSha1Hash は 003_MELTANIA clsMELTANIACom と同じもの）
''' </summary>
Public Class clsVELRAVELCom
    Private Const CST_MSG_FOLDERSEL As String = "フォルダを選択してください"

    ''' <summary>フォルダ選択ダイアログ。選択したフォルダ名を pControl.Text に入れる。</summary>
    Public Function setFolderDialog(ByVal pControl As Control) As DialogResult
        Using fbDialog As New FolderBrowserDialog()
            fbDialog.Description = CST_MSG_FOLDERSEL
            fbDialog.ShowNewFolderButton = False
            ' Opening at the control's current text reopens the dialog on the folder chosen last;
            ' an empty text keeps the dialog's default start.
            If Not String.IsNullOrEmpty(pControl.Text) Then fbDialog.SelectedPath = pControl.Text
            Dim result As DialogResult = fbDialog.ShowDialog()
            ' On Cancel the text is left unchanged, and the result is still returned so the caller
            ' can tell.
            If result = DialogResult.OK Then pControl.Text = fbDialog.SelectedPath
            pControl.Focus()
            Return result
        End Using
    End Function

    ''' <summary>Hash化（SHA-512、小文字16進）</summary>
    Public Shared Function getSha1Hash(ByVal input As String) As String
        Dim re As New StringBuilder()
        For Each b As Byte In New SHA512Managed().ComputeHash(Encoding.UTF8.GetBytes(input))
            ' Each digest byte gives two lowercase hex digits, so byte 10 gives "0a".
            re.Append(b.ToString("x2"))
        Next
        Return re.ToString()
    End Function

    ''' <summary>Access の日付/時刻を "HH:mm" の文字列に（空・変換不可は DBNull）</summary>
    Public Shared Function convDateToTime(ByVal value As Object) As Object
        ' IsDate accepts date strings as well as dates, so text such as "9:05" passes.
        If Convert.IsDBNull(value) OrElse value Is Nothing OrElse Not IsDate(value) Then Return DBNull.Value
        ' HH is the 24-hour clock, so 1:05 PM gives "13:05".
        Return CDate(value).ToString("HH:mm")
    End Function
End Class
