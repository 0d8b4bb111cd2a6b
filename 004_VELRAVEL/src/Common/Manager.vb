' Coordinates a migration run and a data-check run for the form it is given. It builds connection
' strings from the settings and hands them to DbAccess, fills the table list, and starts
' background workers that each receive one table from tableList.nextTable. Progress and completion
' are reported back to the form. Constructing it initialises the shared Logger, which every
' logging call here relies on. Each run opens the log file at its start and closes it in the
' matching completed method, whose Finally block also tells the form the run ended; both runs
' share workerList, which is cleared before new workers are created.
Imports VELRAVEL.Db
Imports VELRAVEL.Property
Imports System.IO
Imports System.Data.SqlClient

Namespace Common
Public Class Manager

    ''' <summary>
    ''' 同時に走らせるスレッドの数
    ''' </summary>
    Private Const CST_THREAD_CNT As Integer = 10

    ''' <summary>
    ''' 同時に走らせるスレッドの数
    ''' </summary>
    Private Const CST_CHECKDATA_THREAD_CNT As Integer = 1


    ''' <summary>
    ''' Mdbの共通接続文字列
    ''' </summary>
    Private Const MDB_CONNECTION_STRING As String = _
    "Provider={0};Data Source={1};Jet OLEDB:Database Password =YOUR_MDB_PASSWORD;"

    ''' <summary>
    ''' MSSQLの共通接続文字列
    ''' </summary>
    Private Const MSSQL_CONNECTION_STRING As String = _
    "Data Source={0};Initial Catalog={1};User ID={2};Password={3};Connection Timeout={4}"

    ''' <summary>
    ''' MSSQLの共通接続文字列
    ''' </summary>
    Private mssqlConnectionString As String

    ''' <summary>
    ''' メインフォーム
    ''' </summary>
    Private main As VELRAVEL010F010

    ''' <summary>
    ''' 移行元の設定ファイル
    ''' </summary>
    Private v3 As New clsTCVV3

    ''' <summary>
    ''' パッケージの設定
    ''' </summary>
    Private _bt4config As New datConfig

    ''' <summary>
    ''' Workerのリスト
    ''' </summary>
    Private workerList As New ArrayList

    ''' <summary>
    ''' 変換対象テーブルのリスト
    ''' </summary>
    Private _tableList As New TableList

    ''' <summary>
    ''' 全件数
    ''' </summary>
    Private allTable As Integer

    ''' <summary>
    ''' 完了件数
    ''' </summary>
    Private progressCount As Integer

    ''' <summary>
    ''' 排他用オブジェクト
    ''' </summary>
    Private lockObj As New Object()

    ''' <summary>
    ''' タイムアウト
    ''' </summary>
    Private Const DefaultCmdTimeout As Integer = 300

    ' マスタ移行済か
    Private MasterConvFlag As Boolean = False
    ' データ移行済か
    Private DataConvFlag As Boolean = False

    ''' <summary>
    ''' Logger.getInstance only asserts that an instance exists, so this call must come before any
    ''' logging; InitInstance keeps the first instance it creates, so a second Manager would still
    ''' log to the first form.
    ''' </summary>
    Public Sub New(ByVal main As VELRAVEL010F010)
        Me.main = main
        Logger.InitInstance(main)
    End Sub

    ''' <summary>
    ''' BT4の設定を取得する
    ''' </summary>
    Public ReadOnly Property BT4Config() As datConfig
        Get
            Return _bt4config
        End Get
    End Property

    Public ReadOnly Property tableList() As TableList
        Get
            Return _tableList
        End Get
    End Property

    Public ReadOnly Property mainForm() As VELRAVEL010F010
        Get
            Return main
        End Get
    End Property

    ''' <summary>
    ''' 設定ファイルを読み込みます
    ''' </summary>
    Public Sub loadConfig()
        Try
            Dim config = New clsVELRAVELConfig
            ' Replaces the whole settings object; a connection string already cached by
            ' getMSSQLConnectionString is not rebuilt from the new values.
            _bt4config = config.getConfig()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' MDBの共通接続文字列を取得します
    ''' </summary>
    Public Function getMdbConnectionString() As String
        Try
            ' The directory is joined with a literal {0} before formatting, and String.Format does
            ' not reformat argument text, so the result still ends in {0}: a directory D gives
            ' Data Source=D{0}, which the caller must format again with a file name.
            Return String.Format(Manager.MDB_CONNECTION_STRING, _
                                v3.getProvider, _
                                v3.getDbDir & "{0}")

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' MSSQLの共通接続文字列を取得します
    ''' </summary>
    Public Function getMSSQLConnectionString() As String
        Try
            ' Built on the first call only and then cached, so later changes to the settings are
            ' not picked up; RTimeOut becomes the Connection Timeout value.
            If mssqlConnectionString Is Nothing Then
                mssqlConnectionString = String.Format(Manager.MSSQL_CONNECTION_STRING, _
                                    _bt4config.DS, _
                                    _bt4config.IC, _
                                    _bt4config.UI, _
                                    _bt4config.PW, _
                                    _bt4config.RTimeOut)
            End If
            Return mssqlConnectionString
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ディレクトリを取得します
    ''' </summary>
    Public Function getV3dir() As String
        Try
            Return v3.getDbDir
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' V3のディレクトリをセットします
    ''' </summary>
    Public Sub setV3Dir(ByVal str As String)
        Try
            v3.setDbDir(str)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' テーブルの存在チェックをする
    ''' </summary>
    Public Function tableCheck() As Boolean
        Try
            ' テーブルの存在チェック
            Dim noTableName As String = v3.tableCheck(_tableList)
            ' A non-empty result names the missing table; the log is opened and closed around this
            ' single line because tableCheck does not otherwise hold it open.
            If noTableName <> "" Then
                Logger.getInstance.LogStart(BT4Config.LogDir)
                Logger.getInstance.Write("main,移行元に必要なテーブルが存在しません：" & noTableName & "テーブル")
                Logger.getInstance.LogEnd()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 変換を行う
    ''' </summary>
    Public Function convert(bData As Boolean, bMst As Boolean) As Boolean

        Try
            ' 引き継ぎ
            DataConvFlag = bData
            ' MasterConvFlag is read later by convertCompleted to decide whether the master
            ' post-processing runs.
            MasterConvFlag = bMst

            ' 共通引き数の準備
            DbAccess.setCommonParam( _
                            getMdbConnectionString(), _
                            getMSSQLConnectionString(), _
                            v3.getDbDir() _
                            )
            ' Command timeout for DbAccess comes from the STimeOut setting.
            DbAccess.setCmdTimeout(_bt4config.STimeOut)

            ' 全件数
            tableList.init(bData, bMst)
            ' The list is rebuilt from the two flags and its count becomes the form's progress
            ' maximum; progressCount restarts at zero so updateProgress counts up towards
            ' allTable.
            allTable = tableList.count
            main.initProgress(allTable)
            progressCount = 0

            ' ログ開始
            Logger.getInstance.LogStart(BT4Config.LogDir)
            ' Must follow LogStart, because Logger.Write writes to the stream that LogStart opens.
            Logger.getInstance.Write(DateTime.Now.ToString & Space(1) & "病歴大将Ｖ３→Ｖ４のデータ移行開始")

            ' スレッドの数はmin(同時数, 件数)
            Dim threadCnt As Integer = CST_THREAD_CNT
            ' The thread count is min(10, table count): 3 tables give 3 workers, 25 tables give
            ' 10.
            If threadCnt > tableList.count Then
                threadCnt = tableList.count
            End If
            ' With no tables nothing is started, so completion runs directly, writing the end
            ' line, closing the log and notifying the form.
            If threadCnt = 0 Then
                convertCompleted()
                Return True
            End If

            ' スレッド生成
            workerList.Clear()
            ' Workers are named スレッド1, スレッド2 and so on, and each receives this Manager.
            For ii As Integer = 0 To threadCnt - 1
                Dim worker As New ConvertWorker( _
                "スレッド" & (ii + 1), _
                     Me _
                 )
                workerList.Add(worker)
            Next

            ' スレッド分のワーカーを回す
            For Each worker As ConvertWorker In workerList
                ' ワーカー開始
                worker.RunWorkerAsync(tableList.nextTable)
            Next

            ' Returns as soon as the workers are started; it does not wait for them to finish.
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 変換キャンセル
    ''' </summary>
    Public Sub convertCancel()
        Try

            ' CancelAsync only requests cancellation, so the loop below waits until no worker
            ' reports IsBusy, calling DoEvents to keep the UI message loop running; only then is
            ' the cancel line written and the log closed.
            For Each worker As ConvertWorker In workerList
                'キャンセル
                worker.CancelAsync()
            Next

            '全てのバックグラウンド処理が終わるまで待つ
            While isWorkerBusy()
                Application.DoEvents()
            End While

            'キャンセルされた時の後処理をする
            convertCompleted(True)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 働き中か
    ''' </summary>
    Public Function isWorkerBusy() As Boolean
        Try
            ' Every entry is cast to ConvertWorker, so the list must hold the workers created by
            ' convert.
            For Each worker As ConvertWorker In workerList
                If worker.IsBusy = True Then
                    Return True
                End If
            Next

            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 完了件数
    ''' </summary>
    Public Sub updateProgress()
        Try
            ' Locked because several workers can report at once; the count passed to the form is
            ' read after the lock is released.
            SyncLock lockObj
                progressCount += 1
            End SyncLock
            main.setProgress(progressCount)
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' 完了時処理
    ''' </summary>
    Public Sub convertCompleted(Optional isCancel As Boolean = False)
        Try
            If isCancel Then
                ' キャンセル時
                Logger.getInstance.Write(DateTime.Now.ToString & Space(1) & "病歴大将Ｖ３→Ｖ４のデータ移行キャンセル終了")

            Else
                ' 正常終了時

                ' マスタ変換
                If Me.MasterConvFlag Then
                    ' 検索項目
                    Dim mtmSearchfield As New MTM_SEARCH_FIELD
                    ' After a normal run with masters selected, the search-field and then the
                    ' extension-item master tables are post-processed against SQL Server.
                    mtmSearchfield.UpdateConvertAfter(getMSSQLConnectionString, BT4Config.STimeOut)
                    mtmSearchfield = Nothing

                    ' 拡張項目
                    Dim mtmExItm As New MTM_EXTRACT_ITM
                    mtmExItm.UpdateConvertAfter(getMSSQLConnectionString, BT4Config.STimeOut)
                    mtmExItm = Nothing
                End If

                Logger.getInstance.Write(DateTime.Now.ToString & Space(1) & "病歴大将Ｖ３→Ｖ４のデータ移行終了")
            End If

        Catch ex As Exception

            ' Any failure, including one from the master post-processing, is logged with its stack
            ' trace and reported to the form as cancelled.
            Logger.getInstance.Write(ex.Message & vbCrLf & ex.StackTrace)
            isCancel = True

        Finally

            ' Finally closes the log and notifies the form whatever happened above, so each call
            ' ends the run exactly once.
            Logger.getInstance.LogEnd()
            main.convertCompleted(isCancel)

        End Try
    End Sub

    ''' <summary>
    ''' データチェック
    ''' </summary>
    Public Function checkData(bData As Boolean, bMst As Boolean) As Boolean
        Try

            ' 共通引き数の準備
            DbAccess.setCommonParam(getMdbConnectionString(), v3.getDbDir)

            ' The check uses only the MDB side, and without a settings object it falls back to a
            ' timeout of 300 and to the executable's folder for the log.
            If Not _bt4config Is Nothing Then
                DbAccess.setCmdTimeout(_bt4config.STimeOut)
            Else
                DbAccess.setCmdTimeout(DefaultCmdTimeout)
            End If

            '全件数
            tableList.init(bData, bMst)
            allTable = tableList.count
            main.initProgress(allTable)
            progressCount = 0

            'ログ開始
            If Not _bt4config Is Nothing Then
                Logger.getInstance.LogStart(BT4Config.LogDir)
            Else
                Logger.getInstance.LogStart(Path.GetDirectoryName(Application.ExecutablePath))
            End If

            Logger.getInstance.Write(DateTime.Now.ToString & Space(1) & "病歴大将Ｖ３のデータチェック開始")

            ' A single worker is used, or none when the table list is empty.
            Dim threadCnt As Integer = CST_CHECKDATA_THREAD_CNT
            If threadCnt > tableList.count Then
                threadCnt = tableList.count
            End If

            workerList.Clear()
            For ii As Integer = 0 To threadCnt - 1
                Dim worker As New CheckDataWorker( _
                "スレッド" & (ii + 1), _
                     Me _
                 )
                workerList.Add(worker)
            Next

            For Each worker As CheckDataWorker In workerList
                worker.RunWorkerAsync(tableList.nextTable)
            Next

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データチェックキャンセル
    ''' </summary>
    Public Sub CheckDataCancel()
        Try

            ' Same cancel, wait and finish sequence as convertCancel, but over CheckDataWorker
            ' entries.
            For Each Worker As CheckDataWorker In workerList
                Worker.CancelAsync()
            Next

            While isCWorkerBusy()
                Application.DoEvents()
            End While

            checkDataCompleted(True)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' データチェック起動状況チェック
    ''' </summary>
    Public Function isCWorkerBusy() As Boolean
        Try
            For Each Worker As CheckDataWorker In workerList
                If Worker.IsBusy Then
                    Return True
                End If
            Next

            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データチェック完了処理
    ''' </summary>
    Public Sub checkDataCompleted(Optional isCancel As Boolean = False)
        Try
            ' Unlike convertCompleted, a failure here leaves isCancel unchanged, so the form is
            ' told the outcome this method was called with.
            If isCancel Then
                'キャンセルし終了メッセージ
                Logger.getInstance.Write(DateTime.Now.ToString & Space(1) & "病歴大将Ｖ３のデータチェックキャンセル終了")
            Else
                '完了メッセージ
                Logger.getInstance.Write(DateTime.Now.ToString & Space(1) & "病歴大将Ｖ３のデータチェック終了")
            End If

        Catch ex As Exception

            Logger.getInstance.Write(ex.Message & vbCrLf & ex.StackTrace)

        Finally

            Logger.getInstance.LogEnd()
            main.CheckDataCompleted(isCancel)

        End Try
    End Sub

End Class
End Namespace
