Imports System.Windows.Forms
Imports System.Text
Imports System.Security.Cryptography


Public Class clsMELTANIACom
    ''' <summary>
    ''' フォルダ選択時のタイトル
    ''' </summary>
    ''' <remarks></remarks>
    Private Const CST_MSG_FOLDERSEL As String = "フォルダを選択してください"

    ''' <summary>
    ''' フォルダ選択ダイアログ用関数
    ''' </summary>
    ''' <param name="pControl">選択したフォルダ名を格納するコントロール</param>
    ''' <returns>ダイアログの値を戻す</returns>
    ''' <remarks></remarks>
    Public Function setFolderDialog(ByVal pControl As Control) As DialogResult
        Dim result As Object
        Try
            Using fbDialog As New FolderBrowserDialog()
                fbDialog.Description = CST_MSG_FOLDERSEL
                fbDialog.ShowNewFolderButton = False
                ' An empty text leaves the dialog at its default starting folder.
                If Not String.IsNullOrEmpty(pControl.Text) Then
                    fbDialog.SelectedPath = pControl.Text
                End If
                result = fbDialog.ShowDialog()
                If result = DialogResult.OK Then
                    pControl.Text = fbDialog.SelectedPath
                End If
                pControl.Focus()
                Return result
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Hash化
    ''' </summary>
    ''' <param name="input">ハッシュの対象</param>
    ''' <returns>ハッシュ化後の文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function getSha1Hash(ByVal input As String) As String
        Dim hashString As String = Nothing

        Try
            'SHA512Managedオブジェクトを作成
            Dim sha512 As New SHA512Managed()

            'Unicode文字列をUTF-8byte配列に変換し、
            'SHA512でハッシュ値を計算する。
            Dim bs As Byte() = System.Text.Encoding.UTF8.GetBytes(input)
            Dim re As New StringBuilder()
            Dim hash As Byte() = sha512.ComputeHash(bs)

            'バイト型配列に変換された値を文字列として取得する。
            Dim i As Integer
            For i = 0 To hash.GetUpperBound(0)
                ' "x2" pads each byte to two lowercase digits. For example, 10 becomes "0a", which
                ' keeps the string length fixed.
                re.Append(hash(i).ToString("x2"))
            Next

            hashString = re.ToString()
        Catch ex As Exception
            Throw
        End Try

        Return hashString
    End Function
End Class
