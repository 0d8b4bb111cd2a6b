Namespace Common
''' <summary>
''' Process-wide single instance. InitInstance must run before getInstance, and LogStart before
''' Write, because Write uses the writer without checking it.
''' </summary>
Public Class Logger


    ''' <summary>
    ''' 外部に公開する唯一のインスタンス
    ''' </summary>
    Private Shared instrance As Logger

    ''' <summary>
    ''' メインフォーム
    ''' </summary>
    Private mainForm As VELRAVEL010F010

    ''' <summary>
    ''' 排他用オブジェクト
    ''' </summary>
    Private lockObj As New Object()

    Private writer As System.IO.StreamWriter


    Private Sub New(ByVal mainForm As VELRAVEL010F010)
        Me.mainForm = mainForm
    End Sub

    ''' <summary>
    ''' ロガーのインスタンスを取得する
    ''' </summary>
    Public Shared Function getInstance() As Logger
        Debug.Assert(instrance IsNot Nothing)
        Return instrance
    End Function

    ''' <summary>
    ''' 初期化
    ''' </summary>
    Public Shared Function InitInstance(ByVal mainForm As VELRAVEL010F010) As Logger
        ' スレッドセーフで作成
        SyncLock GetType(Logger)
            If instrance Is Nothing Then
                instrance = New Logger(mainForm)
            End If
        End SyncLock
        Return instrance
    End Function

    ''' <summary>
    ''' 1行書き込む
    ''' </summary>
    Public Sub Write(ByVal msg As String)
        ' Holding the lock across both writes keeps each line whole and in the same order on
        ' screen and in the file while several workers log at once.
        SyncLock lockObj
            Dim allMsg As String = msg & vbCrLf

            ' 画面に書き込み
            mainForm.writeLog(allMsg)
            ' ログファイルに書き込み
            writer.Write(allMsg)
        End SyncLock
    End Sub

    ''' <summary>
    ''' ログを開始する
    ''' </summary>
    Public Sub LogStart(ByVal dir As String)
        '  ログファイル出力
        Dim logFile As String = dir & _
                                "\exchange" & _
                                DateTime.Now.ToString("yyyyMMddHHmm") & _
                                ".log"
        ' True appends to an existing file. The name only goes down to the minute, so two runs
        ' started in the same minute share one file.
        writer = New System.IO.StreamWriter(logFile, True, System.Text.Encoding.Default)
        My.Application.Log.WriteEntry("ログ開始：" & logFile)
    End Sub

    ''' <summary>
    ''' ログを閉じます
    ''' </summary>
    Public Sub LogEnd()
        ' A second call, or a call before LogStart, does nothing.
        If writer Is Nothing Then
            Exit Sub
        End If

        Try
            writer.Close()
        Catch ex As Exception
            ' ロクなことしねぇ
        End Try

        ' Clearing the writer lets a later LogStart open a fresh file.
        writer = Nothing
        My.Application.Log.WriteEntry("ログ終了")
    End Sub


End Class
End Namespace
