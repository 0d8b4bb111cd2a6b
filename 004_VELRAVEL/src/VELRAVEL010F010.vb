' Runs the main window of a data-migration tool that starts one of two background jobs: a data
' check or a conversion. Both are delegated to a Common.Manager built from this form. Each button
' or F7 press validates the chosen source folder, records the job kind in eBackgroundWorker,
' switches the controls to a busy state and hands the folder to the manager. The manager then
' reports back through writeLog, setProgress and initProgress, and at the end through
' CheckDataCompleted or convertCompleted, which reset the job kind and the controls. Check
' findings gathered in the shared dtErrorTable are sorted and saved as a quoted CSV file.
Option Explicit On

Imports System.IO
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Text

Public Class VELRAVEL010F010

    ''' <summary>
    ''' GetSystemMenu with bRevert 0 returns this window's own system menu, so RemoveMenu below
    ''' changes this form only.
    ''' </summary>
    <DllImport("USER32.DLL")> _
    Private Shared Function GetSystemMenu(hWnd As IntPtr, _
            bRevert As Integer) As IntPtr
    End Function
    <DllImport("USER32.DLL")> _
    Private Shared Function RemoveMenu(hMenu As IntPtr, _
            nPosition As Integer, wFlags As Integer) As Integer
    End Function

    ''' <summary>
    ''' Created in Load only after the single-instance check passes, so it is Nothing if Load closed
    ''' the form early; FormClosing tests for that.
    ''' </summary>
    Private manager As Common.Manager

    ''' <summary>
    ''' Both delegates are built once in the constructor and reused by writeLog and setProgress to
    ''' re-enter themselves on the UI thread through Invoke.
    ''' </summary>
    Private logDelegate As WriteLogDelegate
    Private progressDelegate As SetProgressDelegate

    Private Delegate Sub WriteLogDelegate(ByVal msg As String)
    Private Delegate Sub SetProgressDelegate(ByVal value As Integer)

    ''' <summary>
    ''' Shared, so the named mutex lives as long as the process and keeps later instances out until
    ''' it exits.
    ''' </summary>
    Private Shared _mutex As Mutex
    ''' <summary>
    ''' The "Global\" prefix puts the mutex in the machine-wide namespace, so a second copy started
    ''' from another logon session is refused as well.
    ''' </summary>
    Private Shared _appName As String = "Global\BT4VELRAVEL"

    'オブジェクト
    'スレッド間の排他制御で使われる同期オブジェクトを取得または設定します。
    Public Shared SyncLockObject As New Object
    ''' <summary>
    ''' Which background job is running. Start, cancel, close and F7 all read it, and each
    ''' completion handler sets it back to None before anything else.
    ''' </summary>
    Private eBackgroundWorker As enumBackgroundWorker = enumBackgroundWorker.None
    ''' <summary>
    ''' Rebuilt empty on each data-check run, with one String column per CST_ERRORITEM entry.
    ''' WriteCsvFile replaces it with a sorted copy.
    ''' </summary>
    Public Shared dtErrorTable As DataTable
    ''' <summary>
    ''' Column order of the error table and the CSV. Index 0 is overwritten by a running row number
    ''' on export, and the last entry is only a sort key, so it is never written.
    ''' </summary>
    Public Shared ReadOnly CST_ERRORITEM() As String = {"項番", "区分", "患者番号", "入番", "科番", "テーブル名", "フィールド名", "内容", "変換前値", "変換後値", "テーブル名３桁"}

    ''' <summary>
    ''' ProcessCmdKey acts only on these key-down messages; key-up and character messages go
    ''' straight to the base class.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_SYSKEYDOWN As Integer = &H104

#Region "バックグラウンド処理の判定用"
    ''' <summary>
    ''' None means idle. The other two values pick which manager busy test FormClosing uses and
    ''' which cancel call is made.
    ''' </summary>
    Private Enum enumBackgroundWorker
        None
        Convert
        CheckData
    End Enum
#End Region

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Both boxes only display the database values copied from the config in Load.
        txt013VELRAVEL010F010.ReadOnly = True
        txt015VELRAVEL010F010.ReadOnly = True

        ' Invoke needs a delegate instance, so these bind writeLog and setProgress to themselves
        ' for calls made from worker threads.
        logDelegate = New WriteLogDelegate(AddressOf writeLog)
        progressDelegate = New SetProgressDelegate(AddressOf setProgress)

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub


    ''' <summary>
    ''' 画面がクローズされる前に発生するイベントの制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VELRAVEL010F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            If manager IsNot Nothing Then
                ' AndAlso binds tighter than OrElse, so this reads (Convert and worker busy) or
                ' (CheckData and check worker busy). A job whose worker already finished closes
                ' without a prompt.
                If eBackgroundWorker = enumBackgroundWorker.Convert AndAlso manager.isWorkerBusy OrElse _
                    eBackgroundWorker = enumBackgroundWorker.CheckData AndAlso manager.isCWorkerBusy Then
                    If MessageBox.Show("処理中です。キャンセルして、画面を閉じます。よろしいですか？", "確認メッセージ", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.Cancel Then
                        e.Cancel = True
                        ' Cancelling the dialog keeps the form open. On OK the running job is
                        ' told to cancel and the form closes.
                        Return
                    End If
                    ' After OK, only the cancel is requested. The close goes ahead without waiting
                    ' for the worker to stop.
                    If eBackgroundWorker = enumBackgroundWorker.Convert Then
                        manager.convertCancel()
                    ElseIf eBackgroundWorker = enumBackgroundWorker.CheckData Then
                        manager.CheckDataCancel()
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub


    ''' <summary>
    ''' 画面ロード事のイベントの制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VELRAVEL010F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' On a second instance the form closes before manager exists; FormClosing then skips
            ' its job checks because manager is Nothing.
            If chkMutex() = False Then
                MsgBox("アプリケーションを多重起動できません(X0003)")
                Me.Close()
                Exit Sub
            End If

            'コントロールボックス　閉じるボタン禁止
            Const uiMask As Integer = &HFFF0
            ' The constant is passed as-is with flags 0, removing that entry from the window menu;
            ' closing still runs through FormClosing via the end button or F12.
            RemoveMenu(GetSystemMenu(Me.Handle, 0), uiMask, 0)

            ' The manager is given this form so it can call back into the public progress, log and
            ' completion methods.
            manager = New Common.Manager(Me)

            'データ格納先
            Dim basedir As String = manager.getV3dir
            ' The stored folder is shown only if it still exists; otherwise the box keeps its
            ' designer text until the user browses.
            If Directory.Exists(basedir) Then
                txt008VELRAVEL010F010.Text = basedir
            End If

            'config情報取得
            Dim isSuccessStartUp As Boolean = True
            manager.loadConfig()
            ' A missing config file and a config without DS or IC are both treated as fatal, but
            ' the form stays open.
            If manager.BT4Config Is Nothing Then
                MessageBox.Show("処理に必要なファイルが存在しないため、処理できません" & _
                                "必要なファイル：" & _
                                clsVELRAVELConfig.getConfigPath, "エラー")
                isSuccessStartUp = False
            Else
                If (String.IsNullOrEmpty(manager.BT4Config.DS) OrElse String.IsNullOrEmpty(manager.BT4Config.IC)) Then
                    MessageBox.Show("処理に必要な情報がないため、処理できません" & _
                                    "必要な情報：データベース情報")
                    isSuccessStartUp = False
                End If
            End If

            ' On success initCtl sets the idle state from BT4Config. On failure conversion, its
            ' target checkboxes and cancel are disabled, while the data check button stays
            ' available.
            If isSuccessStartUp = True Then
                '初期化
                initCtl()

                'データベース名、サーバー名
                txt013VELRAVEL010F010.Text = manager.BT4Config.DS
                txt015VELRAVEL010F010.Text = manager.BT4Config.IC

                'ログの場所
                My.Application.Log.DefaultFileLogWriter.CustomLocation = manager.BT4Config.LogDir
            Else
                'DBに接続できない場合の初期化
                btn004VELRAVEL010F010.Enabled = False
                btn020VELRAVEL010F010.Enabled = False
                chk024VELRAVEL010F010.Enabled = False
                chk025VELRAVEL010F010.Enabled = False
                btn026VELRAVEL010F010.Enabled = True
                lbl018VELRAVEL010F010.Text = ""
            End If

            'ボタン画像　設定
            Dim bmp As New clsVELRAVELBmp
            ' The folder button image is set on both paths, so it runs even when startup checks
            ' fail.
            btn009VELRAVEL010F010.Image = bmp.getBmp(clsVELRAVELBmp.Enum_BmpType.OpenFolder)

            'タイトル
            setTitle()

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub


    ''' <summary>
    ''' 病歴大将Ｖ３格納先ファイルダイアログ設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn009VELRAVEL010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn009VELRAVEL010F010.Click

        Dim clsCom As clsVELRAVELCom = Nothing

        Try
            clsCom = New clsVELRAVELCom
            ' setFolderDialog writes the chosen folder into the text box itself; the dialog result
            ' needs no further handling here.
            If clsCom.setFolderDialog(txt008VELRAVEL010F010) = DialogResult.OK Then
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)
        Finally
            clsCom = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' ボタンクリックイベント移譲
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn026VELRAVEL010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn026VELRAVEL010F010.Click

        Try
            'データチェック実行
            Dim errorItem As String
            ' A fresh table per run drops rows left from an earlier check. Its columns must match
            ' CST_ERRORITEM, because WriteCsvFile reads and sorts by those names.
            dtErrorTable = New DataTable
            For Each errorItem In CST_ERRORITEM
                dtErrorTable.Columns.Add(errorItem)
            Next

            ' checkProc may return without starting a job if validation fails or the user
            ' declines; the empty table then stays unused.
            checkProc()

        Catch ex As Exception
            'エラーが発生した場合、初期化
            initCtl()
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' ボタンクリックイベント移譲
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004VELRAVEL010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004VELRAVEL010F010.Click

        Try

            '処理実行
            ExecProc()

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)
            'エラーが発生した場合、初期化
            initCtl()
        End Try

    End Sub

    ''' <summary>
    ''' ボタンクリックイベント移譲
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn020VELRAVEL010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn020VELRAVEL010F010.Click

        Try
            'キャンセル実行
            If MessageBox.Show("処理中です。キャンセルしますか？", "確認メッセージ", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK AndAlso _
                eBackgroundWorker <> enumBackgroundWorker.None Then
                ' cancelCtl disables every control, including cancel, until a completion handler
                ' calls initCtl, so cancel cannot be requested twice.
                cancelCtl()
                If eBackgroundWorker = enumBackgroundWorker.Convert Then
                    manager.convertCancel() 'ワーカースレッドにてキャンセル指示
                ElseIf eBackgroundWorker = enumBackgroundWorker.CheckData Then
                    manager.CheckDataCancel()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' ボタンクリックイベント移譲
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005VELRAVEL010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005VELRAVEL010F010.Click

        Try

            '終了実行
            EndProc()

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' 画面初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initCtl()

        Try

            ' Idle state: cancel is off, end and both jobs' triggers are on. Conversion and its
            ' two target checkboxes depend on whether a config was loaded. Reads
            ' manager.BT4Config, so it needs manager to exist.
            lbl018VELRAVEL010F010.Text = "処理を選択してください"
            pgb019VELRAVEL010F010.Value = 0
            btn009VELRAVEL010F010.Enabled = True
            If manager.BT4Config IsNot Nothing Then
                btn004VELRAVEL010F010.Enabled = True
                chk024VELRAVEL010F010.Enabled = True
                chk025VELRAVEL010F010.Enabled = True
            Else
                btn004VELRAVEL010F010.Enabled = False
                chk024VELRAVEL010F010.Enabled = False
                chk025VELRAVEL010F010.Enabled = False
            End If
            btn026VELRAVEL010F010.Enabled = True
            btn020VELRAVEL010F010.Enabled = False
            btn005VELRAVEL010F010.Enabled = True

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 多重起動チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkMutex() As Boolean

        Dim ret As Boolean = True

        ' The mutex is created unowned, and WaitOne(0) tries to take it without waiting; True
        ' means no other process holds it.
        Try
            'Namedを指定してMutexオブジェクトを作成します。
            _mutex = New Mutex(False, _appName)

            'シグナルを取得する
            If _mutex.WaitOne(0, False) = True Then
                'シグナル獲得
                ret = True
            Else
                ret = False
            End If

            ' Keeps the mutex object reachable up to this point, so it is not collected while the
            ' method runs.
            System.GC.KeepAlive(_mutex)

        Catch ex As Exception
            ' Any exception counts as another instance, including an abandoned mutex left by a
            ' process that ended without releasing it.
            ret = False
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' 動作中の画面設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub actionCtl()

        Try

            ' Busy state: the log is cleared for the new run, and only cancel stays enabled, so no
            ' second job or close can be started from the buttons.
            lbl018VELRAVEL010F010.Text = "処理中･･･"
            txt021VELRAVEL010F010.Clear()
            btn009VELRAVEL010F010.Enabled = False
            btn004VELRAVEL010F010.Enabled = False
            chk024VELRAVEL010F010.Enabled = False
            chk025VELRAVEL010F010.Enabled = False
            btn026VELRAVEL010F010.Enabled = False
            btn020VELRAVEL010F010.Enabled = True
            btn005VELRAVEL010F010.Enabled = False

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' キャンセル時の画面設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cancelCtl()

        Try
            lbl018VELRAVEL010F010.Text = "キャンセル処理中･･･"
            btn009VELRAVEL010F010.Enabled = False
            btn004VELRAVEL010F010.Enabled = False
            chk024VELRAVEL010F010.Enabled = False
            chk025VELRAVEL010F010.Enabled = False
            btn026VELRAVEL010F010.Enabled = False
            btn020VELRAVEL010F010.Enabled = False
            btn005VELRAVEL010F010.Enabled = False

        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' データチェック実行前チェック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkBeforeCheckData() As Boolean

        ' Checks run in order, and the first failure shows its message and returns False. Order:
        ' path entered, folder exists, all six source files present, manager.tableCheck, then user
        ' confirmation.
        Try
            'データ格納先
            If String.IsNullOrEmpty(txt008VELRAVEL010F010.Text) Then
                MessageBox.Show("病歴大将Ｖ３のデータ格納先を指定してください")
                Return False
            End If
            'データ格納先
            If Not Directory.Exists(txt008VELRAVEL010F010.Text) Then
                MessageBox.Show("病歴大将Ｖ３のデータ格納先で入力したパスが存在しません")
                Return False
            End If
            '必要なファイルがあるか
            If File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3DINF1.mdb")) AndAlso _
                File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3DINF2.mdb")) AndAlso _
                File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3DINF3.mdb")) AndAlso _
                File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3DMAST.mdb")) AndAlso _
                File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3DKSDS.mdb")) AndAlso _
                File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3.INI")) Then
            Else
                MessageBox.Show("Ｖ３データ格納先に必要なファイルが存在しません" & vbCrLf & "[BT3DINF1.mdb],[BT3DINF2.mdb],[BT3DINF3.mdb],[BT3DMAST.mdb],[BT3DKSDS.mdb],[BT3.INI]")
                Return False
            End If

            ' The table check runs only after the files are known to exist in the folder.
            If manager.tableCheck = False Then
                MessageBox.Show("病歴大将Ｖ３のデータに必要なテーブルが存在しません")
                Return False
            End If

            ' Cancelling the confirmation also returns False, so checkProc treats it like a failed
            ' validation.
            If MessageBox.Show("病歴大将Ｖ３のデータチェックを実行します。よろしいですか？", "確認メッセージ", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' データ移行実行前チェック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkBeforeConvert() As Boolean

        ' Same sequence as ChkBeforeCheckData, with one extra rule: at least one of the two
        ' conversion targets must be ticked before the table check.
        Try
            'データ格納先
            If String.IsNullOrEmpty(txt008VELRAVEL010F010.Text) Then
                MessageBox.Show("病歴大将Ｖ３のデータ格納先を指定してください")
                Return False
            End If
            'データ格納先
            If Not Directory.Exists(txt008VELRAVEL010F010.Text) Then
                MessageBox.Show("病歴大将Ｖ３のデータ格納先で入力したパスが存在しません")
                Return False
            End If
            '必要なファイルがあるか
            If File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3DINF1.mdb")) AndAlso _
                File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3DINF2.mdb")) AndAlso _
                File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3DINF3.mdb")) AndAlso _
                File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3DMAST.mdb")) AndAlso _
                File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3DKSDS.mdb")) AndAlso _
                File.Exists(My.Computer.FileSystem.CombinePath(txt008VELRAVEL010F010.Text, "BT3.INI")) Then
            Else
                MessageBox.Show("Ｖ３データ格納先に必要なファイルが存在しません" & vbCrLf & "[BT3DINF1.mdb],[BT3DINF2.mdb],[BT3DINF3.mdb],[BT3DMAST.mdb],[BT3DKSDS.mdb],[BT3.INI]")
                Return False
            End If

            '移行対象の確認
            If chk024VELRAVEL010F010.Checked = False AndAlso chk025VELRAVEL010F010.Checked = False Then
                ' With both checkboxes clear, manager.convert would be called with two False
                ' values; the run is refused here.
                MessageBox.Show("移行対象が選択されていません")
                Return False
            End If

            If manager.tableCheck = False Then
                MessageBox.Show("病歴大将Ｖ３のデータに必要なテーブルが存在しません")
                Return False
            End If

            If MessageBox.Show("Ｖ３からＶ４にデータを移行します。よろしいですか？", "確認メッセージ", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Sub CheckDataCompleted(Optional ByVal isCancel As Boolean = False)

        Try

            ' Cleared before any message is shown, so while the dialog is open FormClosing and F7
            ' already see no running job.
            eBackgroundWorker = enumBackgroundWorker.None
            initCtl()

            ' Focus is set after the message: under Mono without a window manager the closed message box
            ' leaves the keys with no window, and F12 would not reach the form.
            If isCancel Then
                MessageBox.Show("病歴大将Ｖ３のデータチェックをキャンセルしました。")
                btn026VELRAVEL010F010.Focus()
            Else
                '終了メッセージ
                Dim errorDir As String
                ' Only a non-empty table leads to a CSV export; an empty or missing table just
                ' reports that the check finished.
                If dtErrorTable IsNot Nothing AndAlso dtErrorTable.Rows.Count > 0 Then
                    ' Uses the parent of the startup folder: for a start path C:\App\bin this
                    ' gives C:\App\CSV. If that folder is absent, the dialog opens in the
                    ' executable's folder.
                    Dim csvDir As String = Path.GetDirectoryName(Application.StartupPath) & "\" & "CSV"
                    If Directory.Exists(csvDir) Then
                        errorDir = csvDir
                    Else
                        errorDir = Path.GetDirectoryName(Application.ExecutablePath)
                    End If
                    ' WriteCsvFile shows its own save message; if the user cancels the dialog,
                    ' nothing is written and no message appears.
                    WriteCsvFile("ConvertWarningList.CSV", errorDir)
                Else
                    MessageBox.Show("病歴大将Ｖ３のデータチェック終了")
                End If
                btn005VELRAVEL010F010.Focus()
            End If

        Catch ioex As IOException
            MessageBox.Show(ioex.Message & vbCrLf & ioex.StackTrace)
            initCtl()

        Catch ex As Exception
            'エラーが発生した場合、初期化
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)
            initCtl()

        End Try

    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub convertCompleted(Optional ByVal isCancel As Boolean = False)

        Try

            ' Same order as CheckDataCompleted: job kind cleared and controls reset before the
            ' message is shown.
            eBackgroundWorker = enumBackgroundWorker.None
            initCtl()

            ' Focus after the message, as in CheckDataCompleted (F12 under Mono without a window manager).
            If isCancel Then
                MessageBox.Show("移行をキャンセルしました。" & vbCrLf & _
                                vbCrLf & _
                                "注意！　データベースには実行中のデータが残されています。" & vbCrLf & _
                                "再実行時に初期化されて再移行されます。")
                ' After a cancel, focus goes to the convert button so the run can be restarted
                ' directly.
                btn004VELRAVEL010F010.Focus()

            Else
                '終了メッセージ
                MessageBox.Show("移行が終了しました。")
                btn005VELRAVEL010F010.Focus()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)

        End Try

    End Sub

    ''' <summary>
    ''' ログ出力処理
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <remarks></remarks>
    Public Sub writeLog(ByVal msg As String)

        Try
            '' Windowsフォームのコントロールはバックグラウンドスレッドから操作できないため、
            '' Invokeを利用して、委譲を行う。
            ''
            If Me.InvokeRequired Then
                ' Invoke is synchronous: the worker thread waits here until the UI thread has
                ' appended the text.
                Me.Invoke(Me.logDelegate, New Object() {msg})
                Exit Sub
            End If

            txt021VELRAVEL010F010.AppendText(msg)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' プログレスバー操作処理
    ''' </summary>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Sub setProgress(ByVal value As Integer)

        Try
            ' Windowsフォームのコントロールはバックグラウンドスレッドから操作できないため、
            ' Invokeを利用して、委譲を行う。

            If Me.InvokeRequired Then
                ' Marshalled like writeLog. The value must lie between the Minimum and Maximum set
                ' by initProgress, or the ProgressBar throws.
                Me.Invoke(Me.progressDelegate, New Object() {value})
                Exit Sub
            End If

            ' Reached only on the UI thread, either directly or through the Invoke above.
            pgb019VELRAVEL010F010.Value = value

        Catch ex As Exception
            Throw

        End Try

    End Sub

    Public Sub initProgress(ByVal max As Integer)

        Try
            ' Ｖ３の件数分

            pgb019VELRAVEL010F010.Minimum = 0
            ' Unlike setProgress, there is no InvokeRequired check here, so this must be called on
            ' the UI thread before progress values are sent.
            pgb019VELRAVEL010F010.Maximum = max
            pgb019VELRAVEL010F010.Value = 0

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub setTitle()

        Try
            ' The program's Main (VB application framework) turns compatible text rendering off; Mono then measures this
            ' bordered label as tall as its text and draws none of it. The text set below is already the designer's, so
            ' AutoSize measures the label again.
            lbl002VELRAVEL010F010.UseCompatibleTextRendering = True
            ' Toggling AutoSize off and on makes the label measure itself again under the
            ' rendering mode just set.
            lbl002VELRAVEL010F010.AutoSize = False
            lbl002VELRAVEL010F010.AutoSize = True
            lbl002VELRAVEL010F010.Text = Me.Text
            lbl002VELRAVEL010F010.Invalidate()
            ' The picture box copies the label's size after the re-measure, so it must come after
            ' the AutoSize toggle and the text assignment.
            pct003VELRAVEL010F010.Height = lbl002VELRAVEL010F010.Height
            pct003VELRAVEL010F010.Width = lbl002VELRAVEL010F010.Width
            ' Placed 3 pixels right of and below the label's top-left corner.
            pct003VELRAVEL010F010.Location = New Point(lbl002VELRAVEL010F010.Location.X + 3, lbl002VELRAVEL010F010.Location.Y + 3)

            pct003VELRAVEL010F010.Invalidate()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データチェック実行処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkProc()

        Try
            'データチェック処理実行可能かチェック
            eBackgroundWorker = enumBackgroundWorker.CheckData
            If ChkBeforeCheckData() = False Then
                eBackgroundWorker = enumBackgroundWorker.None
                ' Focus after the check's message, as in CheckDataCompleted (F12 under Mono without a window manager).
                Me.ActiveControl?.Focus()
                Exit Sub
            End If

            'フォーカス移動
            txt021VELRAVEL010F010.Focus()

            'データ格納先の設定
            manager.setV3Dir(txt008VELRAVEL010F010.Text)

            '画面初期化
            actionCtl()

            'バックグラウンドの処理開始
            manager.checkData(True, True)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 実行処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExecProc()

        Try

            '処理可能かチェック
            eBackgroundWorker = enumBackgroundWorker.Convert
            ' Same pattern as checkProc: set Convert, and reset to None if ChkBeforeConvert
            ' refuses.
            If ChkBeforeConvert() = False Then
                eBackgroundWorker = enumBackgroundWorker.None
                Me.ActiveControl?.Focus() ' as in checkProc
                Exit Sub
            End If

            'フォーカス移動
            txt021VELRAVEL010F010.Focus()

            'データ格納先の設定
            manager.setV3Dir(txt008VELRAVEL010F010.Text)

            '画面初期化
            actionCtl()

            'バックグラウンドの処理開始
            manager.convert(chk024VELRAVEL010F010.Checked, chk025VELRAVEL010F010.Checked)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 終了
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub EndProc()

        Try
            ' Close raises FormClosing, which may prompt and cancel while a job is running.
            Me.Close()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データチェック結果をCsvファイルに書き込み
    ''' </summary>
    ''' <param name="pDefaultFile"></param>
    ''' <remarks></remarks>
    Private Sub WriteCsvFile(ByVal pDefaultFile As String, ByVal pDefaultPath As String)

        ' Holds the path chosen in the save dialog, which is reused for the busy check, the write
        ' and the final message.
        Dim strSaveFileName As String = Nothing
        Dim isInUse As Boolean = False

        Try

            'ファイルが使用中だったら　ループ
            Do
                ' The dialog is rebuilt on each pass of the loop, so the user can pick another
                ' name after an in-use warning. Cancel leaves the method without writing.
                Using fileDialog As New SaveFileDialog()
                    With fileDialog
                        .FileName = pDefaultFile
                        If FileIO.FileSystem.DirectoryExists(pDefaultPath) Then
                            .InitialDirectory = pDefaultPath
                        Else
                            .InitialDirectory = Path.GetDirectoryName(Application.StartupPath)
                        End If
                        .Filter = "CSVファイル |*.csv"
                        .Title = "エラーが存在します。保存先・ファイル名を指定してください"
                        ' With OverwritePrompt off, an existing file is replaced without
                        ' confirmation, because WriteAllText is called with append False.
                        .RestoreDirectory = True
                        '起動時のカレントフォルダを復元するかをbooolean値で指定
                        .OverwritePrompt = False
                        '「上書きする前に確認する」機能が有効かをboolean値で指定
                        .CheckPathExists = True
                        '指定したパスが存在するかを確認するかboolean値で指定

                        If .ShowDialog() <> DialogResult.OK Then
                            Exit Sub
                        End If
                        strSaveFileName = fileDialog.FileName
                    End With
                End Using

                '現在使用中か？
                isInUse = CheckFileUsing(strSaveFileName)

                ' The loop repeats until CheckFileUsing reports the target free or the user
                ' cancels the dialog.
                If (isInUse = True) Then
                    MessageBox.Show("指定のファイルは現在使用中です。開いているファイルを閉じるか、別のファイル名を指定して下さい。", _
                         "CSV出力")
                End If
            Loop While (isInUse = True)

            ' The CSV is written in Shift-JIS, not the default UTF-8.
            Dim sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")

            Dim stbBuffer As New StringBuilder
            Dim tmpItemData As String = String.Empty
            Dim dbItemData As String = String.Empty
            Dim dbDate As Date = Nothing
            Dim intNum As Integer = 0

            '列項目を書き込む
            Dim i As Integer = 0
            Dim j As Integer = 0
            ' CST_ERRORITEM has 11 entries (upper bound 10), so j runs 0 to 9. The header holds 10
            ' quoted names, and the last sort-key column is left out.
            For j = 0 To CST_ERRORITEM.GetUpperBound(0) - 1 Step 1
                tmpItemData &= """" & CST_ERRORITEM(j) & ""","
            Next
            ' Drops the trailing comma left by the loop.
            tmpItemData = tmpItemData.Substring(0, tmpItemData.Length - 1)
            stbBuffer.Append(tmpItemData & vbCrLf)

            If dtErrorTable IsNot Nothing Then
                'ソート
                dtErrorTable.DefaultView.Sort = "区分, テーブル名３桁 DESC, 患者番号, 入番, 科番"
                ' The shared table is replaced by the sorted copy, so later readers of
                ' dtErrorTable see this order.
                dtErrorTable = dtErrorTable.DefaultView.ToTable

                For Each drTar As DataRow In dtErrorTable.Rows
                    '列データを書き込む
                    tmpItemData = String.Empty
                    ' Field 0 is a 1-based running number in sorted order, written without quotes
                    ' in place of the stored item number.
                    intNum += 1
                    tmpItemData &= intNum.ToString & ","

                    For i = 1 To CST_ERRORITEM.GetUpperBound(0) - 1 Step 1
                        ' Fields 1 to 9 are read by column name, and embedded double quotes are
                        ' doubled for CSV quoting.
                        dbItemData = drTar.Item(CST_ERRORITEM(i)).ToString.Replace("""", """""")
                        ' Any value that parses as a date, with its year written out, and a time
                        ' of exactly 00:00:00 is written with the date part only. Values with a
                        ' time part keep their text.
                        If DateTime.TryParse(dbItemData, dbDate) AndAlso dbItemData.Contains(dbDate.Year.ToString()) Then
                            ' For example, "2020/1/5 0:00:00" parses, contains "2020" and is
                            ' midnight, so it becomes "2020/01/05". "1/5" gets the current year
                            ' and is left unchanged, because that year is not in its text.
                            If dbDate.Hour = 0 AndAlso dbDate.Minute = 0 AndAlso dbDate.Second = 0 Then
                                dbItemData = dbDate.ToString("yyyy/MM/dd")
                            End If
                        End If
                        tmpItemData &= """" & dbItemData & ""","
                    Next
                    ' Each data row has 10 fields, matching the header.
                    tmpItemData = tmpItemData.Substring(0, tmpItemData.Length - 1)
                    stbBuffer.Append(tmpItemData & vbCrLf)
                Next
            End If

            'ファイルへの書き込み
            My.Computer.FileSystem.WriteAllText(strSaveFileName, stbBuffer.ToString, False, sjisEnc)

            stbBuffer = Nothing

            MessageBox.Show("病歴大将Ｖ３のデータチェック結果を保存しました。（" & strSaveFileName & "）")

        Catch ioex As IOException
            Throw

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' ファイルが使用中か？　チェック
    ''' </summary>
    ''' <param name="vstrFilePath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckFileUsing(ByVal vstrFilePath As String) As Boolean

        ' Name is captured before the first MoveTo, because MoveTo changes fInfo.Name to the
        ' backup name.
        Dim fInfo As FileInfo = New FileInfo(vstrFilePath)
        Dim strOrgFileName As String = fInfo.Name

        ' ファイルが存在しないときはメソッドを抜ける.
        If fInfo.Exists = False Then
            ' A file that does not exist yet can always be written, so it is reported free.
            Return False
        End If

        ' Renames the file to name plus ".BK" and back again. Example: list.csv becomes
        ' list.csv.BK and then list.csv. Any exception from either move is taken to mean another
        ' process holds the file.
        Try
            ' ファイル名を被らないように適当に置換
            fInfo.MoveTo(Path.Combine(fInfo.DirectoryName, fInfo.Name & ".BK"))
            fInfo.MoveTo(Path.Combine(fInfo.DirectoryName, strOrgFileName))
            Return False

        Catch ex As Exception
            Return True

        End Try
    End Function

#Region "ファンクションキーチェック"
    ''ファンクションキー有効化
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean

        Dim KeyCode As Keys

        ' Errors from the key handlers are shown here and then fall through to the base class, so
        ' a failed handler does not stop normal key processing.
        Try

            'キーボードが押された場合
            If msg.Msg = WM_KEYDOWN OrElse msg.Msg = WM_SYSKEYDOWN Then

                'キーコード取得
                KeyCode = KeyData And Keys.KeyCode
                ' KeyData includes modifiers, so each case matches only that exact combination: F4
                ' with Ctrl, for example, matches none. Handlers returning False return False here
                ' directly and skip MyBase.ProcessCmdKey.
                Select Case True
                    Case KeyData.Equals(Keys.F1)
                        Return F1KeyProc()
                    Case KeyData.Equals(Keys.F2)
                        Return F2KeyProc()
                    Case KeyData.Equals(Keys.F3)
                        Return F3KeyProc()
                    ' Alt+F4 has no Return: validation is turned off and the key falls through to
                    ' the base class, which carries out the normal close.
                    Case KeyData.Equals(Keys.F4 Or Keys.Alt)
                        Me.AutoValidate = Windows.Forms.AutoValidate.Disable
                    Case KeyData.Equals(Keys.F4)
                        Return F4KeyProc()
                    Case KeyData.Equals(Keys.F5)
                        Return F5KeyProc()
                    Case KeyData.Equals(Keys.F6)
                        Return F6KeyProc()
                    Case KeyData.Equals(Keys.F7)
                        Return F7KeyProc()
                    Case KeyData.Equals(Keys.F8)
                        Return F8KeyProc()
                    Case KeyData.Equals(Keys.F9)
                        Return F9KeyProc()
                    Case KeyData.Equals(Keys.F10)
                        Return F10KeyProc()
                    Case KeyData.Equals(Keys.F11)
                        Return F11KeyProc()
                    Case KeyData.Equals(Keys.F12)
                        Return F12KeyProc()
                    Case KeyData.Equals((Keys.F12 Or Keys.Shift))
                        Return ShiftF12KeyProc()
                    Case KeyData.Equals(Keys.Enter)
                        Return EnterProc()
                    Case KeyData.Equals(Keys.Enter Or Keys.Shift)
                        Return ShiftEnterProc()
                End Select
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace)
        End Try

        ' Reached for keys that matched no case, for Alt+F4, for non-key-down messages and after a
        ' caught error.
        Return MyBase.ProcessCmdKey(msg, KeyData)

    End Function

    Private Function StaffFormProc() As Boolean

    End Function

    Private Function F1KeyProc() As Boolean
        Return False
    End Function

    Private Function F2KeyProc() As Boolean
        Return False
    End Function

    Public Function F3KeyProc() As Boolean
        Return False
    End Function

    Private Function F4KeyProc() As Boolean
        Return False
    End Function

    Private Function F5KeyProc() As Boolean

        Return False
    End Function

    Private Function F6KeyProc() As Boolean

        Return False
    End Function

    ''' <summary>
    ''' 実行処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function F7KeyProc() As Boolean

        Try

            ' While a job is running, F7 is swallowed (True) without starting another.
            If eBackgroundWorker <> enumBackgroundWorker.None Then
                Return True
            End If

            ' Runs the same validation and start path as the convert button, including its
            ' dialogs.
            ExecProc()

            Return True

        Catch ex As Exception
            ' Returns the controls to idle and rethrows; ProcessCmdKey shows the error.
            initCtl()
            Throw
        End Try

    End Function

    Private Function F8KeyProc() As Boolean
        Return False
    End Function

    Private Function F9KeyProc() As Boolean
        Return False
    End Function

    Private Function F10KeyProc() As Boolean
        Return False
    End Function

    Private Function F11KeyProc() As Boolean

        Return False
    End Function

    ''' <summary>
    ''' 終了
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function F12KeyProc() As Boolean

        Try
            ' Goes through Close and FormClosing, so a running job still triggers the confirmation
            ' prompt.
            EndProc()
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    Private Function ShiftF12KeyProc() As Boolean
        Return False
    End Function

    Private Function EnterProc() As Boolean
        Try
            ' Moves focus forward to the next tab stop, searching nested controls and wrapping
            ' past the last. Returning True keeps Enter from reaching the focused control.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Function ShiftEnterProc() As Boolean
        Try
            ' Same as EnterProc, but moves backward to the previous tab stop.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class
