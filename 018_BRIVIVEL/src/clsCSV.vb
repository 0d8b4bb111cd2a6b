' Reads, appends to, inspects and deletes a single CSV file whose full path is fixed when the
' instance is built, either from a folder and a name or from a ready path. The writers quote every
' field, double any embedded quotes, end each record with CRLF, and append through
' My.Computer.FileSystem.WriteAllText in Shift-JIS, so each call adds rows after what the file
' already holds. getCSV returns a comma-delimited TextFieldParser over the same path in the same
' encoding, so rows written here can be read back field by field. getCSVPath is shared and only
' resolves which folder to use. Between calls the instance keeps only the path, so each write
' opens and closes the file by itself.
Imports System.Text
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO

#Region "clsCSV定義"
''' <summary>
''' CSVファイルを操作するクラス
''' </summary>
Public Class clsCSV
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable
    ''' <summary>
    ''' A single double-quote character; the array and list writers wrap every field in it.
    ''' </summary>
    Private Const CST_DBLQURT As String = """"
    ''' <summary>
    ''' Two double-quote characters; each quote inside a field becomes this pair so the enclosing
    ''' quotes stay unambiguous to a CSV reader.
    ''' </summary>
    Private Const CST_DBLQURT_REPLACE As String = """"""
    ''' <summary>
    ''' Line terminator added after every record, so each write call leaves the file ending on a
    ''' fresh line.
    ''' </summary>
    Private Const CST_ENTER As String = Chr(13) & Chr(10)
    Private Const CST_ENTER_REPLACE As String = "'CRLF'"
    ''' <summary>
    ''' Public extension text for callers; nothing in this class appends it to a path.
    ''' </summary>
    Public Const CST_CSV_EXTENTION As String = ".CSV"

    Private pFileNo As Integer = 0
    Private pFirstPut As Boolean = True

    ''' <summary>
    ''' Full path of the target file; every read, write, size, existence and delete call works on
    ''' this value, and Dispose clears it to Nothing.
    ''' </summary>
    Private pFileFullPt As String = Nothing

#Region "IDisposable Support"
    ''' <summary>
    ''' There is no open handle to release, because each write opens and closes the file itself.
    ''' After this call the path is Nothing, so file calls no longer reach the original file.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Resets the fields to their type defaults: 0, Nothing, and False (assigning Nothing to a
    ''' Boolean gives False).
    ''' </summary>
    Private Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            pFileNo = Nothing
            pFileFullPt = Nothing
            pFirstPut = Nothing
        End If

    End Sub
#End Region

    ''' <summary>
    ''' 新しいCSVを出力する場合にインスタンスする
    ''' </summary>
    Public Sub New(ByVal flnm As String, ByVal flpt As String)
        pFirstPut = True
        pFileNo = FreeFile()
        ' CombinePath joins the folder and the name with one separator; for example, folder C:\Out
        ' and name A.CSV give C:\Out\A.CSV. No file is created here; the first append creates it.
        pFileFullPt = My.Computer.FileSystem.CombinePath(flpt, flnm)
    End Sub

    ''' <summary>
    ''' 既存CSV操作する場合にインスタンスする
    ''' </summary>
    Public Sub New(ByVal fullPath As String)
        '初期処理
        pFirstPut = True
        pFileNo = FreeFile()
        ' The path is stored as given without validation; a missing file shows up only in the
        ' read, size or delete calls.
        pFileFullPt = fullPath

    End Sub

    ''' <summary>
    ''' CSVファイルの格納先パスを取得する
    ''' </summary>
    Public Shared Function getCSVPath() As String

        Dim wRtnPath As String = String.Empty

        Try
            ' The folder configured in environment setting ENV_00131 is preferred.
            wRtnPath = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00131)

            ' If the setting is empty or names a folder that does not exist, the result falls back
            ' to a CSV folder beside the startup folder: a startup path of C:\App\bin gives
            ' C:\App\CSV. The fallback folder is returned without checking that it exists.
            If String.IsNullOrEmpty(wRtnPath) OrElse Directory.Exists(wRtnPath) = False Then
                wRtnPath = Path.GetDirectoryName(Application.StartupPath) & "\CSV"
            End If

        Catch ex As Exception
            ' Errors from the environment lookup reach the caller unchanged.
            Throw
        End Try

        Return wRtnPath

    End Function
    ''' <summary>
    ''' CSV出力ファイル名称の取得
    ''' </summary>
    Public Function getCSVPutPath() As String
        Return pFileFullPt
    End Function

    ''' <summary>
    ''' ファイルの存在チェック
    ''' </summary>
    Public Function chkFileFind() As Boolean
        Try
            ' File.Exists returns False instead of throwing for a directory, a Nothing or empty
            ' path, or a path that cannot be accessed.
            If File.Exists(pFileFullPt) = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            '呼び出し元にエラーを通知
            '異常終了によってプログラムが
            '停止する。
            Throw
        End Try

    End Function
    ''' <summary>
    ''' ファイル容量取得
    ''' </summary>
    Public Function chkFileSize() As Decimal
        Try
            ' FileLen gives the length in bytes as a Long, widened to Decimal; for a missing file
            ' it raises an exception, which is rethrown to the caller.
            Return FileLen(pFileFullPt)
        Catch ex As Exception
            '呼び出し元にエラーを通知
            '異常終了によってプログラムが
            '停止する。
            Throw
        End Try
    End Function
    ''' <summary>
    ''' CSVファイルを開く
    ''' </summary>
    Public Function getCSV() As FileIO.TextFieldParser
        '戻り値
        Dim wRtnCsv As TextFieldParser = Nothing
        Try
            ' A missing file yields Nothing rather than an exception, so callers must test the
            ' result before reading.
            If Me.chkFileFind() = False Then
                Return Nothing
            End If

            ' The caller owns the returned parser and must dispose it to release the file. The
            ' parser's default quote handling unwraps quoted fields and restores doubled quotes,
            ' which matches what the putCSV overloads write.
            wRtnCsv = New TextFieldParser _
                        (pFileFullPt, Encoding.GetEncoding("Shift_Jis"))
            With wRtnCsv
                '区切り文字を「,」に設定する
                .TextFieldType = FieldType.Delimited
                .SetDelimiters(",")
            End With
            '戻り値
            Return wRtnCsv


        Catch ex As Exception
            '呼び出し元にエラーを通知
            '異常終了によってプログラムが
            '停止する。
            Throw
        End Try
    End Function

    ''' <summary>
    ''' CSVを単一出力する場合
    ''' </summary>
    ''' <param name="setStr">出力する文字列</param>
    Public Sub putCSV(ByVal setStr As String)
        ' Writes setStr verbatim plus CRLF, with no quoting or escaping, so the caller must pass
        ' an already formatted line; an empty string adds a blank line.
        Dim wFileEncode As Encoding = Encoding.GetEncoding("Shift-JIS")
        Dim wSetStr As String = setStr
        Try
            '改行を追加
            wSetStr = wSetStr & CST_ENTER

            ' Append mode (True) creates the file if it is missing and otherwise writes at its
            ' end, so consecutive calls build the file row by row.
            My.Computer.FileSystem.WriteAllText(pFileFullPt, wSetStr, True, wFileEncode)
        Catch ex As Exception
            Throw
        Finally
            wFileEncode = Nothing
            wSetStr = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' CSVを1行出力する場合
    ''' </summary>
    ''' <param name="setStr">出力する文字列の配列</param>
    Public Sub putCSV(ByVal setStr() As String)
        ' Builds one record. For example, elements a, b"c and Nothing produce "a","b""c",""
        ' followed by CRLF. An empty array writes only CRLF, and a Nothing array fails at
        ' setStr.Length with the exception rethrown.
        Dim wFileEncode As Encoding = Encoding.GetEncoding("Shift-JIS")
        Dim wSetStr As String = String.Empty
        Dim wStr As String = String.Empty
        Try
            For i As Integer = 0 To setStr.Length - 1

                '文字列に変換
                wStr = setStr(i)

                '' データがNothingの場合、データなしにする
                If wStr Is Nothing = False Then
                Else
                    '' データがNothingの場合、データなしにする
                    wStr = String.Empty
                End If
                wStr = wStr.Replace(CST_DBLQURT, CST_DBLQURT_REPLACE)
                ' The first field gets no leading comma and every later field is prefixed with
                ' one, so no separator trails the last field.
                If i = 0 Then
                    wSetStr = wSetStr _
                            & CST_DBLQURT & wStr & CST_DBLQURT
                Else
                    '最後要素に "," を結合しない
                    wSetStr = wSetStr _
                            & "," & CST_DBLQURT & wStr & CST_DBLQURT
                End If
            Next
            '改行を追加
            wSetStr = wSetStr & CST_ENTER

            My.Computer.FileSystem.WriteAllText(pFileFullPt, wSetStr, True, wFileEncode)
        Catch ex As Exception
            Throw
        Finally
            wFileEncode = Nothing
            wSetStr = Nothing
            wStr = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' CSVを1行出力するメソッド(オーバーロード) ※配列限定
    ''' </summary>
    ''' <param name="setStr">出力する文字列の配列</param>
    Public Sub putCSV(ByVal setStr As ArrayList)
        ' Same record format as the String() overload. CStr turns non-string items such as numbers
        ' into text, and a Nothing item stays Nothing, then becomes an empty quoted field.
        Dim wFileEncode As Encoding = Encoding.GetEncoding("Shift-JIS")
        Dim wSetStr As String = String.Empty
        Dim wStr As String = String.Empty
        Try
            For i As Integer = 0 To setStr.Count - 1

                '文字列に変換
                wStr = CStr(setStr(i))

                '' データがNothingの場合、データなしにする
                If wStr Is Nothing = False Then
                Else
                    '' データがNothingの場合、データなしにする
                    wStr = String.Empty
                End If
                wStr = wStr.Replace(CST_DBLQURT, CST_DBLQURT_REPLACE)
                If i = 0 Then
                    wSetStr = wSetStr _
                            & CST_DBLQURT & wStr & CST_DBLQURT
                Else
                    '最後要素に "," を結合しない
                    wSetStr = wSetStr _
                            & "," & CST_DBLQURT & wStr & CST_DBLQURT
                End If
            Next
            '改行を追加
            wSetStr = wSetStr & CST_ENTER

            My.Computer.FileSystem.WriteAllText(pFileFullPt, wSetStr, True, wFileEncode)
        Catch ex As Exception
            Throw
        Finally
            wFileEncode = Nothing
            wSetStr = Nothing
            wStr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' CSVを配列で出力する場合
    ''' </summary>
    ''' <param name="aryStr">出力する文字列</param>
    Public Sub putCSV_String(ByVal aryStr As ArrayList)

        ' Writes one record per element of aryStr, using the same quoting and comma rules as
        ' putCSV; a row that is an empty array becomes a blank line.
        Dim wFileEncode As Encoding = Encoding.GetEncoding("Shift-JIS")
        Dim wOut As String = String.Empty
        Dim str As String
        Dim strary() As String

        Try

            For y As Integer = 0 To aryStr.Count - 1

                ' Each element must be a String(); anything else makes DirectCast throw
                ' InvalidCastException, which is rethrown after the earlier rows have already been
                ' appended.
                strary = DirectCast(aryStr(y), String())
                For i As Integer = 0 To strary.Length - 1

                    '文字列に変換
                    str = strary(i)

                    '' データがNothingの場合、データなしにする
                    If str Is Nothing = False Then
                    Else
                        '' データがNothingの場合、データなしにする
                        str = String.Empty
                    End If
                    str = str.Replace(CST_DBLQURT, CST_DBLQURT_REPLACE)
                    If i = 0 Then
                        wOut = wOut & CST_DBLQURT _
                             & str _
                             & CST_DBLQURT

                    Else
                        '文字列配列区切り用の , を結合
                        wOut = wOut & "," & CST_DBLQURT _
                             & str _
                             & CST_DBLQURT
                    End If
                Next

                '改行を追加
                wOut = wOut & CST_ENTER

                ' Each row is appended as soon as it is built, and the buffer is cleared for the
                ' next one, so a failure partway through keeps the rows already written.
                My.Computer.FileSystem.WriteAllText(pFileFullPt, wOut, True, wFileEncode)
                wOut = String.Empty

            Next

        Catch ex As Exception
            Throw
        Finally
            wFileEncode = Nothing
            wOut = Nothing
            strary = Nothing
            str = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 2重配列でCSVに出力する場合
    ''' </summary>
    Public Sub putCSV_Array(ByVal aryStr As ArrayList)

        ' Same per-row output as putCSV_String, except each element of aryStr must itself be an
        ' ArrayList of field values, which are converted with CStr.
        Dim wFileEncode As Encoding = Encoding.GetEncoding("Shift-JIS")
        Dim wOut As String = String.Empty
        Dim wData As ArrayList = Nothing
        Dim wStr As String = String.Empty

        Try

            For y As Integer = 0 To aryStr.Count - 1


                ' A row that is not an ArrayList throws InvalidCastException here; rows before it
                ' are already in the file.
                wData = DirectCast(aryStr(y), ArrayList)

                For i As Integer = 0 To wData.Count - 1

                    '文字列に変換
                    wStr = CStr(wData(i))

                    '' データがNothingの場合、データなしにする
                    If wStr Is Nothing = False Then
                    Else
                        '' データがNothingの場合、データなしにする
                        wStr = String.Empty
                    End If
                    wStr = wStr.Replace(CST_DBLQURT, CST_DBLQURT_REPLACE)
                    If i = 0 Then
                        wOut = wOut & CST_DBLQURT _
                             & wStr _
                             & CST_DBLQURT

                    Else
                        '文字列配列区切り用の , を結合
                        wOut = wOut & "," & CST_DBLQURT _
                             & wStr _
                             & CST_DBLQURT
                    End If
                Next

                '改行を追加
                wOut = wOut & CST_ENTER

                ' One append per row, as in putCSV_String, so the file grows incrementally.
                My.Computer.FileSystem.WriteAllText(pFileFullPt, wOut, True, wFileEncode)
                wOut = String.Empty

            Next

        Catch ex As Exception
            Throw
        Finally
            wFileEncode = Nothing
            wOut = Nothing
            wData = Nothing
            wStr = Nothing

        End Try
    End Sub
    ''' <summary>
    ''' CSVを削除する場合
    ''' </summary>
    Public Sub delFile()
        Try
            ' Kill raises an exception if the file does not exist, so a caller unsure of that can
            ' test chkFileFind first.
            Kill(pFileFullPt)
        Catch ex As Exception
            '呼び出し元にエラーを通知
            '異常終了によってプログラムが
            '停止する。
            Throw
        End Try
    End Sub

End Class
#End Region
