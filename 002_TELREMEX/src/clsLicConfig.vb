Imports System.Xml.Serialization
Imports System.IO

Public Class clsLicConfig

    ''' <summary>
    ''' File name template where {0} is the product number, so product 3 gives BT4License3.Config,
    ''' placed in the application's startup folder.
    ''' </summary>
    Public Const CST_CONF_NM As String = "BT4License{0}.Config"

    ''' <summary>
    ''' ライセンス設定をローカルディレクトリに記録
    ''' </summary>
    ''' <param name="cliLicConf">ライセンス設定</param>
    Public Sub putConfig(ByVal cliLicConf As datLicConf)
        Dim fs As FileStream
        Dim sr As XmlSerializer
        Dim p As String = Nothing
        Try
            sr = New XmlSerializer(GetType(datLicConfContents))
            p = My.Computer.FileSystem.CombinePath(Application.StartupPath, String.Format(CST_CONF_NM, cliLicConf.PRDNO.ToString))
            fs = New FileStream(p, FileMode.Create)
            Try
                sr.Serialize(fs, cliLicConf.CONF)
            Catch ex As Exception
                Throw
            Finally
                ' Closing in Finally releases the file handle even when serialization fails.
                fs.Close()
                fs = Nothing
                sr = Nothing
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' ローカルディレクトリよりライセンス情報を取得
    ''' </summary>
    ''' <param name="prdNo">製品番号</param>
    ''' <param name="path">コンフィグファイルパス</param>
    ''' <returns>ライセンス設定</returns>
    Public Function getConfig(ByVal prdNo As Integer, ByVal path As String) As datLicConf
        Dim cliLicConf As New datLicConf() '新規設定値（ここを戻り値で返す）
        Dim cliLicConfCont As datLicConfContents = Nothing '新規設定値
        Try
            Dim p As String = path
            If File.Exists(p) Then
                Dim fs As FileStream
                Dim sr As New XmlSerializer(GetType(datLicConfContents))
                fs = New FileStream(p, FileMode.Open)
                Try
                    ' Content that is not valid XML for datLicConfContents makes Deserialize
                    ' throw, and the exception is rethrown after the stream is closed.
                    cliLicConf.CONF = CType(sr.Deserialize(fs), datLicConfContents)
                    cliLicConf.PRDNO = prdNo
                    cliLicConf.FILENAME = System.IO.Path.GetFileName(path)
                Catch ex As Exception
                    Throw
                Finally
                    fs.Close()
                    fs = Nothing
                    sr = Nothing
                End Try
            Else
                cliLicConf = Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
        Return cliLicConf
    End Function

End Class
